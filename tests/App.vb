' Test helper: starts the main window as Sub Main does and enters data through its own controls.
Public Module App

    ''' <summary>Behind SetUserInfo, as Sub Main; file is the command line's data file.</summary>
    Public Function StartMain(Optional ByVal file As String = Nothing) As frmMain
        If file Is Nothing Then
            RCS8.CommandLine = New String() {"RBeam2.exe"}
        Else
            RCS8.CommandLine = New String() {"RBeam2.exe", file}
        End If
        Assert.True(SetUserInfo(JOB_ID1, JOB_ID2))
        Dim f As New frmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Function DataFile(ByVal name As String) As String
        Return Path.Combine(Path.GetDirectoryName(GetType(App).Assembly.Location), "data", name)
    End Function

    Public Function TempPath(ByVal ext As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ext)
    End Function

    ''' <summary>Spans (L m, B mm, D mm, φ) through 梁のデータ's データの追加 dialog.</summary>
    Public Sub AddBeams(ByVal f As frmMain, ByVal ParamArray beams()() As Double)
        f.TabStage.SelectedIndex = 0
        f.cboSpan.SelectedIndex = beams.Length - 1
        OnDialog(Sub(d)
                     Dim fb As frmInputBeam = CType(d, frmInputBeam)
                     For Each b As Double() In beams
                         fb.txtDatf0.Text = CStr(b(0)) : fb.txtDatf1.Text = CStr(b(1))
                         fb.txtDatf2.Text = CStr(b(2)) : fb.txtDatf3.Text = CStr(b(3))
                         fb.btnOk.PerformClick()
                     Next
                     fb.btnCancel.PerformClick()
                 End Sub)
        ClickLink(f.LinkAdd)
    End Sub

    ''' <summary>On the 荷重入力 tab: span i takes the typed self-weight w, or the previous span's loads.</summary>
    Public Sub SetSpanWeight(ByVal f As frmMain, ByVal i As Integer, ByVal w As Double, Optional ByVal same As Boolean = False)
        f.TabStage.SelectedIndex = 1
        CType(f.PanelPos1.Controls("radPos1" & i), RadioButton).Checked = True
        If same Then
            f.radDati11.Checked = True
        Else
            f.radDati10.Checked = True
            f.txtDatf1.Text = CStr(w)
        End If
    End Sub

    Public Function Cell(ByVal f As frmMain, ByVal row As Integer, ByVal col As Integer) As String
        Return CStr(f.DataGridRes(row, col)).Trim()
    End Function

End Module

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

Public Module Steps

    ''' <summary>Equal to 0.1 % of expected (or 0.001 near zero).</summary>
    Public Sub Near(ByVal expected As Double, ByVal actual As Double)
        Assert.InRange(actual, expected - Math.Max(0.001, Math.Abs(expected) * 0.001), expected + Math.Max(0.001, Math.Abs(expected) * 0.001))
    End Sub

    Public Function DarkPixels(ByVal bmp As Bitmap) As Integer
        Dim n As Integer = 0
        For y As Integer = 0 To bmp.Height - 1
            For x As Integer = 0 To bmp.Width - 1
                If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then n += 1
            Next
        Next
        Return n
    End Function

    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Load i of the chosen span through its 編集 link: type t, its parameters, name, 両側.</summary>
    Public Sub EditLoad(ByVal f As frmMain, ByVal i As Integer, ByVal t As Integer, ByVal values() As Double _
        , Optional ByVal name As String = "", Optional ByVal both As Boolean = False)
        OnDialog(Sub(d)
                     Dim fl As frmInputLoad = CType(d, frmInputLoad)
                     fl.cboType.SelectedIndex = t - If(t > MAX_CMQ_NORMAL, MAX_CMQ_NORMAL + 1, 1)
                     For k As Integer = 0 To values.Length - 1
                         Find(Of TextBox)(fl, "txtInp" & k).Text = CStr(values(k))
                     Next
                     fl.txtName.Text = name
                     fl.chkBoth.Checked = both
                     fl.btnOk.PerformClick()
                 End Sub)
        ClickLink(Find(Of LinkLabel)(f, "LinkEdit" & i))
    End Sub

    ''' <summary>The next window, a file dialog, takes file; after then answers the window that follows.</summary>
    Public Sub AnswerFile(ByVal file As String, Optional ByVal after As Action(Of Form) = Nothing)
        OnDialog(Sub(d)
                     Dim cbs As List(Of ComboBox) = AllControls(d).OfType(Of ComboBox).Where(Function(c) c.GetType() Is GetType(ComboBox)).ToList()
                     cbs(cbs.Count - 1).Text = file
                     If after IsNot Nothing Then OnDialog(after)
                     Press(d, "Save", "Open")
                 End Sub)
    End Sub

    Public Sub FileDialog(ByVal item As ToolStripItem, ByVal file As String, Optional ByVal after As Action(Of Form) = Nothing)
        AnswerFile(file, after)
        item.PerformClick()
    End Sub

    ''' <summary>A case through the screen: title, spans (L, B, D, φ) each with the typed self-weight w, calculated.</summary>
    Public Sub EnterCase(ByVal f As frmMain, ByVal name As String, ByVal w As Double, ByVal ParamArray beams()() As Double)
        f.txtTitle.Text = name
        AddBeams(f, beams)
        For k As Integer = 0 To beams.Length - 1
            SetSpanWeight(f, k, w)
        Next
        f.TabStage.SelectedIndex = 0
        f.btnCalc.PerformClick()
    End Sub

End Module

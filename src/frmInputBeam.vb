''' <summary>
''' Dialog for one beam span's length, beam width, beam depth and second-moment increase factor. In
''' mode 0, each valid OK click appends a numbered row to the owner's lvBeamData and advances
''' nOrder; otherwise OK sets DialogResult OK so the caller reads data. Activation relabels the
''' buttons for the mode and refills the boxes from data, so callers set data and nMode first.
''' </summary>
Public Class frmInputBeam
    Public data(3) As Double    'データ。長さ（m)、梁幅(mm)、梁せい(mm)、断面2次モーメント増大率
    Public nMode As Integer     '０：入力委追加モード、１、編集モード
    Public nSpan As Integer     'スパン数
    Public nOrder As Integer    '次に入力すべきスパンの番号
    Private Sub ShowData()
        txtDatf0.Text = FloatToStr(data(0), 0)
        txtDatf1.Text = FloatToStr(data(1), 0)
        txtDatf2.Text = FloatToStr(data(2), 0)
        txtDatf3.Text = FloatToStr(data(3), 0)
    End Sub

    Private Sub frmInputBeam_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        If nMode = 0 Then
            btnOk.Text = "追加"
            btnCancel.Text = "閉じる"
        Else
            btnOk.Text = "完了"
            btnCancel.Text = "中止"
        End If
        ShowData()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        data(0) = StrToFloat(txtDatf0.Text)
        data(1) = StrToFloat(txtDatf1.Text)
        data(2) = StrToFloat(txtDatf2.Text)
        data(3) = StrToFloat(txtDatf3.Text)
        ' Any value below 0.1 is rejected, but data already holds the new entries.
        If data(0) < 0.1 Or data(1) < 0.1 Or data(2) < 0.1 Or data(3) < 0.1 Then
            MsgBox("入力値に誤りがあります", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If
        If nMode = 0 Then
            ' Once nOrder passes nSpan, no row is added.
            If nOrder > nSpan Then
                ShowWarning(3)
                Exit Sub
            End If
            Dim main As frmMain
            Dim Li As ListViewItem
            Li = New ListViewItem("  " + CStr(nOrder))
            Li.SubItems.Add(Form_32(data(0)))
            Li.SubItems.Add(Form_50(data(1), 0))
            Li.SubItems.Add(Form_50(data(2), 0))
            Li.SubItems.Add(Form_32(data(3)))
            ' Owner must be a frmMain, or CType throws.
            main = CType(Me.Owner, frmMain)
            main.lvBeamData.Items.AddRange(New ListViewItem() {Li})
            nOrder = nOrder + 1
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class

' Replacement of the outside component library (dialogs): choosing, selecting and ordering the
' design cases of a file, and the print style. Written from the program's calls.
Imports System.Drawing.Text
Imports System.Globalization

Namespace COMPONENT.RCS8.Common

    ''' <summary>Lists the cases; Ok and Cancel at the bottom.</summary>
    Public Class frmRecordBase
        Inherits Form
        Public m_Count As Integer
        Public m_Title() As String
        Protected WithEvents lstData As New ListBox
        Protected WithEvents btnOk As New Button
        Protected btnCancel As New Button

        Public Sub New(ByVal caption As String)
            Text = caption
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False : MinimizeBox = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(320, 300)
            lstData.SetBounds(8, 8, 304, 244)
            btnOk.Text = "OK" : btnOk.SetBounds(150, 262, 76, 28)
            btnCancel.Text = "キャンセル" : btnCancel.SetBounds(236, 262, 76, 28)
            btnCancel.DialogResult = DialogResult.Cancel
            Controls.AddRange(New Control() {lstData, btnOk, btnCancel})
            AcceptButton = btnOk : CancelButton = btnCancel
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            For i As Integer = 0 To m_Count - 1
                lstData.Items.Add((i + 1) & " : " & m_Title(i))
            Next
        End Sub
    End Class

    ''' <summary>Chooses one case; m_Select is its zero-based index.</summary>
    Public Class frmCopyData
        Inherits frmRecordBase
        Public m_Select As Integer

        Public Sub New()
            MyBase.New("データの複写")
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            If m_Count > 0 Then lstData.SelectedIndex = 0
        End Sub

        Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
            If lstData.SelectedIndex < 0 Then Return
            m_Select = lstData.SelectedIndex
            DialogResult = DialogResult.OK
        End Sub
    End Class

    ''' <summary>Chooses several cases; m_Select(i) = 1 for a chosen one. m_Job 1 deletes, 2 prints.</summary>
    Public Class frmSelectData
        Inherits frmRecordBase
        Public m_Job As Integer
        Public m_Select() As Integer

        Public Sub New()
            MyBase.New("データの選択")
            lstData.SelectionMode = SelectionMode.MultiExtended
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            If m_Job = 1 Then Text = "データの削除" Else Text = "データを選択して印刷"
            MyBase.OnLoad(e)
        End Sub

        Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
            If lstData.SelectedIndices.Count = 0 Then Return
            For i As Integer = 0 To m_Count - 1
                m_Select(i) = If(lstData.GetSelected(i), 1, 0)
            Next
            DialogResult = DialogResult.OK
        End Sub
    End Class

    ''' <summary>Orders the cases with 上へ/下へ; m_Sort(1..m_Count) are one-based case numbers in the new order.</summary>
    Public Class frmSortData
        Inherits frmRecordBase
        Public m_Sort() As Integer
        Private WithEvents btnUp As New Button, btnDown As New Button
        Private order As New List(Of Integer)

        Public Sub New()
            MyBase.New("データの整列")
            lstData.Width = 220
            btnUp.Text = "上へ" : btnUp.SetBounds(236, 8, 76, 28)
            btnDown.Text = "下へ" : btnDown.SetBounds(236, 44, 76, 28)
            Controls.AddRange(New Control() {btnUp, btnDown})
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            For i As Integer = 1 To m_Count
                order.Add(i)
            Next
        End Sub

        Private Sub MoveItem(ByVal d As Integer)
            Dim i As Integer = lstData.SelectedIndex
            If i < 0 Or i + d < 0 Or i + d >= m_Count Then Return
            Dim t As Integer = order(i) : order(i) = order(i + d) : order(i + d) = t
            Dim s As Object = lstData.Items(i) : lstData.Items(i) = lstData.Items(i + d) : lstData.Items(i + d) = s
            lstData.SelectedIndex = i + d
        End Sub

        Private Sub btnUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUp.Click
            MoveItem(-1)
        End Sub

        Private Sub btnDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDown.Click
            MoveItem(1)
        End Sub

        Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
            For i As Integer = 1 To m_Count
                m_Sort(i) = order(i - 1)
            Next
            DialogResult = DialogResult.OK
        End Sub
    End Class

    ''' <summary>Edits the print style that the print state holds and keeps it in the settings.</summary>
    Public Class frmPrnStyle
        Inherits Form
        Private cboFont As New ComboBox
        Private txtSize1 As New NumericUpDown, txtSize2 As New NumericUpDown
        Private chkNewPage As New CheckBox, cboCmqForm As New ComboBox
        Private WithEvents btnOk As New Button
        Private btnCancel As New Button

        Public Sub New()
            Text = "印刷書式の設定"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False : MinimizeBox = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(340, 210)
            Dim y As Integer = 10
            For Each s As String In New String() {"フォント", "文字の大きさ", "荷重図の文字", "荷重項の書式"}
                Dim lb As New Label
                lb.Text = s : lb.SetBounds(10, y + 4, 100, 20)
                Controls.Add(lb)
                y += 32
            Next
            cboFont.DropDownStyle = ComboBoxStyle.DropDownList
            For Each f As FontFamily In New InstalledFontCollection().Families
                cboFont.Items.Add(f.Name)
            Next
            If Not cboFont.Items.Contains(pr_font_name) Then cboFont.Items.Insert(0, pr_font_name)
            cboFont.SelectedItem = pr_font_name
            cboFont.SetBounds(120, 10, 210, 22)
            txtSize1.DecimalPlaces = 1 : txtSize1.Minimum = 6 : txtSize1.Maximum = 16 : txtSize1.Value = CDec(pr_font_size1)
            txtSize1.SetBounds(120, 42, 70, 22)
            txtSize2.DecimalPlaces = 1 : txtSize2.Minimum = 5 : txtSize2.Maximum = 14 : txtSize2.Value = CDec(pr_font_size2)
            txtSize2.SetBounds(120, 74, 70, 22)
            cboCmqForm.DropDownStyle = ComboBoxStyle.DropDownList
            cboCmqForm.Items.AddRange(New Object() {"標準 (10行)", "荷重図を大きく (13行)"})
            cboCmqForm.SelectedIndex = If(pr_cmq_form = 1, 1, 0)
            cboCmqForm.SetBounds(120, 106, 210, 22)
            chkNewPage.Text = "データごとに改ページする"
            chkNewPage.Checked = GetPrnNewPage() <> 0
            chkNewPage.SetBounds(10, 140, 250, 22)
            btnOk.Text = "OK" : btnOk.SetBounds(168, 174, 76, 28)
            btnCancel.Text = "キャンセル" : btnCancel.SetBounds(254, 174, 76, 28)
            btnCancel.DialogResult = DialogResult.Cancel
            Controls.AddRange(New Control() {cboFont, txtSize1, txtSize2, cboCmqForm, chkNewPage, btnOk, btnCancel})
            AcceptButton = btnOk : CancelButton = btnCancel
        End Sub

        Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
            pr_font_name = CStr(cboFont.SelectedItem)
            pr_font_size1 = CSng(txtSize1.Value)
            pr_font_size2 = CSng(txtSize2.Value)
            pr_cmq_form = cboCmqForm.SelectedIndex
            SetPrnMetrics()
            PutSetting("FontName", pr_font_name)
            PutSetting("FontSize1", pr_font_size1.ToString(CultureInfo.InvariantCulture))
            PutSetting("FontSize2", pr_font_size2.ToString(CultureInfo.InvariantCulture))
            PutSetting("CmqForm", CStr(pr_cmq_form))
            PutSetting("PrnNewPage", CStr(BoolToInt(chkNewPage.Checked)))
            DialogResult = DialogResult.OK
        End Sub
    End Class

    Partial Module RCS8
        ''' <summary>The print style kept in the settings.</summary>
        Private Sub LoadPrnStyle()
            pr_font_name = GetSetting("FontName", pr_font_name)
            pr_font_size1 = CSng(StrToFloat(GetSetting("FontSize1", pr_font_size1.ToString(CultureInfo.InvariantCulture))))
            pr_font_size2 = CSng(StrToFloat(GetSetting("FontSize2", pr_font_size2.ToString(CultureInfo.InvariantCulture))))
            pr_cmq_form = StrToInt(GetSetting("CmqForm", "0"))
            SetPrnMetrics()
        End Sub
    End Module

End Namespace

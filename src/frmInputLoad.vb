''' <summary>
''' Edits one load on a beam span. The caller fills nType, data, sName, nBoth, nBeamType and
''' dLength, shows the dialog and reads the same fields back after an OK result. The type list
''' offers only the load types of the beam kind, starting at nFirst, so list index plus nFirst is
''' the load type number in every handler. Choosing a type shows the input rows that load_def lists
''' for it, and any change of type or value redraws a preview through PrintLoadShape. OK writes the
''' fields back only when every check passes.
''' </summary>
Public Class frmInputLoad
    Public nType As Integer         '荷重形（0：未入力）
    Public data(4) As Double        '荷重形の数値。load_def の順
    Public sName As String          '説明
    Public nBoth As Integer         '１：両側
    Public nBeamType As Integer     '０：一般梁、１：片持梁
    Public dLength As Double        'スパン長（m)
    Private nFirst As Integer       'cboType の先頭の荷重形
    Private txtInp(4) As TextBox
    Private lblInp(4) As Label
    Private lblUnit(4) As Label

    Private Sub frmInputLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' These arrays must be filled first: setting cboType.SelectedIndex below raises
        ' SelectedIndexChanged, which reads them.
        txtInp(0) = txtInp0 : txtInp(1) = txtInp1 : txtInp(2) = txtInp2 : txtInp(3) = txtInp3 : txtInp(4) = txtInp4
        lblInp(0) = lblInp0 : lblInp(1) = lblInp1 : lblInp(2) = lblInp2 : lblInp(3) = lblInp3 : lblInp(4) = lblInp4
        lblUnit(0) = lblUnit0 : lblUnit(1) = lblUnit1 : lblUnit(2) = lblUnit2 : lblUnit(3) = lblUnit3 : lblUnit(4) = lblUnit4

        ' Only the load types of the span's beam type are offered: 1-16 ordinary, 17-20 cantilever.
        If nBeamType = 0 Then
            nFirst = 1
        Else
            nFirst = MAX_CMQ_NORMAL + 1
        End If
        For i = nFirst To MAX_CMQ_TYPE
            If nBeamType = 0 And i > MAX_CMQ_NORMAL Then Exit For
            cboType.Items.Add(i & " : " & CmqName(i))
        Next
        For i = 0 To 4
            ' A new load (nType 0) opens with empty boxes.
            If nType > 0 Then txtInp(i).Text = FloatToStr(data(i), 0)
            ' The handler is hooked only after the boxes are filled, so the first texts cause no
            ' extra repaint.
            AddHandler txtInp(i).TextChanged, AddressOf txtInp_TextChanged
        Next
        ' A stored type outside the offered range falls back to the first entry. That covers 0 for
        ' a new load and a type of the other beam kind.
        If nType >= nFirst And nType - nFirst < cboType.Items.Count Then
            cboType.SelectedIndex = nType - nFirst
        Else
            cboType.SelectedIndex = 0
        End If
        txtName.Text = sName
        chkBoth.Checked = (nBoth = 1)
    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        Dim i, t As Integer
        t = cboType.SelectedIndex + nFirst
        For i = 0 To 4
            ' load_def(t, 0) is the number of inputs. load_def(t, i + 1) picks the name and unit
            ' from dis_inp1 and dis_inp2.
            If i < load_def(t, 0) Then
                lblInp(i).Text = dis_inp1(load_def(t, i + 1))
                lblUnit(i).Text = dis_inp2(load_def(t, i + 1))
            End If
            ' Hidden rows keep their old text. The preview still reads it, but OK reads only the
            ' visible rows.
            lblInp(i).Visible = (i < load_def(t, 0))
            txtInp(i).Visible = lblInp(i).Visible
            lblUnit(i).Visible = lblInp(i).Visible
        Next
        picShape.Invalidate()
    End Sub

    Private Sub txtInp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        picShape.Invalidate()
    End Sub

    Private Sub picShape_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picShape.Paint
        Dim i As Integer
        Dim head_cmq(5) As Double
        If cboType.SelectedIndex < 0 Then Exit Sub
        head_cmq(0) = dLength
        For i = 0 To 4
            head_cmq(i + 1) = StrToFloat(txtInp(i).Text)
        Next
        ' PrintLoadShape draws from this shared print state, so it is reset here to screen units,
        ' 20 from the left and with no gap.
        cur_x = 20 : cur_y = 0 : pr_gap = 0
        pr_scale_x = 1.0 : pr_scale_y = 1.0
        PrintLoadShape(e.Graphics, cboType.SelectedIndex + nFirst, head_cmq, 110.0, 40.0, 60.0)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim i, t As Integer
        Dim v(4) As Double
        Dim bErr As Boolean = False

        t = cboType.SelectedIndex + nFirst
        ' Every field must be a number; a position must lie in the span and a count be 1 or more.
        For i = 0 To load_def(t, 0) - 1
            If Not IsNumeric(txtInp(i).Text) Then
                bErr = True
            Else
                v(i) = StrToFloat(txtInp(i).Text)
                ' A unit of "m" marks a position and a name of "n" marks a count.
                If dis_inp2(load_def(t, i + 1)) = "m" And (v(i) < 0 Or v(i) > dLength) Then bErr = True
                If dis_inp1(load_def(t, i + 1)) = "n" And v(i) < 1 Then bErr = True
            End If
        Next
        If Not bErr Then
            Select Case t
                ' Checks that depend on the type. For type 6, a length of 3.5 on a 6 m span fails
                ' because 2 × 3.5 = 7 > 6. For types 9, 13 and 14, the end must lie past the
                ' start, so a = 2, b = 2 fails.
                Case 6
                    If 2.0 * v(1) > dLength Then bErr = True
                Case 10
                    If v(1) + v(2) > dLength Then bErr = True
                Case 9, 13, 14
                    If v(2) <= v(1) Then bErr = True
            End Select
        End If
        If bErr Then
            MsgBox("入力値に誤りがあります", MsgBoxStyle.Critical, "エラー")
            ' The dialog stays open and no field changes.
            Exit Sub
        End If

        nType = t
        ' All five are written, so entries past the type's input count become 0.
        For i = 0 To 4
            data(i) = v(i)
        Next
        sName = txtName.Text
        If chkBoth.Checked Then nBoth = 1 Else nBoth = 0
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class

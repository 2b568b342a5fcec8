' Moves beam-design input between the form's controls, a set of shared working arrays (dat_f0,
' dat_i0, dat_f1, dat_i1, dat_f2, dat_i2, dat_c1, dat_name, axis, title, err_num) and the record
' list Data(), and shows calculated results. ShowData and SetControl fill and enable controls for
' the current tab stage: 0 for the whole frame, 1 for loads on span nTarget1, 2 for the section of
' span nTarget2. PutOneData and GetOneData copy the working arrays to and from one Data slot, and
' PutOneData counts differences into DataChanged. UpdateCurData, PutCurData and SetStatus drive
' those copies by CurMode, CurData (1-based) and Counter. DataToFile stores the current record,
' then writes every record as XML or as a binary file.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "内部処理関連"

    ''' <summary>
    ''' With no argument nStage falls back to nTargetStage. dat_i0(0) holds the span count: it sets
    ''' the span combo index, the number of beam list rows and the number of axes (count + 1).
    ''' </summary>
    Private Sub ShowData(Optional ByVal nStage As Integer = -1) ''2004/04/02(Sun)
        Dim i, j, n As Integer
        Dim temp As ListViewItem
        Dim nSpan As Integer

        ''全体共通項目
        If nStage = -1 Then
            nStage = nTargetStage
        End If

        If nStage = 0 Then
            ' fixed Bug No.6  combo index is from 0
            cboSpan.SelectedIndex = dat_i0(0) - 1

            cboMethod.SelectedIndex = dat_i0(1)
            cboStat.SelectedIndex = dat_i0(13)
            'fixed bug No.6 
            cboCanti.SelectedIndex = dat_i0(15)

            txtDatf00.Text = FloatToStr(dat_f0(0), 0)
            txtDatf01.Text = FloatToStr(dat_f0(1), 0)
            txtDatf02.Text = FloatToStr(dat_f0(2), 0)
            txtDatf03.Text = FloatToStr(dat_f0(3), 0)

            'M0/Q0時の休め分布への調整係数
            cboM0.SelectedIndex = dat_i0(16)

            txtTawami.Text = CStr(dat_i0(17))

            txtAdd1.Text = FloatToStr(dat_f0(6), 0)
            txtDatf2.Text = FloatToStr(dat_f0(7), 0)
            txtDatf3.Text = FloatToStr(dat_f0(8), 0)
            txtDatf4.Text = FloatToStr(dat_f0(9), 0)

            'bug No.6
            For i = 0 To 10
                ' All eleven axis boxes are blanked first, so boxes past the current span count
                ' keep no text from a record shown earlier.
                txtAxis(i).Text = ""
            Next
            ' A record with n spans has n + 1 axes (0 to n). A name equal to DefaultAxisName(i)
            ' stays blank, so only names that differ from the default appear.
            For i = 0 To dat_i0(0)
                If Not axis(i) = DefaultAxisName(i) Then
                    txtAxis(i).Text = axis(i)
                End If
            Next
            'end of bug No.6
            ' bug No.7 modify 2004/06/18
            chkSection.Checked = Not (IntToBool(dat_i0(2)))
            cboLoad.SelectedIndex = dat_i0(14)
            cboCenter.SelectedIndex = dat_i0(3)

            ' These check boxes show the inverse of their stored flag, while chkQcr and chkCon
            ' show it directly. ControlToData has to invert the same ones back.
            chkMc.Checked = Not (IntToBool(dat_i0(4)))
            chkAlpha.Checked = Not (IntToBool(dat_i0(12)))
            chkQcr.Checked = IntToBool(dat_i0(18))
            chkCon.Checked = IntToBool(dat_i0(5))
            'end bug No.7 modify 

            cboBarMat1.SelectedIndex = dat_i0(6)
            cboBar1.SelectedIndex = dat_i0(7)

            cboBarMat2.SelectedIndex = dat_i0(8)
            cboBar2.SelectedIndex = dat_i0(9)

            txtDatiSt0.Value = dat_i0(10)
            txtDatiSt1.Value = dat_i0(11)

            txtFc.Text = FloatToStr(dat_f0(4), 0)
            txtKaburi.Text = FloatToStr(dat_f0(5), 0)
            'end modify fixed bug No.6 2004/04/30

            'メニュー１
            lvBeamData.Items.Clear()
            For i = 0 To dat_i0(0) - 1
                ' Spans shorter than 0.1 are skipped, so the list's row labels (i + 1) can have
                ' gaps.
                If dat_f1(i, 0) < 0.1 Then

                Else

                    temp = New ListViewItem("  " & (i + 1))

                    temp.SubItems.Add(Form_32(dat_f1(i, 0)))
                    temp.SubItems.Add(Form_50(dat_f1(i, 1), 0))
                    temp.SubItems.Add(Form_50(dat_f1(i, 2), 0))
                    ''Qd ''2004/01/13
                    temp.SubItems.Add(Form_32(dat_f1(i, 35)))

                    lvBeamData.Items.AddRange(New ListViewItem() {temp})

                End If
            Next

        ElseIf nStage = 1 And Not (nTarget1 = -1) Then
            ' Only labels 0 to dat_i0(0) get axis names; the rest are cleared.
            For i = 0 To 10
                If i <= dat_i0(0) Then
                    lblAxis1(i).Text = axis(i)
                Else
                    lblAxis1(i).Text = ""
                End If
            Next

            ' Stored value 0 selects radDati10, and any other value selects radDati11.
            If dat_i1(nTarget1, 0) = 0 Then
                radDati10.Checked = True
            Else
                radDati11.Checked = True
            End If

            ''梁タイプの表示
            nTargetType = GetBeamType(nTarget1)
            If Not nTargetType = 0 Then
                lblType.Text = "片持梁"
            Else
                lblType.Text = "一般梁"
            End If

            ''スパン長の表示
            lblSpan.Text = dat_f1(nTarget1, 0).ToString("####0.00")
            txtDatf1.Text = FloatToStr(dat_f1(nTarget1, 3), 0)
            'チェックの表示 2004/07/08
            chkWeight.Checked = IntToBool(dat_i1(nTarget1, 37))

            ''外力指定
            For j = 0 To MAX_LOAD
                ' ShowLoadData reads nTarget1 itself, so this refreshes every load panel from 0 to
                ' MAX_LOAD for the selected span.
                ShowLoadData(j)
            Next

        ElseIf nStage = 2 And Not (nTarget2 = -1) Then
            For i = 0 To 10
                If i <= dat_i0(0) Then
                    lblAxis2(i).Text = axis(i)
                Else
                    lblAxis2(i).Text = ""
                End If
            Next

            ' End labels use the names of the two axes around span nTarget2 (axes nTarget2 and
            ' nTarget2 + 1). An empty name falls back to the plain left or right label.
            If Not (axis(nTarget2) = "") Then
                LabelEnd0.Text = axis(nTarget2) + " 端"
            Else
                LabelEnd0.Text = "左端"
            End If

            If Not (axis(nTarget2 + 1) = "") Then
                LabelEnd2.Text = axis(nTarget2 + 1) + " 端"
            Else
                LabelEnd2.Text = "右端"
            End If

            ' Combo index is the stored value + 1, so the -1 that SetDefault writes maps to the
            ' first item.
            cboBarUse1.SelectedIndex = dat_i1(nTarget2, 4) + 1
            cboBarUse2.SelectedIndex = dat_i1(nTarget2, 17) + 1
            ' The 18 txtDati boxes form three groups of six. Group j takes four values from dat_i1
            ' columns 5+4j to 8+4j, and two from columns 18+2j and 19+2j. For j = 1, boxes 6–9 get
            ' columns 9–12 and boxes 10–11 get columns 20–21.
            For j = 0 To 2
                For i = 0 To 3
                    txtDati(j * 6 + i).Value = dat_i1(nTarget2, 5 + 4 * j + i)
                Next
                For i = 0 To 1
                    txtDati(j * 6 + 4 + i).Value = dat_i1(nTarget2, 18 + 2 * j + i)
                Next
            Next

            txtDatc1.Text = dat_c1(nTarget2)
            chkPrint.Checked = Not (IntToBool(dat_i1(nTarget2, 24)))
        End If

        ' The title and the record counter update for every stage, even when a stage branch was
        ' skipped because no span is selected.
        txtTitle.Text = title
        UpdateDataNum() ''デフォルトの誤りを修正:2004/04/26(Mon)

    End Sub

    ''' <summary>
    ''' Load panel j shows load j of span nTarget1: its diagram, parameters with units, 片側/両側
    ''' and its name. A span without that load leaves the panel blank.
    ''' </summary>
    Private Sub ShowLoadData(ByVal j As Integer)
        Dim i, nType As Integer
        Dim head_cmq(5) As Double

        ' Clearing the panel first means each early exit below leaves it blank.
        InitLoadData(j)
        If nTarget1 < 0 Then Exit Sub
        ' The load type for panel j is kept in dat_i1 column 27 + j. Zero, negative or above
        ' MAX_CMQ_TYPE means the panel has no load.
        nType = dat_i1(nTarget1, 27 + j)
        If nType <= 0 Or nType > MAX_CMQ_TYPE Then Exit Sub

        ' head_cmq holds the span length at index 0, followed by the load parameters shifted up by
        ' one. It has six slots (0 to 5).
        head_cmq(0) = dat_f1(nTarget1, 0)
        For i = 0 To A_DATF2
            head_cmq(i + 1) = dat_f2(nTarget1, j, i)
        Next
        ' load_def(nType, 0) gives how many parameters the type uses. load_def(nType, i) picks the
        ' label in dis_inp1 and the unit in dis_inp2 for parameter i − 1.
        For i = 1 To load_def(nType, 0)
            lblInp1(j, i - 1).Text = dis_inp1(load_def(nType, i))
            lblInp2(j, i - 1).Text = FloatToStr(dat_f2(nTarget1, j, i - 1), 0) & " " & dis_inp2(load_def(nType, i))
        Next
        ' Only the value 1 means both sides; any other value shows one side.
        If dat_i2(nTarget1, j) = 1 Then
            lblBoth(j).Text = "両側"
        Else
            lblBoth(j).Text = "片側"
        End If
        lblName(j).Text = dat_name(nTarget1, j)
        lblDelete(j).Enabled = True

        '荷重図
        Dim bmp As New Bitmap(picLoad(j).Width, picLoad(j).Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.Clear(Color.White)
        ' These shared drawing fields are set before PrintLoadShape draws into the bitmap's
        ' Graphics.
        cur_x = 12 : cur_y = 0 : pr_gap = 0
        pr_scale_x = pic_scale : pr_scale_y = pic_scale
        PrintLoadShape(g, nType, head_cmq, 110.0, 60.0, 100.0)
        ' Only the Graphics is disposed; the bitmap stays alive as the picture's image.
        g.Dispose()
        picLoad(j).Image = bmp
    End Sub

    ''' <summary>
    ''' Resets panel i to empty: no picture, five blank parameter rows, no side or name, and
    ''' deletion disabled.
    ''' </summary>
    Private Sub InitLoadData(ByVal i As Integer)
        Dim k As Integer

        picLoad(i).Image = Nothing
        For k = 0 To 4
            lblInp1(i, k).Text = ""
            lblInp2(i, k).Text = ""
        Next
        lblBoth(i).Text = ""
        lblName(i).Text = ""
        lblDelete(i).Enabled = False
    End Sub

    Private Sub SetControl(Optional ByVal nStage As Integer = -1)
        ''全体設定
        Dim bFlag As Boolean
        Dim i As Integer
        Dim nSpan As Integer

        ' The combo index is the span count minus one, matching ShowData's dat_i0(0) − 1. So 3
        ' spans give nSpan = 2.
        nSpan = cboSpan.SelectedIndex

        If nStage = -1 Then
            nStage = nTargetStage
        End If

        If nStage = 0 Then
            ' The cantilever choice is enabled only when cboStat is at index 0.
            If cboStat.SelectedIndex = 0 Then
                bFlag = True
            Else
                bFlag = False
            End If
            lblCanti.Enabled = bFlag : cboCanti.Enabled = bFlag
            ''bug fixed No.7 2004/06/16

            If cboStat.SelectedIndex <> 1 And cboMethod.SelectedIndex = 0 Then
                bFlag = True
            Else
                bFlag = False
            End If
            lblDatf00.Enabled = bFlag
            lblDatf01.Enabled = bFlag
            lblDatf02.Enabled = bFlag
            lblDatf03.Enabled = bFlag
            txtDatf00.Enabled = bFlag : txtDatf01.Enabled = bFlag
            txtDatf02.Enabled = bFlag : txtDatf03.Enabled = bFlag

            ' bug No.6 fixed 2004/05/12
            For i = 0 To 10
                ' Axis boxes 0 to nSpan + 1 are enabled, one more than the spans. With nSpan = 2,
                ' txtAxis(0) to txtAxis(3) are editable.
                If i <= nSpan + 1 Then
                    bFlag = True
                Else
                    bFlag = False
                End If

                txtAxis(i).Enabled = bFlag
            Next
            ' end bug No.6 fixed 2004/05/12

        ElseIf nStage = 1 Then
            ' A selected span that is past the last span (for example after the span count was
            ' lowered) is dropped.
            If nTarget1 > nSpan Then
                nTarget1 = -1
            End If

            ' Span buttons 0 to nSpan are visible; with no selection, all are unchecked.
            For i = 0 To 9
                If i > nSpan Then
                    radPos1(i).Visible = False
                Else
                    radPos1(i).Visible = True
                End If
                If nTarget1 < 0 Then
                    radPos1(i).Checked = False
                End If
            Next

            If nTarget1 < 0 Then
                bFlag = False
            Else
                bFlag = True
            End If
            radDati10.Enabled = bFlag : radDati11.Enabled = bFlag
            txtDatf1.Enabled = bFlag : PanelCmq.Enabled = bFlag
            LinkNextPos1.Enabled = bFlag : LinkBeforePos1.Enabled = bFlag
            ''2004/07/08追加
            chkWeight.Enabled = bFlag

            For i = 0 To 10
                If (txtAxis(i).Enabled = True) Then
                    ' Labels copy the axis text boxes, not axis(), so names typed but not yet
                    ' stored still show.
                    lblAxis1(i).Text = txtAxis(i).Text
                Else
                    lblAxis1(i).Text = ""
                End If
            Next

            If nTarget1 < 0 Then
                ' With no span selected, a prompt shows and the method stops, leaving the controls
                ' disabled by the flag set above.
                LabelSelect1.Visible = True
                Exit Sub
            Else
                LabelSelect1.Visible = False
            End If

            ' bFlag is still True from the check above, since nTarget1 >= 0 here. The second
            ' option is disabled at position 0, at position 1 when cboStat is 1, and at the last
            ' position when cboStat is 2.
            If (nTarget1 = 0) Then
                bFlag = False
            ElseIf cboStat.SelectedIndex = 1 And nTarget1 = 1 Then
                bFlag = False
            ElseIf cboStat.SelectedIndex = 2 And nTarget1 = nSpan Then
                bFlag = False
            End If

            radDati11.Enabled = bFlag

            ''次の位置へボタン
            If (nTarget1 = nSpan) Then
                LinkNextPos1.Enabled = False
            Else
                LinkNextPos1.Enabled = True
            End If

            ''前の位置へボタン
            If (nTarget1 = 0) Then
                LinkBeforePos1.Enabled = False
            Else
                LinkBeforePos1.Enabled = True
            End If

            '荷重項目の設定
            If radDati10.Checked = True Then
                bFlag = True
            Else
                bFlag = False
            End If

            PanelCmq.Enabled = bFlag
            txtDatf1.Enabled = bFlag
            chkWeight.Enabled = bFlag
            'チェックの設定 2004/07/08追加
            If bFlag = True Then
                '単位長さ荷重入力処理
                txtDatf1.Enabled = Not (chkWeight.Checked)
            End If

            '断面設定 (Stage 3)
        ElseIf nStage = 2 Then
            If nTarget2 > nSpan Then
                nTarget2 = -1
            End If

            ' All section inputs follow chkSection, whose check is the inverse of dat_i0(2) in
            ' ShowData.
            bFlag = chkSection.Checked
            For i = 0 To 9
                radPos2(i).Enabled = bFlag
                If i <= nSpan Then
                    radPos2(i).Visible = True
                Else
                    radPos2(i).Visible = False
                End If
                If nTarget2 < 0 Then
                    radPos2(i).Checked = False
                End If
            Next

            If nTarget2 < 0 Then
                LabelSelect2.Visible = True
            Else
                LabelSelect2.Visible = False
            End If
            ' Even with sections enabled, nothing is editable until a span is selected.
            If bFlag = True And nTarget2 < 0 Then bFlag = False

            For i = 0 To 17
                txtDati(i).Enabled = bFlag
            Next

            cboBarUse1.Enabled = bFlag : cboBarUse2.Enabled = bFlag
            txtDatc1.Enabled = bFlag : chkPrint.Enabled = bFlag
            LinkNextPos2.Enabled = bFlag : LinkBeforePos2.Enabled = bFlag
            LinkCalc0.Enabled = bFlag : LinkCalc1.Enabled = bFlag
            'bug No.6
            If bFlag = True Then
                If nTarget2 = nSpan Then
                    LinkNextPos2.Enabled = False
                Else
                    LinkNextPos2.Enabled = True
                End If

                If nTarget2 = 0 Then
                    LinkBeforePos2.Enabled = False
                Else
                    LinkBeforePos2.Enabled = True
                End If
            End If
            'Bug No. 6 fixed
            For i = 0 To 10
                If (txtAxis(i).Enabled = True) Then
                    lblAxis2(i).Text = txtAxis(i).Text
                Else
                    lblAxis2(i).Text = ""
                End If
            Next

        End If


    End Sub

    ''' <summary>
    ''' Shows either the warning for err_num or the per-span result grid.
    ''' </summary>
    Private Sub ShowResult()
        Dim i, j As Integer
        Dim sTemp As String

        lblWarning.Text = ""

        ' The picture and warning are cleared first, so a failed or missing result leaves no stale
        ' output.
        ClearPic()

        ' Codes 1–13 each have a message. Any other nonzero code, such as -1 from SetDefault or
        ' PutCurData, leaves the warning blank. In every nonzero case the grid is left unfilled.
        If Not (err_num = 0) Then
            Select Case err_num
                Case 1
                    lblWarning.Text = "Lの値に誤りがある"
                Case 2
                    lblWarning.Text = "BまたはDの値に誤りがある"
                Case 3
                    lblWarning.Text = "単一の片持梁のスパン数が1になっていない"
                Case 4
                    lblWarning.Text = "片持梁に対して「固定モーメント法」が選択されていない"
                Case 5
                    lblWarning.Text = "固定度の値に誤りがある"
                Case 6
                    lblWarning.Text = "変形増大率の値に誤りがある"
                Case 7
                    lblWarning.Text = "ヤング係数の値に誤りがある"
                Case 8
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 9
                    lblWarning.Text = "鉄筋のかぶり厚の値に誤りがある"
                Case 10
                    lblWarning.Text = "スパン長の異なる梁に同じ荷重が指定されている"
                Case 11
                    lblWarning.Text = "種別の異なる梁に同じ荷重が指定されている"
                Case 12
                    lblWarning.Text = "梁の種別と荷重形番号が一致しない"
                Case 13
                    lblWarning.Text = "梁の有効せいが確保できない"
            End Select
            Exit Sub

        End If

        ' All 10 × 7 grid cells are cleared, so rows past the current span count are blank.
        For i = 0 To 9
            For j = 0 To 6
                DataGridRes(i, j) = ""
            Next j
        Next i

        For i = 0 To dat_i0(0) - 1 ''2004/06/04 

            DataGridRes(i, 0) = " " & axis(i)
            For j = 0 To 2
                ' Grid columns 1–3 take dat_f1 columns 10–12 as whole numbers.
                DataGridRes(i, j + 1) = dat_f1(i, 10 + j).ToString("#####0")
            Next
            ' Columns 4 and 5 are filled only when dat_f3(i, 3) exceeds 0.1. Values above 10000
            ' are capped for display: 25000 shows "1/9999", and 350 shows "1/350".
            If dat_f3(i, 3) > 0.1 Then
                DataGridRes(i, 4) = dat_f3(i, 2).ToString("###0.0")
                If dat_f3(i, 3) > 10000 Then
                    sTemp = "9999"
                Else
                    sTemp = dat_f3(i, 3).ToString("#####0")
                End If
                DataGridRes(i, 5) = "1/" & sTemp
            End If
            DataGridRes(i, 6) = "1/" & dat_f3(i, 4).ToString("#####0")
        Next

        DataGridRes.Refresh()
        picMoment.Refresh()

    End Sub

    ''' <summary>
    ''' Fills the result labels for span nTarget2 from dat_f1. Ratios above 1 show in orange-red.
    ''' </summary>
    Private Sub ShowMembResult()
        Dim resf(A_LBL_RESF) As String
        Dim bFlagRes(A_LBL_RESF) As Integer
        Dim i, j As Integer
        Dim sTemp As String

        'fixed Bug No.6
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = ""
        Next

        ' Labels are cleared before this check, so with no span or an error code they stay blank.
        If nTarget2 < 0 Or Not (err_num = 0) Then Exit Sub
        For i = 0 To A_LBL_RESF
            resf(i) = ""
            bFlagRes(i) = 0
        Next

        ' resf(5) and resf(11) are never set here and stay empty.
        resf(0) = dat_f1(nTarget2, 1).ToString("####0") & " x " & _
                  dat_f1(nTarget2, 2).ToString("####0")

        'Top
        For i = 0 To 2
            resf(1 + i) = dat_f1(nTarget2, 10 + i).ToString("#####0")
        Next

        'Middle
        resf(4) = dat_f1(nTarget2, 13).ToString("#####0")
        resf(6) = dat_f1(nTarget2, 14).ToString("#####0")
        For i = 0 To 2
            resf(7 + i) = dat_f1(nTarget2, 18 + i).ToString("##0.00")
            ' A ratio above 1 is flagged: 1.05 shows in orange-red, 0.98 in black.
            If dat_f1(nTarget2, 18 + i) > 1 Then
                bFlagRes(7 + i) = 1
            End If
        Next

        'Bottom
        resf(10) = dat_f1(nTarget2, 21).ToString("##0.00")
        If dat_f1(nTarget2, 21) > 1 Then
            bFlagRes(10) = 1
        End If
        resf(12) = dat_f1(nTarget2, 22).ToString("##0.00")
        If dat_f1(nTarget2, 22) > 1 Then
            bFlagRes(12) = 1
        End If

        'Qd, Qb, Qm
        For i = 0 To 2
            resf(13 + i) = dat_f1(nTarget2, 23 + i).ToString("#####0")
        Next

        'Show Result
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = resf(i)
            If bFlagRes(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.OrangeRed
            End If
        Next

        ' Uses the same mapping as ShowData stage 2, so the boxes show dat_i1 as it stands after
        ' the calculation.
        For j = 0 To 2
            For i = 0 To 3
                txtDati(j * 6 + i).Value = dat_i1(nTarget2, 5 + 4 * j + i)
            Next
            For i = 0 To 1
                txtDati(j * 6 + 4 + i).Value = dat_i1(nTarget2, 18 + 2 * j + i)
            Next
        Next


    End Sub

    ''' <summary>
    ''' Recalculates the section for span nTarget2 only. With nFlag = 1 it first clears the twelve
    ''' stored values shown in the four-value groups of txtDati.
    ''' </summary>
    Private Sub CalcOneMemb(ByVal nFlag As Integer)
        Dim ii As Integer
        Dim str As String

        If nTarget2 < 0 Then Exit Sub

        ' Control values are stored before the calculation, so the calculation uses the current
        ' edits.
        ControlToData(2)

        If nFlag = 1 Then
            ' Columns 5 to 16 are exactly the values in txtDati boxes 0–3, 6–9 and 12–15.
            For ii = 5 To 16
                dat_i1(nTarget2, ii) = 0
            Next
        End If

        lblWarning.Text = ""
        ' A result of zero or less shows the same text as error code 13, instead of the result
        ' labels.
        If CalcMembMat(nTarget2) > 0 Then
            ShowMembResult()
        Else
            lblWarning.Text = "梁の有効せいが確保できない"
        End If
    End Sub

    Private Sub SetTitleBar()
        ' An empty CurName shows the untitled caption.
        If CurName = "" Then
            Me.Text = "無題 - " & JOB_NAME
        Else
            Me.Text = CurName & " - " & JOB_NAME
        End If
    End Sub

    ''' <summary>
    ''' Writes the working arrays into Data(n) and counts how many entries differ. With NoChange
    ''' nonzero, or for slot Counter and above, the count is not added to DataChanged.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i, j, k, l As Integer
        Dim change As Integer = 0

        If Not (Data(n).title = title) Then change += 1
        Data(n).title = title

        For i = 0 To A_DATF0
            ' For these fields, Data(n) is handled only through CompareFloat (CompareInt below),
            ' whose returned value is added to change.
            change += CompareFloat(Data(n).dat_f0(i), dat_f0(i))

        Next

        For i = 0 To MAX_SPAN
            For j = 0 To A_DATF1
                ' Only columns 0–3 and 35 count as changes. The other columns, including the
                ' calculated results, are assigned directly and never mark the record as changed.
                If j < 4 Or j = 35 Then
                    change += CompareFloat(Data(n).dat_f1(i, j), dat_f1(i, j))
                Else
                    Data(n).dat_f1(i, j) = dat_f1(i, j) '数字でなく文字列の場合：20040226
                End If
            Next

            ' dat_f2 is flattened into one row per span: entry (j, k) lands at index j × (A_DATF2
            ' + 1) + k. GetOneData unpacks it in the same order.
            l = 0
            For j = 0 To MAX_LOAD
                For k = 0 To A_DATF2
                    change += CompareFloat(Data(n).dat_f2(i, l), dat_f2(i, j, k))
                    l += 1
                Next
            Next

            For j = 0 To A_DATF3
                ' Result arrays and err_num are copied without counting as changes.
                Data(n).dat_f3(i, j) = dat_f3(i, j)
            Next
        Next

        For i = 0 To A_DATI0
            change += CompareInt(Data(n).dat_i0(i), dat_i0(i))
        Next

        For i = 0 To MAX_SPAN
            For j = 0 To A_DATI1
                change += CompareInt(Data(n).dat_i1(i, j), dat_i1(i, j))
            Next
            For j = 0 To MAX_LOAD
                change += CompareInt(Data(n).dat_i2(i, j), dat_i2(i, j))
            Next
            If Not (Data(n).dat_c1(i) = dat_c1(i)) Then change += 1
            Data(n).dat_c1(i) = dat_c1(i)
            For j = 0 To MAX_LOAD
                If Not (Data(n).dat_name(i, j) = dat_name(i, j)) Then change += 1
                Data(n).dat_name(i, j) = dat_name(i, j)
            Next
        Next
        For i = 0 To 10 ''2004/06/30
            If Not (Data(n).axis(i) = axis(i)) Then change += 1
            Data(n).axis(i) = axis(i)

        Next

        Data(n).err_num = err_num

        ' PutCurData's new-record branch writes slot Counter, so a record still being entered
        ' never raises DataChanged.
        If n < Counter And NoChange = 0 Then
            DataChanged += change
        End If

    End Sub

    ''' <summary>
    ''' Overwrites every working array from Data(n), unflattening dat_f2 in the order PutOneData
    ''' used. Edits not yet stored with ControlToData are lost, so callers store them first.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim i, j, k, l As Integer

        title = Data(n).title
        For i = 0 To A_DATF0
            dat_f0(i) = Data(n).dat_f0(i)
        Next


        For i = 0 To MAX_SPAN
            For j = 0 To A_DATF1
                dat_f1(i, j) = Data(n).dat_f1(i, j)
            Next

            l = 0
            For j = 0 To MAX_LOAD
                For k = 0 To A_DATF2
                    dat_f2(i, j, k) = Data(n).dat_f2(i, l)
                    l = l + 1
                Next
            Next

            For j = 0 To A_DATF3
                dat_f3(i, j) = Data(n).dat_f3(i, j)
            Next
        Next

        For i = 0 To A_DATI0
            dat_i0(i) = Data(n).dat_i0(i)
        Next

        For i = 0 To MAX_SPAN
            For j = 0 To A_DATI1
                dat_i1(i, j) = Data(n).dat_i1(i, j)
            Next
            For j = 0 To MAX_LOAD
                dat_i2(i, j) = Data(n).dat_i2(i, j)
            Next
            dat_c1(i) = Data(n).dat_c1(i)
            For j = 0 To MAX_LOAD
                dat_name(i, j) = Data(n).dat_name(i, j)
            Next
        Next
        For i = 0 To 10
            axis(i) = Data(n).axis(i)
        Next

        err_num = Data(n).err_num

    End Sub

    Private Sub InitData(ByVal n As Integer)
        ' Preserve keeps the earlier records while Data grows to n + 1 slots. Only record n gets
        ' fresh arrays.
        ReDim Preserve Data(n)

        ReDim Data(n).dat_f0(A_DATF0)
        ReDim Data(n).dat_f1(MAX_SPAN, A_DATF1)
        ' The flattened dat_f2 row has 26 entries (0–25). It has to hold (MAX_LOAD + 1) × (A_DATF2
        ' + 1) values for PutOneData and GetOneData.
        ReDim Data(n).dat_f2(MAX_SPAN, 25)
        ReDim Data(n).dat_f3(MAX_SPAN, A_DATF3)
        ReDim Data(n).dat_i0(A_DATI0)
        ReDim Data(n).dat_i1(MAX_SPAN, A_DATI1)
        ReDim Data(n).dat_i2(MAX_SPAN, MAX_LOAD)
        ReDim Data(n).dat_c1(MAX_SPAN)
        ReDim Data(n).axis(10)
        ReDim Data(n).dat_name(MAX_SPAN, MAX_LOAD)

    End Sub

    ''' <summary>
    ''' Resets the working arrays to a blank record with default material, bar and spacing values.
    ''' </summary>
    Private Sub SetDefault() ''2004/04/14 Rev.04(Wed)
        Dim i, j, k As Integer

        For i = 0 To A_DATF0
            dat_f0(i) = 0
        Next

        dat_f0(4) = 21
        dat_f0(5) = 40
        dat_f0(6) = 2.1

        For i = 0 To A_DATI0
            dat_i0(i) = 0
        Next

        dat_i0(6) = 1   '鉄筋種類
        dat_i0(7) = 4   '鉄筋
        dat_i0(10) = 100
        dat_i0(11) = 200
        dat_i0(17) = 8

        For i = 0 To MAX_SPAN
            For j = 0 To A_DATF1
                dat_f1(i, j) = 0
            Next

            For j = 0 To A_DATI1
                ' These defaults fill the paired values shown in txtDati boxes 4–5, 10–11 and
                ' 16–17.
                If j = 18 Or j = 20 Or j = 22 Then
                    dat_i1(i, j) = 2
                ElseIf j = 19 Or j = 21 Or j = 23 Then
                    dat_i1(i, j) = 200 'Initial Bottom Bar.
                Else
                    dat_i1(i, j) = 0
                End If
            Next

            ' A value of -1 makes the bar-use combos show their first item, since ShowData adds 1.
            dat_i1(i, 4) = -1
            dat_i1(i, 17) = -1

            For j = 0 To MAX_LOAD
                For k = 0 To A_DATF2
                    dat_f2(i, j, k) = 0
                Next
                dat_i2(i, j) = 0
                dat_name(i, j) = ""
            Next
            dat_c1(i) = ""
        Next

        For i = 0 To 10
            axis(i) = ""
        Next

        title = ""
        ' err_num -1 marks a record with no result. ShowResult shows nothing for it, and
        ' PutCurData and DataToFile skip DoCalc.
        err_num = -1

    End Sub

    Private Sub SetTitle()
        ' CurData is 1-based, so the combo item is CurData − 1. A record beyond Counter has no
        ' item to rename.
        If CurData <= Counter Then
            ' Tag is 0 only while the item text is replaced and set back to 1 afterwards.
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub

    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    ''' <summary>
    ''' Loads record CurData − 1 into the working arrays and redraws everything on the first tab.
    ''' GetOneData has to run before ShowData and ShowResult, which read those arrays.
    ''' </summary>
    Private Sub UpdateCurData()
        Call InitControl(-1, 0)
        If Not (nTargetStage = 0) Then
            TabStage.SelectedIndex = 0
        End If
        GetOneData(CurData - 1)
        Call ShowData()
        ShowResult()
    End Sub

    ''' <summary>
    ''' CurMode 0 stores a new record in slot Counter with no result. CurMode 1 stores edits over
    ''' record CurData − 1 and recalculates first when it already had a result.
    ''' </summary>
    Private Sub PutCurData()
        If CurMode = 0 Then
            Call ControlToData(-1)
            err_num = -1
            PutOneData(Counter)
        Else
            Call ControlToData(-1)
            Call SetTitle()
            If Not err_num = -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1)
        End If
    End Sub

    ''' <summary>
    ''' CurMode 0 allows only storing the new record, plus going back once records exist. CurMode 1
    ''' allows browsing within 1 to Counter and starting a new record.
    ''' </summary>
    Private Sub SetStatus()
        If CurMode = 0 Then
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            If Counter = 0 Then
                btnBefore.Enabled = False
            Else
                btnBefore.Enabled = True
            End If
        Else
            btnPutData.Enabled = False
            btnBefore.Enabled = True
            btnNext.Enabled = True
            btnNewData.Enabled = True
            If CurData = 1 Then btnBefore.Enabled = False
            If CurData = Counter Then btnNext.Enabled = False
        End If


        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled

        mnuPutData.Enabled = btnPutData.Enabled

        Dim bFlag As Boolean

        If Counter = 0 Then
            bFlag = False
        Else
            bFlag = True
        End If

        mnuName.Enabled = bFlag
        mnuSave.Enabled = bFlag
        mnuNameOld.Enabled = bFlag
        mnuPrint.Enabled = bFlag
        mnuPreview.Enabled = bFlag
        mnuPrintData.Enabled = bFlag
        mnuCopyData.Enabled = bFlag
        mnuDeleteData.Enabled = bFlag
        mnuSortData.Enabled = bFlag
        btnSave.Enabled = bFlag
        btnPrint.Enabled = bFlag
        btnPreview.Enabled = bFlag

        ' Duplicate is offered only while a new record is being entered and there are records to
        ' copy from.
        If Counter = 0 Or CurMode = 1 Then
            bFlag = False
        Else
            bFlag = True
        End If
        mnuDuplicate.Enabled = bFlag
        btnDuplicate.Enabled = bFlag

    End Sub

    '--------------
    ' DataToFile():追加更新
    ' History: 2004/04/15 Rev.02(Thu)
    '          2004/05/25 Rev.03(Tue)
    '          2004/07/12
    '--------------
    Private Function DataToFile(ByVal aPath As String) As Integer
        Dim i As Integer
        Dim j As Integer
        Dim dd As Integer
        Dim err As Integer
        Dim buf As OneData

        ' Same storing step as PutCurData in CurMode 1, so the file holds the record now on
        ' screen.
        If CurMode = 1 Then
            Call ControlToData(-1)
            Call SetTitle()
            If Not err_num = -1 Then
                DoCalc()
            End If
            PutOneData(CurData - 1)
        End If

        If aPath = "" Then
            aPath = CurPath
        End If

        ' For XML the current record is reloaded from Data after writing. DataToXml's result is
        ' returned, and DataChanged and the recent-file list are not touched.
        If IsXml(aPath) = True Then
            err = DataToXml(aPath)
            GetOneData(CurData - 1)
            Return err
        End If

        Try
            ' File number 1 is used. The header is four Short values: the record count, the job
            ' ID, and two zeros.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            Dim len As Short

            ' The header count is UBound(Data), and only slots 0 to UBound − 1 are written, so the
            ' last slot never reaches the file.
            len = UBound(Data)
            FilePut(1, len)

            len = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, len)

            len = 0
            FilePut(1, len)
            FilePut(1, len)

            For i = 0 To UBound(Data) - 1
                ' Each record is preceded by its span count minus one. The buffer is sized from
                ' that value before the record is copied into it.
                dd = Data(i).dat_i0(0) - 1
                InitBufData(dd, buf)
                FilePut(1, dd)
                CopyOneData(dd, Data(i), buf)
                FilePut(1, buf)
            Next

            FileClose(1)

            'save succeed.
            DataChanged = 0
            If aPath <> RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If

            Return 1

        Catch ex As Exception

            ' Any failure closes the file, shows error 8 and returns 0; success returns 1.
            FileClose(1)
            ShowError(8)
            Return 0

        End Try

    End Function

#End Region

End Class

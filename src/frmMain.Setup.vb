' Builds the main form and moves values between its controls and the shared data arrays. The load
' handler gathers the numbered designer controls into indexed arrays, fills the bar combo boxes,
' and builds a read-only result grid of ten rows by seven columns. It then sets up the dialogs and
' print settings, resets the controls and data, and opens any file named on the command line
' through OpenFile. InitControl clears or defaults the controls of one stage (0, 1 or 2) or of all
' stages (-1). ControlToData copies the same stage's controls into dat_i0, dat_f0, dat_f1, dat_i1
' and dat_c1, and into the axis names and title. Both stage 1 and stage 2 write only for the row
' held in nTarget1 or nTarget2, which InitControl resets to -1.
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: the control arrays and combo lists are filled before InitControl and
    ''' ControlToData index them, and the grid exists before InitControl clears its cells.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' bar_ft gets four rows of two values taken from bar_si indices 0–5 and 9–10; indices 6, 7
        ' and 8 are not copied.
        bar_ft(0, 0) = bar_si(0)
        bar_ft(0, 1) = bar_si(1)
        bar_ft(1, 0) = bar_si(2)
        bar_ft(1, 1) = bar_si(3)
        bar_ft(2, 0) = bar_si(4)
        bar_ft(2, 1) = bar_si(5)
        bar_ft(3, 0) = bar_si(9)
        bar_ft(3, 1) = bar_si(10)

        ' Eleven axis boxes, indices 0 to 10, which matches the 0 To 10 loops in InitControl and
        ' ControlToData.
        txtAxis(0) = txtAxis0
        txtAxis(1) = txtAxis1
        txtAxis(2) = txtAxis2
        txtAxis(3) = txtAxis3
        txtAxis(4) = txtAxis4
        txtAxis(5) = txtAxis5
        txtAxis(6) = txtAxis6
        txtAxis(7) = txtAxis7
        txtAxis(8) = txtAxis8
        txtAxis(9) = txtAxis9
        txtAxis(10) = txtAxis10

        ' Each material box gets four entries from bar_m_c(0..3), and each bar box gets eleven
        ' from bar_d_c(0..10), so a SelectedIndex in these boxes is a direct index into those
        ' tables.
        Dim i As Integer
        For i = 0 To 3
            cboBarMat1.Items.Add(bar_m_c(i))
            cboBarMat2.Items.Add(bar_m_c(i))
        Next
        For i = 0 To 10
            cboBar1.Items.Add(bar_d_c(i))
            cboBar2.Items.Add(bar_d_c(i))
        Next

        picLoad(0) = picLoad0
        picLoad(1) = picLoad1
        picLoad(2) = picLoad2
        picLoad(3) = picLoad3
        picLoad(4) = picLoad4

        ' lblInp1 and lblInp2 are each a 5 by 5 grid of labels, where the first index is the digit
        ' after lblInp1 or lblInp2 and the second is the digit after the underscore.
        lblInp1(0, 0) = lblInp10_0
        lblInp1(0, 1) = lblInp10_1
        lblInp1(0, 2) = lblInp10_2
        lblInp1(0, 3) = lblInp10_3
        lblInp1(0, 4) = lblInp10_4
        lblInp1(1, 0) = lblInp11_0
        lblInp1(1, 1) = lblInp11_1
        lblInp1(1, 2) = lblInp11_2
        lblInp1(1, 3) = lblInp11_3
        lblInp1(1, 4) = lblInp11_4
        lblInp1(2, 0) = lblInp12_0
        lblInp1(2, 1) = lblInp12_1
        lblInp1(2, 2) = lblInp12_2
        lblInp1(2, 3) = lblInp12_3
        lblInp1(2, 4) = lblInp12_4
        lblInp1(3, 0) = lblInp13_0
        lblInp1(3, 1) = lblInp13_1
        lblInp1(3, 2) = lblInp13_2
        lblInp1(3, 3) = lblInp13_3
        lblInp1(3, 4) = lblInp13_4
        lblInp1(4, 0) = lblInp14_0
        lblInp1(4, 1) = lblInp14_1
        lblInp1(4, 2) = lblInp14_2
        lblInp1(4, 3) = lblInp14_3
        lblInp1(4, 4) = lblInp14_4

        lblInp2(0, 0) = lblInp20_0
        lblInp2(0, 1) = lblInp20_1
        lblInp2(0, 2) = lblInp20_2
        lblInp2(0, 3) = lblInp20_3
        lblInp2(0, 4) = lblInp20_4
        lblInp2(1, 0) = lblInp21_0
        lblInp2(1, 1) = lblInp21_1
        lblInp2(1, 2) = lblInp21_2
        lblInp2(1, 3) = lblInp21_3
        lblInp2(1, 4) = lblInp21_4
        lblInp2(2, 0) = lblInp22_0
        lblInp2(2, 1) = lblInp22_1
        lblInp2(2, 2) = lblInp22_2
        lblInp2(2, 3) = lblInp22_3
        lblInp2(2, 4) = lblInp22_4
        lblInp2(3, 0) = lblInp23_0
        lblInp2(3, 1) = lblInp23_1
        lblInp2(3, 2) = lblInp23_2
        lblInp2(3, 3) = lblInp23_3
        lblInp2(3, 4) = lblInp23_4
        lblInp2(4, 0) = lblInp24_0
        lblInp2(4, 1) = lblInp24_1
        lblInp2(4, 2) = lblInp24_2
        lblInp2(4, 3) = lblInp24_3
        lblInp2(4, 4) = lblInp24_4

        lblBoth(0) = lblBoth0
        lblBoth(1) = lblBoth1
        lblBoth(2) = lblBoth2
        lblBoth(3) = lblBoth3
        lblBoth(4) = lblBoth4

        ' There are five name labels and five delete links, one per slot, and index n of each
        ' array belongs to the same slot.
        lblName(0) = lblName0
        lblName(1) = lblName1
        lblName(2) = lblName2
        lblName(3) = lblName3
        lblName(4) = lblName4
        lblDelete(0) = LinkDelete0
        lblDelete(1) = LinkDelete1
        lblDelete(2) = LinkDelete2
        lblDelete(3) = LinkDelete3
        lblDelete(4) = LinkDelete4

        ' Stage 1 has ten position buttons but eleven axis labels (0 to 10), one label more than
        ' there are buttons.
        radPos1(0) = radPos10
        radPos1(1) = radPos11
        radPos1(2) = radPos12
        radPos1(3) = radPos13
        radPos1(4) = radPos14
        radPos1(5) = radPos15
        radPos1(6) = radPos16
        radPos1(7) = radPos17
        radPos1(8) = radPos18
        radPos1(9) = radPos19
        lblAxis1(0) = lblAxis10
        lblAxis1(1) = lblAxis11
        lblAxis1(2) = lblAxis12
        lblAxis1(3) = lblAxis13
        lblAxis1(4) = lblAxis14
        lblAxis1(5) = lblAxis15
        lblAxis1(6) = lblAxis16
        lblAxis1(7) = lblAxis17
        lblAxis1(8) = lblAxis18
        lblAxis1(9) = lblAxis19
        lblAxis1(10) = lblAxis110
        ' The eighteen txtDati boxes form three blocks of six (0–5, 6–11, 12–17), and
        ' ControlToData reads them as block k, position j, at index k*6+j.
        txtDati(0) = txtDati0
        txtDati(1) = txtDati1
        txtDati(2) = txtDati2
        txtDati(3) = txtDati3
        txtDati(4) = txtDati4
        txtDati(5) = txtDati5
        txtDati(6) = txtDati6
        txtDati(7) = txtDati7
        txtDati(8) = txtDati8
        txtDati(9) = txtDati9
        txtDati(10) = txtDati10
        txtDati(11) = txtDati11
        txtDati(12) = txtDati12
        txtDati(13) = txtDati13
        txtDati(14) = txtDati14
        txtDati(15) = txtDati15
        txtDati(16) = txtDati16
        txtDati(17) = txtDati17

        radPos2(0) = radPos20
        radPos2(1) = radPos21
        radPos2(2) = radPos22
        radPos2(3) = radPos23
        radPos2(4) = radPos24
        radPos2(5) = radPos25
        radPos2(6) = radPos26
        radPos2(7) = radPos27
        radPos2(8) = radPos28
        radPos2(9) = radPos29
        lblAxis2(0) = lblAxis20
        lblAxis2(1) = lblAxis21
        lblAxis2(2) = lblAxis22
        lblAxis2(3) = lblAxis23
        lblAxis2(4) = lblAxis24
        lblAxis2(5) = lblAxis25
        lblAxis2(6) = lblAxis26
        lblAxis2(7) = lblAxis27
        lblAxis2(8) = lblAxis28
        lblAxis2(9) = lblAxis29
        lblAxis2(10) = lblAxis210

        ' Sixteen result labels; InitControl clears them from 0 up to A_LBL_RESF.
        lblResf(0) = lblResf0
        lblResf(1) = lblResf1
        lblResf(2) = lblResf2
        lblResf(3) = lblResf3
        lblResf(4) = lblResf4
        lblResf(5) = lblResf5
        lblResf(6) = lblResf6
        lblResf(7) = lblResf7
        lblResf(8) = lblResf8
        lblResf(9) = lblResf9
        lblResf(10) = lblResf10
        lblResf(11) = lblResf11
        lblResf(12) = lblResf12
        lblResf(13) = lblResf13
        lblResf(14) = lblResf14
        lblResf(15) = lblResf15

        ' The use-bar lists start with an extra 初期値 entry at index 0, so list index n shows
        ' bar_d_c(n-1); ControlToData stores SelectedIndex - 1, giving -1 for 初期値 and 4 for list
        ' index 5.
        cboBarUse1.Items.Add("初期値")
        cboBarUse2.Items.Add("初期値")
        Dim j As Integer
        For j = 0 To 10
            cboBarUse1.Items.Add(bar_d_c(j))
            cboBarUse2.Items.Add(bar_d_c(j))
        Next
        ' DataGridの設定
        Const n_RES_COLUMN As Integer = 6
        ' The result table has seven string columns: the left axis name, moments at the left end,
        ' centre and right end, δ, δ/L and D/L; n_RES_COLUMN (6) is the last column index.
        Dim myData As New DataSet("Data")
        Dim myTable As New DataTable("Table")
        Dim myColumn As DataColumn
        myColumn = New DataColumn("左軸名")
        myColumn.DataType = Type.GetType("System.String")
        myTable.Columns.Add(myColumn)
        myColumn = New DataColumn("左端M")
        myColumn.DataType = Type.GetType("System.String")
        myTable.Columns.Add(myColumn)
        myColumn = New DataColumn("中央M")
        myColumn.DataType = Type.GetType("System.String")
        myTable.Columns.Add(myColumn)
        myColumn = New DataColumn("右端M")
        myColumn.DataType = Type.GetType("System.String")
        myTable.Columns.Add(myColumn)

        myColumn = New DataColumn("δ")
        myColumn.DataType = Type.GetType("System.String")
        myTable.Columns.Add(myColumn)
        myColumn = New DataColumn("δ/L")
        myColumn.DataType = Type.GetType("System.String")
        myTable.Columns.Add(myColumn)
        myColumn = New DataColumn("D/L")
        myColumn.DataType = Type.GetType("System.String")
        myTable.Columns.Add(myColumn)

        ' Ten blank rows are created once here, and the cells are only overwritten afterwards;
        ' InitControl clears exactly these 10 by 7 cells.
        For j = 0 To 9
            myTable.Rows.Add(New Object() {"", "", "", "", "", "", ""})
        Next
        myData.Tables.Add(myTable)

        ' Binding comes before the style is built because the style's MappingName is read back
        ' from the bound table's name.
        DataGridRes.SetDataBinding(myData, "Table")
        Dim dt As System.Data.DataTable = myData.Tables(0)

        ' DataGridのスタイルの設定
        Dim myTableStyle As New DataGridTableStyle
        myTableStyle.MappingName = dt.TableName
        myTableStyle.RowHeadersVisible = False          '行ヘッダの非表示化
        myTableStyle.ColumnHeadersVisible = False       '列ヘッダの非表示化
        myTableStyle.GridLineColor = Color.FromArgb(192, 192, 255)
        myTableStyle.AllowSorting = False               '並べ替え不可

        Dim i0 As Integer
        ' The loop runs from 0 to n_RES_COLUMN inclusive, so it styles all seven columns, with
        ' MappingName tying each style to its column by name.
        For i0 = 0 To n_RES_COLUMN
            Dim myColumnStyle As New DataGridTextBoxColumn()

            ' 各列の幅を設定
            myColumnStyle.MappingName = dt.Columns(i0).ColumnName
            myColumnStyle.HeaderText = dt.Columns(i0).ColumnName
            myColumnStyle.NullText = ""
            ' The name column (0) and the two ratio columns (5 and 6) are left-aligned, and the
            ' moment and δ columns are right-aligned.
            If i0 = 0 Or i0 = 5 Or i0 = 6 Then
                myColumnStyle.Alignment = HorizontalAlignment.Left
            Else
                myColumnStyle.Alignment = HorizontalAlignment.Right
            End If
            If i0 <> 5 Then
                myColumnStyle.Width = 40                '列の幅を設定
            Else
                myColumnStyle.Width = 50                'δ/L列の幅をちょっと広くする
            End If
            myColumnStyle.ReadOnly = True               '読み取り専用に設定
            '列のスタイルをテーブルのスタイルに追加する
            myTableStyle.GridColumnStyles.Add(myColumnStyle)
        Next

        '書式スタイルを追加する
        DataGridRes.TableStyles.Add(myTableStyle)

        '新行の追加を禁止
        Dim myDS As DataSet = DataGridRes.DataSource
        ' New rows are blocked on the DataView behind the grid's CurrencyManager, so the user
        ' cannot add an eleventh row beyond the ten created above.
        Dim myCM As CurrencyManager = CType(BindingContext(myDS, "Table"), CurrencyManager)
        Dim myView As DataView = myCM.List
        myView.AllowNew = False

        ' Both dialogs use the same filter, so files saved here show up in the open dialog.
        OpenFileDialog1.Filter = GetFilter(JOB_NAME, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = GetFilter(JOB_NAME, JOB_ID1, JOB_ID2)

        pr_caption = JOB_NAME
        PanelResult.BackColor = GetBackColor()
        pr_xw = 80
        pr_yw = 15          '2008.3.13

        SetCmqDef(load_def, dis_inp1, dis_inp2, cmq_list)

        pic_scale = 0.686F

        SetDefault()

        pr_new_page = GetPrnNewPage()

        '初期化
        TabStage.SelectedIndex = 0

        ' With the defaults nStage = -1 and nHold = 0, InitControl resets every stage and also the
        ' material and bar fields that nHold can otherwise keep.
        InitControl()
        InitData(0)

        SetTitleBar()
        SetControl(-1)
        SetStatus()

        ' DataChanged is set to 0 only after every setup call above has run.
        DataChanged = 0
        cboTitle.Tag = 0

        ' While the list is rebuilt, cboTitle.Tag is 0; it becomes 1 again only after the single
        ' TITLE_NEW entry is selected.
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        Dim temp As String
        ' An empty command line means no file, and the form stays on the new-data state set up
        ' above.
        temp = GetCmdLine()

        If temp <> "" Then
            Call OpenFile(temp)
        End If

    End Sub

    ''' <summary>
    ''' Loads a data file, as the command line and 開く give it, and shows its first case.
    ''' </summary>
    Private Sub OpenFile(ByVal aPath As String)
        ' Nothing changes unless FileToData returns a count above zero.
        If FileToData(aPath) > 0 Then
            ' cboTitle.Tag stays 0 while the list is cleared, refilled and first selected, and it
            ' becomes 1 before the final selection of index 0.
            cboTitle.Tag = 0            '注！
            cboTitle.Items.Clear()
            Dim j0 As Integer
            ' The titles fill indices 0 to Counter-1, and TITLE_NEW goes last at index Counter;
            ' with Counter = 3 the titles sit at 0, 1 and 2 and TITLE_NEW at 3.
            For j0 = 0 To Counter - 1
                cboTitle.Items.Add(Data(j0).title)
            Next
            cboTitle.Items.Add(TITLE_NEW)
            cboTitle.SelectedIndex = Counter
            cboTitle.Tag = 1            '注！
            CurMode = 0
            ' CurData is set one past Counter (4 when Counter is 3) while TITLE_NEW is the
            ' selected item.
            CurData = Counter + 1
            InitControl()
            UpdateDataNum()
            SetStatus()

            ' A file read from XML has no path of its own to be saved to.
            If IsXml(aPath) = False Then
                CurPath = aPath
                CurName = Path.GetFileNameWithoutExtension(CurPath)
            Else
                CurPath = "" : CurName = ""
            End If

            SetTitleBar()

            '2008.3.20
            pr_caption = JOB_NAME

            ' The first loaded case is selected only after the title bar and the file path are
            ' set.
            cboTitle.SelectedIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' When the form closes, the only action is PutCmqView.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PutCmqView()
    End Sub

    ''' <summary>
    ''' nStage = -1 resets stages 0, 1 and 2; the values 0, 1 or 2 reset only that stage, and any
    ''' other value changes nothing. A nonzero nHold keeps the stage 0 concrete, cover and bar
    ''' fields as they are.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nStage As Integer = -1, Optional ByVal nHold As Integer = 0)
        Dim i As Integer

        If nStage = -1 Or nStage = 0 Then
            For i = 0 To 10
                txtAxis(i).Text = ""
            Next
            txtDatf00.Text = ""
            txtDatf01.Text = ""
            txtDatf02.Text = ""
            txtDatf03.Text = ""
            ' These stage 0 defaults are what ControlToData later reads into dat_i0(17),
            ' dat_i0(10) and dat_i0(11).
            txtTawami.Text = "8"
            txtDatiSt0.Value = 100
            txtDatiSt1.Value = 200

            cboSpan.SelectedIndex = 0
            cboStat.SelectedIndex = 0
            cboCanti.SelectedIndex = 0
            cboMethod.SelectedIndex = 0
            cboM0.SelectedIndex = 0
            cboLoad.SelectedIndex = 0
            cboCenter.SelectedIndex = 0

            chkSection.Checked = True
            chkMc.Checked = False
            chkAlpha.Checked = True

            lvBeamData.Items.Clear()

            txtTitle.Text = ""
            lblWarning.Text = ""

            If nHold = 0 Then

                txtDatf2.Text = "24"
                txtAdd1.Text = "2.1"
                txtFc.Text = "21"
                txtKaburi.Text = "40"

                chkCon.Checked = False

                txtDatf3.Text = ""
                txtDatf4.Text = ""

                ' The bar index 4 selects bar_d_c(4), and the material index 1 selects bar_m_c(1),
                ' in the lists filled at load.
                cboBar1.SelectedIndex = 4
                cboBar2.SelectedIndex = 0
                cboBarMat1.SelectedIndex = 1
                cboBarMat2.SelectedIndex = 0
            End If
        End If

        If nStage = -1 Or nStage = 1 Then
            'ピックアップ用
            For i = 0 To 9
                radPos1(i).Visible = False
                radPos1(i).Checked = False
            Next
            For i = 0 To 10
                lblAxis1(i).Text = ""
            Next
            txtDatf1.Text = ""
            lblType.Text = ""
            lblSpan.Text = ""
            radDati10.Checked = True
            chkWeight.Checked = False
            ' The load loop runs from 0 to MAX_LOAD inclusive, which is MAX_LOAD + 1 calls.
            For i = 0 To MAX_LOAD
                InitLoadData(i)
            Next

            ' With nTarget1 at -1, ControlToData writes nothing for stage 1 until a target row is
            ' set.
            nTarget1 = -1
        End If

        If nStage = -1 Or nStage = 2 Then
            'ピックアップ用
            For i = 0 To 9
                radPos2(i).Visible = False
                radPos2(i).Checked = False
            Next
            For i = 0 To 10
                lblAxis2(i).Text = ""
            Next

            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next

            ' In each six-box block, positions 4 and 5 (indices 4/5, 10/11 and 16/17) default to 2
            ' and 200, and positions 0 to 3 default to 0.
            For i = 0 To 17
                Select Case i
                    Case 4, 10, 16
                        txtDati(i).Value = 2
                    Case 5, 11, 17
                        txtDati(i).Value = 200
                    Case Else
                        txtDati(i).Value = 0
                End Select
            Next
            cboBarUse1.SelectedIndex = 0
            cboBarUse2.SelectedIndex = 0
            chkPrint.Checked = True

            txtDatc1.Text = ""
            Dim ii, jj As Integer
            ' This clears the same 10 rows by 7 columns that the load handler created.
            For ii = 0 To 9
                For jj = 0 To 6
                    DataGridRes.Item(ii, jj) = ""
                Next
            Next
            ClearPic()

            nTarget2 = -1
        End If


    End Sub

    ''' <summary>
    ''' An nStage of -1 falls back to nTargetStage. Stage 0 reads the general, span and material
    ''' controls; stages 1 and 2 write only the row held in nTarget1 or nTarget2. The title is read
    ''' on every call.
    ''' </summary>
    Private Sub ControlToData(Optional ByVal nStage As Integer = -1)
        If nStage = -1 Then
            nStage = nTargetStage
        End If

        Dim i, j, k, m, n, nx As Integer

        If nStage = 0 Then

            ' The span count is the list index plus one, so index 2 gives 3 spans, and the axis
            ' loop below then reads names 0 to 3.
            dat_i0(0) = cboSpan.SelectedIndex + 1
            dat_i0(1) = cboMethod.SelectedIndex

            dat_i0(13) = cboStat.SelectedIndex
            If dat_i0(13) = 0 Then
                ' dat_i0(15) takes the cboCanti choice only when dat_i0(13) is 0.
                ' Otherwise it is forced to 0.
                dat_i0(15) = cboCanti.SelectedIndex
            Else
                dat_i0(15) = 0
            End If

            For j = 0 To 3
                dat_f0(j) = 0
            Next
            ' Values are read only when dat_i0(13) is 0. Then dat_i0(15) = 0 reads all
            ' four, 1 reads only 1 and 3, and 2 reads only 0 and 2. Fields that are not read stay
            ' 0.
            If dat_i0(13) = 0 Then
                If dat_i0(15) = 0 Or dat_i0(15) = 2 Then
                    dat_f0(0) = StrToFloat(txtDatf00.Text)
                    dat_f0(2) = StrToFloat(txtDatf02.Text)
                End If
                If dat_i0(15) = 0 Or dat_i0(15) = 1 Then
                    dat_f0(1) = StrToFloat(txtDatf01.Text)
                    dat_f0(3) = StrToFloat(txtDatf03.Text)
                End If
            End If

            dat_i0(16) = cboM0.SelectedIndex
            dat_i0(17) = StrToInt(txtTawami.Text)

            dat_f0(6) = StrToFloat(txtAdd1.Text)
            dat_f0(7) = StrToFloat(txtDatf2.Text)
            dat_f0(8) = StrToFloat(txtDatf3.Text)
            dat_f0(9) = StrToFloat(txtDatf4.Text)

            ' All eleven names are blanked first, so names past the current span count do not keep
            ' older values; a blank box gets DefaultAxisName(i).
            For i = 0 To 10
                axis(i) = ""
            Next
            For i = 0 To dat_i0(0)
                axis(i) = txtAxis(i).Text
                If axis(i) = "" Then axis(i) = DefaultAxisName(i)
            Next

            ' Columns 0–2 and 35 are zeroed for every span up to MAX_SPAN inclusive before the
            ' list rows are read, so spans with no list row stay 0.
            For i = 0 To MAX_SPAN
                For j = 0 To 2
                    dat_f1(i, j) = 0
                Next j
                dat_f1(i, 35) = 0
            Next

            For m = 0 To lvBeamData.Items.Count - 1
                For nx = 0 To 2
                    ' Subitems 1, 2 and 3 go to columns 0, 1 and 2, and subitem 4 goes to column
                    ' 35; subitem 0 is not read.
                    dat_f1(m, nx) = StrToFloat(lvBeamData.Items(m).SubItems(nx + 1).Text)
                Next
                dat_f1(m, 35) = StrToFloat(lvBeamData.Items(m).SubItems(4).Text)
            Next


            ' These three fields are passed the negated check state, so an unchecked box gives
            ' BoolToInt(True), the opposite of how dat_i0(18) and dat_i0(5) are stored.
            dat_i0(2) = BoolToInt(chkSection.Checked = False)

            dat_i0(14) = cboLoad.SelectedIndex

            dat_i0(3) = cboCenter.SelectedIndex

            dat_i0(4) = BoolToInt(chkMc.Checked = False)
            dat_i0(12) = BoolToInt(chkAlpha.Checked = False)

            dat_i0(18) = BoolToInt(chkQcr.Checked)

            dat_i0(5) = BoolToInt(chkCon.Checked)
            dat_i0(6) = cboBarMat1.SelectedIndex
            dat_i0(7) = cboBar1.SelectedIndex
            dat_i0(8) = cboBarMat2.SelectedIndex
            dat_i0(9) = cboBar2.SelectedIndex
            dat_i0(10) = CInt(txtDatiSt0.Value)
            dat_i0(11) = CInt(txtDatiSt1.Value)

            dat_f0(4) = StrToFloat(txtFc.Text)
            dat_f0(5) = StrToFloat(txtKaburi.Text)

        ElseIf nStage = 1 And nTarget1 <> -1 Then

            ' Column 0 is 0 when radDati10 is checked and 1 otherwise.
            If radDati10.Checked = True Then
                dat_i1(nTarget1, 0) = 0
            Else
                dat_i1(nTarget1, 0) = 1
            End If

            dat_f1(nTarget1, 3) = StrToFloat(txtDatf1.Text)

            dat_i1(nTarget1, 37) = BoolToInt(chkWeight.Checked)

        ElseIf nStage = 2 And nTarget2 <> -1 Then

            ' Stage 2 writes only while chkSection is checked; otherwise the row's dat_i1 and
            ' dat_c1 keep their previous values.
            If chkSection.Checked = True Then
                dat_i1(nTarget2, 4) = cboBarUse1.SelectedIndex - 1
                dat_i1(nTarget2, 17) = cboBarUse2.SelectedIndex - 1
                For k = 0 To 2
                    For j = 0 To 3
                        ' Block k maps txtDati k*6+0..3 to columns 5+4k..8+4k, and k*6+4..5 to
                        ' columns 18+2k and 19+2k. For k = 1, boxes 6–9 go to columns 9–12 and
                        ' boxes 10–11 to columns 20–21.
                        dat_i1(nTarget2, 5 + 4 * k + j) = CInt(txtDati(k * 6 + j).Value)
                    Next
                    For j = 0 To 1
                        dat_i1(nTarget2, 18 + 2 * k + j) = CInt(txtDati(k * 6 + 4 + j).Value)
                    Next
                Next

                dat_c1(nTarget2) = txtDatc1.Text
                dat_i1(nTarget2, 24) = BoolToInt(chkPrint.Checked = False)
            End If

        End If

        ' The title is read whatever the stage, even when no other branch wrote anything, and a
        ' blank box becomes TITLE_NONE.
        title = txtTitle.Text
        If title = "" Then title = TITLE_NONE

    End Sub



End Class

Partial Class frmMain
	Inherits System.Windows.Forms.Form

	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuName = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNameOld = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrnStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrintData = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBeforeData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNextData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewData = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuDuplicate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopyData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSortData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRun = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCalc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPutData = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnOpen = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.btnPrint = New System.Windows.Forms.ToolStripButton
        Me.btnPreview = New System.Windows.Forms.ToolStripButton
        Me.btnDuplicate = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.lblThisData = New System.Windows.Forms.ToolStripLabel
        Me.cboTitle = New System.Windows.Forms.ToolStripComboBox
        Me.lblDataNum = New System.Windows.Forms.ToolStripLabel
        Me.btnBefore = New System.Windows.Forms.ToolStripButton
        Me.btnNext = New System.Windows.Forms.ToolStripButton
        Me.btnNewData = New System.Windows.Forms.ToolStripButton
        Me.btnPutData = New System.Windows.Forms.ToolStripButton
        Me.btnCalc = New System.Windows.Forms.ToolStripButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PanelLoad0 = New System.Windows.Forms.Panel
        Me.LinkDelete0 = New System.Windows.Forms.LinkLabel
        Me.lblLoad0 = New System.Windows.Forms.Label
        Me.lblBoth0 = New System.Windows.Forms.Label
        Me.lblName0 = New System.Windows.Forms.Label
        Me.lblExp0 = New System.Windows.Forms.Label
        Me.LinkEdit0 = New System.Windows.Forms.LinkLabel
        Me.lblInp20_3 = New System.Windows.Forms.Label
        Me.lblInp20_4 = New System.Windows.Forms.Label
        Me.lblInp20_2 = New System.Windows.Forms.Label
        Me.lblInp20_1 = New System.Windows.Forms.Label
        Me.lblInp20_0 = New System.Windows.Forms.Label
        Me.lblInp10_4 = New System.Windows.Forms.Label
        Me.lblInp10_3 = New System.Windows.Forms.Label
        Me.lblInp10_2 = New System.Windows.Forms.Label
        Me.lblInp10_1 = New System.Windows.Forms.Label
        Me.lblInp10_0 = New System.Windows.Forms.Label
        Me.picLoad0 = New System.Windows.Forms.PictureBox
        Me.PanelCmq = New System.Windows.Forms.Panel
        Me.PanelLoad4 = New System.Windows.Forms.Panel
        Me.lblLoad4 = New System.Windows.Forms.Label
        Me.LinkDelete4 = New System.Windows.Forms.LinkLabel
        Me.lblBoth4 = New System.Windows.Forms.Label
        Me.lblName4 = New System.Windows.Forms.Label
        Me.lblExp4 = New System.Windows.Forms.Label
        Me.LinkEdit4 = New System.Windows.Forms.LinkLabel
        Me.lblInp24_3 = New System.Windows.Forms.Label
        Me.lblInp24_4 = New System.Windows.Forms.Label
        Me.lblInp24_2 = New System.Windows.Forms.Label
        Me.lblInp24_1 = New System.Windows.Forms.Label
        Me.lblInp24_0 = New System.Windows.Forms.Label
        Me.lblInp14_4 = New System.Windows.Forms.Label
        Me.lblInp14_3 = New System.Windows.Forms.Label
        Me.lblInp14_2 = New System.Windows.Forms.Label
        Me.lblInp14_1 = New System.Windows.Forms.Label
        Me.lblInp14_0 = New System.Windows.Forms.Label
        Me.picLoad4 = New System.Windows.Forms.PictureBox
        Me.PanelLoad3 = New System.Windows.Forms.Panel
        Me.lblLoad3 = New System.Windows.Forms.Label
        Me.LinkDelete3 = New System.Windows.Forms.LinkLabel
        Me.lblBoth3 = New System.Windows.Forms.Label
        Me.lblName3 = New System.Windows.Forms.Label
        Me.lblExp3 = New System.Windows.Forms.Label
        Me.LinkEdit3 = New System.Windows.Forms.LinkLabel
        Me.lblInp23_3 = New System.Windows.Forms.Label
        Me.lblInp23_4 = New System.Windows.Forms.Label
        Me.lblInp23_2 = New System.Windows.Forms.Label
        Me.lblInp23_1 = New System.Windows.Forms.Label
        Me.lblInp23_0 = New System.Windows.Forms.Label
        Me.lblInp13_4 = New System.Windows.Forms.Label
        Me.lblInp13_3 = New System.Windows.Forms.Label
        Me.lblInp13_2 = New System.Windows.Forms.Label
        Me.lblInp13_1 = New System.Windows.Forms.Label
        Me.lblInp13_0 = New System.Windows.Forms.Label
        Me.picLoad3 = New System.Windows.Forms.PictureBox
        Me.PanelLoad2 = New System.Windows.Forms.Panel
        Me.lblLoad2 = New System.Windows.Forms.Label
        Me.LinkDelete2 = New System.Windows.Forms.LinkLabel
        Me.lblBoth2 = New System.Windows.Forms.Label
        Me.lblName2 = New System.Windows.Forms.Label
        Me.lblExp2 = New System.Windows.Forms.Label
        Me.LinkEdit2 = New System.Windows.Forms.LinkLabel
        Me.lblInp22_3 = New System.Windows.Forms.Label
        Me.lblInp22_4 = New System.Windows.Forms.Label
        Me.lblInp22_2 = New System.Windows.Forms.Label
        Me.lblInp22_1 = New System.Windows.Forms.Label
        Me.lblInp22_0 = New System.Windows.Forms.Label
        Me.lblInp12_4 = New System.Windows.Forms.Label
        Me.lblInp12_3 = New System.Windows.Forms.Label
        Me.lblInp12_2 = New System.Windows.Forms.Label
        Me.lblInp12_1 = New System.Windows.Forms.Label
        Me.lblInp12_0 = New System.Windows.Forms.Label
        Me.picLoad2 = New System.Windows.Forms.PictureBox
        Me.PanelLoad1 = New System.Windows.Forms.Panel
        Me.LinkDelete1 = New System.Windows.Forms.LinkLabel
        Me.lblLoad1 = New System.Windows.Forms.Label
        Me.lblBoth1 = New System.Windows.Forms.Label
        Me.lblName1 = New System.Windows.Forms.Label
        Me.lblExp1 = New System.Windows.Forms.Label
        Me.LinkEdit1 = New System.Windows.Forms.LinkLabel
        Me.lblInp21_3 = New System.Windows.Forms.Label
        Me.lblInp21_4 = New System.Windows.Forms.Label
        Me.lblInp21_2 = New System.Windows.Forms.Label
        Me.lblInp21_1 = New System.Windows.Forms.Label
        Me.lblInp21_0 = New System.Windows.Forms.Label
        Me.lblInp11_4 = New System.Windows.Forms.Label
        Me.lblInp11_3 = New System.Windows.Forms.Label
        Me.lblInp11_2 = New System.Windows.Forms.Label
        Me.lblInp11_1 = New System.Windows.Forms.Label
        Me.lblInp11_0 = New System.Windows.Forms.Label
        Me.picLoad1 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabStage = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label27 = New System.Windows.Forms.Label
        Me.LinkDeleteAll = New System.Windows.Forms.LinkLabel
        Me.LinkUpdate = New System.Windows.Forms.LinkLabel
        Me.LinkAdd = New System.Windows.Forms.LinkLabel
        Me.txtFc = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtKaburi = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.cboBarMat2 = New System.Windows.Forms.ComboBox
        Me.txtDatf4 = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtDatf3 = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.cboBarMat1 = New System.Windows.Forms.ComboBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.chkCon = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtDatf2 = New System.Windows.Forms.TextBox
        Me.chkSection = New System.Windows.Forms.CheckBox
        Me.chkAlpha = New System.Windows.Forms.CheckBox
        Me.chkMc = New System.Windows.Forms.CheckBox
        Me.chkQcr = New System.Windows.Forms.CheckBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtDatiSt1 = New System.Windows.Forms.NumericUpDown
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtDatiSt0 = New System.Windows.Forms.NumericUpDown
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboBar2 = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.cboBar1 = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.cboCenter = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.cboLoad = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtAdd1 = New System.Windows.Forms.TextBox
        Me.txtTawami = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboM0 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtDatf03 = New System.Windows.Forms.TextBox
        Me.txtDatf02 = New System.Windows.Forms.TextBox
        Me.txtDatf01 = New System.Windows.Forms.TextBox
        Me.txtDatf00 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblDatf02 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblDatf01 = New System.Windows.Forms.Label
        Me.lblDatf03 = New System.Windows.Forms.Label
        Me.lblDatf00 = New System.Windows.Forms.Label
        Me.cboMethod = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lvBeamData = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.cboCanti = New System.Windows.Forms.ComboBox
        Me.txtAxis10 = New System.Windows.Forms.TextBox
        Me.txtAxis9 = New System.Windows.Forms.TextBox
        Me.txtAxis8 = New System.Windows.Forms.TextBox
        Me.txtAxis7 = New System.Windows.Forms.TextBox
        Me.txtAxis6 = New System.Windows.Forms.TextBox
        Me.txtAxis5 = New System.Windows.Forms.TextBox
        Me.txtAxis4 = New System.Windows.Forms.TextBox
        Me.txtAxis3 = New System.Windows.Forms.TextBox
        Me.txtAxis2 = New System.Windows.Forms.TextBox
        Me.txtAxis1 = New System.Windows.Forms.TextBox
        Me.txtAxis0 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cboSpan = New System.Windows.Forms.ComboBox
        Me.lblCanti = New System.Windows.Forms.Label
        Me.cboStat = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.chkWeight = New System.Windows.Forms.CheckBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.LinkNextPos1 = New System.Windows.Forms.LinkLabel
        Me.LinkBeforePos1 = New System.Windows.Forms.LinkLabel
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtDatf1 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.radDati10 = New System.Windows.Forms.RadioButton
        Me.radDati11 = New System.Windows.Forms.RadioButton
        Me.lblSpan = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.lblType = New System.Windows.Forms.Label
        Me.PanelPos1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblAxis110 = New System.Windows.Forms.Label
        Me.lblAxis19 = New System.Windows.Forms.Label
        Me.lblAxis18 = New System.Windows.Forms.Label
        Me.lblAxis17 = New System.Windows.Forms.Label
        Me.lblAxis16 = New System.Windows.Forms.Label
        Me.lblAxis15 = New System.Windows.Forms.Label
        Me.lblAxis14 = New System.Windows.Forms.Label
        Me.lblAxis13 = New System.Windows.Forms.Label
        Me.lblAxis12 = New System.Windows.Forms.Label
        Me.lblAxis11 = New System.Windows.Forms.Label
        Me.lblAxis10 = New System.Windows.Forms.Label
        Me.radPos19 = New System.Windows.Forms.RadioButton
        Me.radPos18 = New System.Windows.Forms.RadioButton
        Me.radPos17 = New System.Windows.Forms.RadioButton
        Me.radPos16 = New System.Windows.Forms.RadioButton
        Me.radPos15 = New System.Windows.Forms.RadioButton
        Me.radPos14 = New System.Windows.Forms.RadioButton
        Me.radPos13 = New System.Windows.Forms.RadioButton
        Me.radPos12 = New System.Windows.Forms.RadioButton
        Me.radPos11 = New System.Windows.Forms.RadioButton
        Me.radPos10 = New System.Windows.Forms.RadioButton
        Me.LabelPos1 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.LinkUpdatePic = New System.Windows.Forms.LinkLabel
        Me.picMoment = New System.Windows.Forms.PictureBox
        Me.LabelBar2 = New System.Windows.Forms.Label
        Me.LinkNextPos2 = New System.Windows.Forms.LinkLabel
        Me.LinkBeforePos2 = New System.Windows.Forms.LinkLabel
        Me.LabelBar1 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.LinkCalc1 = New System.Windows.Forms.LinkLabel
        Me.LinkCalc0 = New System.Windows.Forms.LinkLabel
        Me.DataGridRes = New System.Windows.Forms.DataGrid
        Me.txtDatc1 = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.lblDatc1 = New System.Windows.Forms.Label
        Me.chkPrint = New System.Windows.Forms.CheckBox
        Me.LabelDL = New System.Windows.Forms.Label
        Me.LabelDeltaL = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.LabelDelta = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.LabelMDC = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.LabelMDL = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.cboBarUse2 = New System.Windows.Forms.ComboBox
        Me.PanelResult = New System.Windows.Forms.Panel
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.LabelMcr = New System.Windows.Forms.Label
        Me.LabelM = New System.Windows.Forms.Label
        Me.lblResf15 = New System.Windows.Forms.Label
        Me.lblResf14 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.lblResf10 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.LabelQR = New System.Windows.Forms.Label
        Me.LabelMR = New System.Windows.Forms.Label
        Me.LabelKentei = New System.Windows.Forms.Label
        Me.LabelBD = New System.Windows.Forms.Label
        Me.LabelEnd2 = New System.Windows.Forms.Label
        Me.LabelEnd1 = New System.Windows.Forms.Label
        Me.LabelEnd0 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.LabelQ = New System.Windows.Forms.Label
        Me.LabelStress = New System.Windows.Forms.Label
        Me.cboBarUse1 = New System.Windows.Forms.ComboBox
        Me.PanelPos2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblAxis210 = New System.Windows.Forms.Label
        Me.lblAxis29 = New System.Windows.Forms.Label
        Me.lblAxis28 = New System.Windows.Forms.Label
        Me.lblAxis27 = New System.Windows.Forms.Label
        Me.lblAxis26 = New System.Windows.Forms.Label
        Me.lblAxis25 = New System.Windows.Forms.Label
        Me.lblAxis24 = New System.Windows.Forms.Label
        Me.lblAxis23 = New System.Windows.Forms.Label
        Me.lblAxis22 = New System.Windows.Forms.Label
        Me.lblAxis21 = New System.Windows.Forms.Label
        Me.lblAxis20 = New System.Windows.Forms.Label
        Me.radPos29 = New System.Windows.Forms.RadioButton
        Me.radPos28 = New System.Windows.Forms.RadioButton
        Me.radPos27 = New System.Windows.Forms.RadioButton
        Me.radPos26 = New System.Windows.Forms.RadioButton
        Me.radPos25 = New System.Windows.Forms.RadioButton
        Me.radPos24 = New System.Windows.Forms.RadioButton
        Me.radPos23 = New System.Windows.Forms.RadioButton
        Me.radPos22 = New System.Windows.Forms.RadioButton
        Me.radPos21 = New System.Windows.Forms.RadioButton
        Me.radPos20 = New System.Windows.Forms.RadioButton
        Me.LabelPos2 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtDati11 = New System.Windows.Forms.NumericUpDown
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtDati10 = New System.Windows.Forms.NumericUpDown
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtDati4 = New System.Windows.Forms.NumericUpDown
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtDati9 = New System.Windows.Forms.NumericUpDown
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtDati8 = New System.Windows.Forms.NumericUpDown
        Me.Label69 = New System.Windows.Forms.Label
        Me.txtDati7 = New System.Windows.Forms.NumericUpDown
        Me.Label70 = New System.Windows.Forms.Label
        Me.txtDati6 = New System.Windows.Forms.NumericUpDown
        Me.Label71 = New System.Windows.Forms.Label
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown
        Me.Label72 = New System.Windows.Forms.Label
        Me.txtDati2 = New System.Windows.Forms.NumericUpDown
        Me.Label73 = New System.Windows.Forms.Label
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown
        Me.txtDati12 = New System.Windows.Forms.NumericUpDown
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown
        Me.txtDati13 = New System.Windows.Forms.NumericUpDown
        Me.txtDati17 = New System.Windows.Forms.NumericUpDown
        Me.txtDati14 = New System.Windows.Forms.NumericUpDown
        Me.txtDati16 = New System.Windows.Forms.NumericUpDown
        Me.txtDati15 = New System.Windows.Forms.NumericUpDown
        Me.lblWarning = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.LabelSelect1 = New System.Windows.Forms.Label
        Me.LabelSelect2 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelLoad0.SuspendLayout()
        CType(Me.picLoad0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCmq.SuspendLayout()
        Me.PanelLoad4.SuspendLayout()
        CType(Me.picLoad4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLoad3.SuspendLayout()
        CType(Me.picLoad3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLoad2.SuspendLayout()
        CType(Me.picLoad2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLoad1.SuspendLayout()
        CType(Me.picLoad1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabStage.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtDatiSt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatiSt0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelPos1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.picMoment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelResult.SuspendLayout()
        Me.PanelPos2.SuspendLayout()
        CType(Me.txtDati11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuRun})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(732, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuName, Me.mnuSave, Me.mnuNameOld, Me.ToolStripSeparator4, Me.mnuPrnStyle, Me.mnuPrint, Me.mnuPreview, Me.mnuPrintData, Me.ToolStripSeparator1, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(66, 20)
        Me.mnuFile.Text = "ファイル(&F)"
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Size = New System.Drawing.Size(219, 26)
        Me.mnuNew.Text = "新規作成(&N)"
        '
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(219, 26)
        Me.mnuOpen.Text = "開く(&O)..."
        '
        'mnuName
        '
        Me.mnuName.Name = "mnuName"
        Me.mnuName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuName.Size = New System.Drawing.Size(219, 26)
        Me.mnuName.Text = "名前をつけて保存(&A)..."
        '
        'mnuSave
        '
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(219, 26)
        Me.mnuSave.Text = "上書き保存(&S)"
        '
        'mnuNameOld
        '
        Me.mnuNameOld.Name = "mnuNameOld"
        Me.mnuNameOld.Size = New System.Drawing.Size(219, 26)
        Me.mnuNameOld.Text = "旧版の形式で保存(&L)..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        '
        'mnuPrnStyle
        '
        Me.mnuPrnStyle.Name = "mnuPrnStyle"
        Me.mnuPrnStyle.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrnStyle.Text = "印刷書式の設定(&U)..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrint.Tag = "0"
        Me.mnuPrint.Text = "印刷(&P)..."
        '
        'mnuPreview
        '
        Me.mnuPreview.Image = CType(resources.GetObject("mnuPreview.Image"), System.Drawing.Image)
        Me.mnuPreview.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPreview.Name = "mnuPreview"
        Me.mnuPreview.Size = New System.Drawing.Size(219, 26)
        Me.mnuPreview.Text = "印刷プレビュー(&V)..."
        '
        'mnuPrintData
        '
        Me.mnuPrintData.Name = "mnuPrintData"
        Me.mnuPrintData.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrintData.Tag = "1"
        Me.mnuPrintData.Text = "データを選択して印刷(&D)..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(219, 26)
        Me.mnuExit.Text = "終了(&X)"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBeforeData, Me.mnuNextData, Me.mnuNewData, Me.ToolStripSeparator2, Me.mnuDuplicate, Me.mnuCopyData, Me.mnuDeleteData, Me.mnuSortData})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(56, 20)
        Me.mnuEdit.Text = "編集(&E)"
        '
        'mnuBeforeData
        '
        Me.mnuBeforeData.Image = CType(resources.GetObject("mnuBeforeData.Image"), System.Drawing.Image)
        Me.mnuBeforeData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuBeforeData.Name = "mnuBeforeData"
        Me.mnuBeforeData.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnuBeforeData.Size = New System.Drawing.Size(212, 26)
        Me.mnuBeforeData.Text = "前のデータを編集(&B)"
        '
        'mnuNextData
        '
        Me.mnuNextData.Image = CType(resources.GetObject("mnuNextData.Image"), System.Drawing.Image)
        Me.mnuNextData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuNextData.Name = "mnuNextData"
        Me.mnuNextData.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mnuNextData.Size = New System.Drawing.Size(212, 26)
        Me.mnuNextData.Text = "次のデータを編集(&N)"
        '
        'mnuNewData
        '
        Me.mnuNewData.Image = CType(resources.GetObject("mnuNewData.Image"), System.Drawing.Image)
        Me.mnuNewData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuNewData.Name = "mnuNewData"
        Me.mnuNewData.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.mnuNewData.Size = New System.Drawing.Size(212, 26)
        Me.mnuNewData.Text = "新しいデータを編集(&A)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(209, 6)
        '
        'mnuDuplicate
        '
        Me.mnuDuplicate.Name = "mnuDuplicate"
        Me.mnuDuplicate.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.mnuDuplicate.Size = New System.Drawing.Size(212, 26)
        Me.mnuDuplicate.Text = "直前のデータをコピー(&R)"
        '
        'mnuCopyData
        '
        Me.mnuCopyData.Name = "mnuCopyData"
        Me.mnuCopyData.Size = New System.Drawing.Size(212, 26)
        Me.mnuCopyData.Text = "データを選択してコピー(&C)..."
        '
        'mnuDeleteData
        '
        Me.mnuDeleteData.Name = "mnuDeleteData"
        Me.mnuDeleteData.Size = New System.Drawing.Size(212, 26)
        Me.mnuDeleteData.Text = "データを選択して削除(&D)..."
        '
        'mnuSortData
        '
        Me.mnuSortData.Name = "mnuSortData"
        Me.mnuSortData.Size = New System.Drawing.Size(212, 26)
        Me.mnuSortData.Text = "データの並べ替え(&S)..."
        '
        'mnuRun
        '
        Me.mnuRun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCalc, Me.mnuPutData})
        Me.mnuRun.Name = "mnuRun"
        Me.mnuRun.Size = New System.Drawing.Size(57, 20)
        Me.mnuRun.Text = "実行(&R)"
        '
        'mnuCalc
        '
        Me.mnuCalc.Image = CType(resources.GetObject("mnuCalc.Image"), System.Drawing.Image)
        Me.mnuCalc.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuCalc.Name = "mnuCalc"
        Me.mnuCalc.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuCalc.Size = New System.Drawing.Size(132, 26)
        Me.mnuCalc.Text = "計算(&C)"
        '
        'mnuPutData
        '
        Me.mnuPutData.Image = CType(resources.GetObject("mnuPutData.Image"), System.Drawing.Image)
        Me.mnuPutData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPutData.Name = "mnuPutData"
        Me.mnuPutData.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuPutData.Size = New System.Drawing.Size(132, 26)
        Me.mnuPutData.Text = "確定(&P)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpen, Me.btnSave, Me.btnPrint, Me.btnPreview, Me.btnDuplicate, Me.ToolStripSeparator3, Me.lblThisData, Me.cboTitle, Me.lblDataNum, Me.btnBefore, Me.btnNext, Me.btnNewData, Me.btnPutData, Me.btnCalc})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(732, 27)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnOpen
        '
        Me.btnOpen.AutoSize = False
        Me.btnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(30, 24)
        Me.btnOpen.ToolTipText = "開く"
        '
        'btnSave
        '
        Me.btnSave.AutoSize = False
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(30, 24)
        Me.btnSave.ToolTipText = "上書き保存"
        '
        'btnPrint
        '
        Me.btnPrint.AutoSize = False
        Me.btnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(30, 24)
        Me.btnPrint.ToolTipText = "印刷"
        '
        'btnPreview
        '
        Me.btnPreview.AutoSize = False
        Me.btnPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreview.Image = CType(resources.GetObject("btnPreview.Image"), System.Drawing.Image)
        Me.btnPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(30, 24)
        Me.btnPreview.ToolTipText = "印刷プレビュー"
        '
        'btnDuplicate
        '
        Me.btnDuplicate.AutoSize = False
        Me.btnDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDuplicate.Image = CType(resources.GetObject("btnDuplicate.Image"), System.Drawing.Image)
        Me.btnDuplicate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.Size = New System.Drawing.Size(30, 24)
        Me.btnDuplicate.ToolTipText = "直前のデータをコピー"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'lblThisData
        '
        Me.lblThisData.AutoSize = False
        Me.lblThisData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblThisData.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblThisData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblThisData.Name = "lblThisData"
        Me.lblThisData.Size = New System.Drawing.Size(66, 24)
        Me.lblThisData.Text = "このデータ"
        '
        'cboTitle
        '
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cboTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(220, 27)
        Me.cboTitle.ToolTipText = "現在表示しているデータ"
        '
        'lblDataNum
        '
        Me.lblDataNum.AutoSize = False
        Me.lblDataNum.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblDataNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataNum.Name = "lblDataNum"
        Me.lblDataNum.Size = New System.Drawing.Size(72, 24)
        Me.lblDataNum.Text = "1 / 0"
        '
        'btnBefore
        '
        Me.btnBefore.AutoSize = False
        Me.btnBefore.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBefore.Image = CType(resources.GetObject("btnBefore.Image"), System.Drawing.Image)
        Me.btnBefore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBefore.Name = "btnBefore"
        Me.btnBefore.Size = New System.Drawing.Size(30, 24)
        Me.btnBefore.ToolTipText = "前のデータ"
        '
        'btnNext
        '
        Me.btnNext.AutoSize = False
        Me.btnNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 24)
        Me.btnNext.ToolTipText = "次のデータ"
        '
        'btnNewData
        '
        Me.btnNewData.AutoSize = False
        Me.btnNewData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNewData.Image = CType(resources.GetObject("btnNewData.Image"), System.Drawing.Image)
        Me.btnNewData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewData.Name = "btnNewData"
        Me.btnNewData.Size = New System.Drawing.Size(30, 24)
        Me.btnNewData.ToolTipText = "新しいデータ"
        '
        'btnPutData
        '
        Me.btnPutData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPutData.Image = CType(resources.GetObject("btnPutData.Image"), System.Drawing.Image)
        Me.btnPutData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPutData.Name = "btnPutData"
        Me.btnPutData.Size = New System.Drawing.Size(55, 24)
        Me.btnPutData.Text = "確定"
        '
        'btnCalc
        '
        Me.btnCalc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCalc.Image = CType(resources.GetObject("btnCalc.Image"), System.Drawing.Image)
        Me.btnCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(55, 24)
        Me.btnCalc.Text = "計算"
        '
        'PanelLoad0
        '
        Me.PanelLoad0.Controls.Add(Me.LinkDelete0)
        Me.PanelLoad0.Controls.Add(Me.lblLoad0)
        Me.PanelLoad0.Controls.Add(Me.lblBoth0)
        Me.PanelLoad0.Controls.Add(Me.lblName0)
        Me.PanelLoad0.Controls.Add(Me.lblExp0)
        Me.PanelLoad0.Controls.Add(Me.LinkEdit0)
        Me.PanelLoad0.Controls.Add(Me.lblInp20_3)
        Me.PanelLoad0.Controls.Add(Me.lblInp20_4)
        Me.PanelLoad0.Controls.Add(Me.lblInp20_2)
        Me.PanelLoad0.Controls.Add(Me.lblInp20_1)
        Me.PanelLoad0.Controls.Add(Me.lblInp20_0)
        Me.PanelLoad0.Controls.Add(Me.lblInp10_4)
        Me.PanelLoad0.Controls.Add(Me.lblInp10_3)
        Me.PanelLoad0.Controls.Add(Me.lblInp10_2)
        Me.PanelLoad0.Controls.Add(Me.lblInp10_1)
        Me.PanelLoad0.Controls.Add(Me.lblInp10_0)
        Me.PanelLoad0.Controls.Add(Me.picLoad0)
        Me.PanelLoad0.Location = New System.Drawing.Point(4, 4)
        Me.PanelLoad0.Name = "PanelLoad0"
        Me.PanelLoad0.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad0.TabIndex = 7
        '
        'LinkDelete0
        '
        Me.LinkDelete0.AutoSize = True
        Me.LinkDelete0.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete0.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete0.Location = New System.Drawing.Point(116, 4)
        Me.LinkDelete0.Name = "LinkDelete0"
        Me.LinkDelete0.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete0.TabIndex = 25
        Me.LinkDelete0.TabStop = True
        Me.LinkDelete0.Tag = "0"
        Me.LinkDelete0.Text = "削除"
        '
        'lblLoad0
        '
        Me.lblLoad0.AutoSize = True
        Me.lblLoad0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoad0.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad0.Name = "lblLoad0"
        Me.lblLoad0.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad0.TabIndex = 24
        Me.lblLoad0.Text = "荷重形1"
        '
        'lblBoth0
        '
        Me.lblBoth0.AutoSize = True
        Me.lblBoth0.BackColor = System.Drawing.Color.White
        Me.lblBoth0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoth0.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth0.Name = "lblBoth0"
        Me.lblBoth0.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth0.TabIndex = 23
        Me.lblBoth0.Text = "片側"
        '
        'lblName0
        '
        Me.lblName0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName0.Location = New System.Drawing.Point(48, 130)
        Me.lblName0.Name = "lblName0"
        Me.lblName0.Size = New System.Drawing.Size(128, 16)
        Me.lblName0.TabIndex = 22
        Me.lblName0.Text = "0"
        '
        'lblExp0
        '
        Me.lblExp0.AutoSize = True
        Me.lblExp0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExp0.Location = New System.Drawing.Point(8, 130)
        Me.lblExp0.Name = "lblExp0"
        Me.lblExp0.Size = New System.Drawing.Size(40, 13)
        Me.lblExp0.TabIndex = 21
        Me.lblExp0.Text = "説明 ："
        '
        'LinkEdit0
        '
        Me.LinkEdit0.AutoSize = True
        Me.LinkEdit0.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEdit0.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEdit0.Location = New System.Drawing.Point(72, 4)
        Me.LinkEdit0.Name = "LinkEdit0"
        Me.LinkEdit0.Size = New System.Drawing.Size(29, 12)
        Me.LinkEdit0.TabIndex = 20
        Me.LinkEdit0.TabStop = True
        Me.LinkEdit0.Tag = "0"
        Me.LinkEdit0.Text = "編集"
        '
        'lblInp20_3
        '
        Me.lblInp20_3.AutoSize = True
        Me.lblInp20_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp20_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp20_3.Location = New System.Drawing.Point(136, 84)
        Me.lblInp20_3.Name = "lblInp20_3"
        Me.lblInp20_3.Size = New System.Drawing.Size(13, 13)
        Me.lblInp20_3.TabIndex = 19
        Me.lblInp20_3.Text = "3"
        '
        'lblInp20_4
        '
        Me.lblInp20_4.AutoSize = True
        Me.lblInp20_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp20_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp20_4.Location = New System.Drawing.Point(136, 104)
        Me.lblInp20_4.Name = "lblInp20_4"
        Me.lblInp20_4.Size = New System.Drawing.Size(13, 13)
        Me.lblInp20_4.TabIndex = 19
        Me.lblInp20_4.Text = "4"
        '
        'lblInp20_2
        '
        Me.lblInp20_2.AutoSize = True
        Me.lblInp20_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp20_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp20_2.Location = New System.Drawing.Point(136, 64)
        Me.lblInp20_2.Name = "lblInp20_2"
        Me.lblInp20_2.Size = New System.Drawing.Size(13, 13)
        Me.lblInp20_2.TabIndex = 19
        Me.lblInp20_2.Text = "2"
        '
        'lblInp20_1
        '
        Me.lblInp20_1.AutoSize = True
        Me.lblInp20_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp20_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp20_1.Location = New System.Drawing.Point(136, 44)
        Me.lblInp20_1.Name = "lblInp20_1"
        Me.lblInp20_1.Size = New System.Drawing.Size(13, 13)
        Me.lblInp20_1.TabIndex = 19
        Me.lblInp20_1.Text = "1"
        '
        'lblInp20_0
        '
        Me.lblInp20_0.AutoSize = True
        Me.lblInp20_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp20_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp20_0.Location = New System.Drawing.Point(136, 24)
        Me.lblInp20_0.Name = "lblInp20_0"
        Me.lblInp20_0.Size = New System.Drawing.Size(13, 13)
        Me.lblInp20_0.TabIndex = 19
        Me.lblInp20_0.Text = "0"
        '
        'lblInp10_4
        '
        Me.lblInp10_4.AutoSize = True
        Me.lblInp10_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp10_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp10_4.Name = "lblInp10_4"
        Me.lblInp10_4.Size = New System.Drawing.Size(21, 13)
        Me.lblInp10_4.TabIndex = 18
        Me.lblInp10_4.Text = "14"
        '
        'lblInp10_3
        '
        Me.lblInp10_3.AutoSize = True
        Me.lblInp10_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp10_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp10_3.Name = "lblInp10_3"
        Me.lblInp10_3.Size = New System.Drawing.Size(21, 13)
        Me.lblInp10_3.TabIndex = 17
        Me.lblInp10_3.Text = "13"
        '
        'lblInp10_2
        '
        Me.lblInp10_2.AutoSize = True
        Me.lblInp10_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp10_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp10_2.Name = "lblInp10_2"
        Me.lblInp10_2.Size = New System.Drawing.Size(21, 13)
        Me.lblInp10_2.TabIndex = 16
        Me.lblInp10_2.Text = "12"
        '
        'lblInp10_1
        '
        Me.lblInp10_1.AutoSize = True
        Me.lblInp10_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp10_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp10_1.Name = "lblInp10_1"
        Me.lblInp10_1.Size = New System.Drawing.Size(21, 13)
        Me.lblInp10_1.TabIndex = 15
        Me.lblInp10_1.Text = "11"
        '
        'lblInp10_0
        '
        Me.lblInp10_0.AutoSize = True
        Me.lblInp10_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp10_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp10_0.Name = "lblInp10_0"
        Me.lblInp10_0.Size = New System.Drawing.Size(21, 13)
        Me.lblInp10_0.TabIndex = 14
        Me.lblInp10_0.Text = "10"
        '
        'picLoad0
        '
        Me.picLoad0.Location = New System.Drawing.Point(4, 24)
        Me.picLoad0.Name = "picLoad0"
        Me.picLoad0.Size = New System.Drawing.Size(100, 100)
        Me.picLoad0.TabIndex = 0
        Me.picLoad0.TabStop = False
        '
        'PanelCmq
        '
        Me.PanelCmq.AutoScroll = True
        Me.PanelCmq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCmq.Controls.Add(Me.PanelLoad4)
        Me.PanelCmq.Controls.Add(Me.PanelLoad3)
        Me.PanelCmq.Controls.Add(Me.PanelLoad2)
        Me.PanelCmq.Controls.Add(Me.PanelLoad1)
        Me.PanelCmq.Controls.Add(Me.PanelLoad0)
        Me.PanelCmq.Location = New System.Drawing.Point(280, 84)
        Me.PanelCmq.Name = "PanelCmq"
        Me.PanelCmq.Size = New System.Drawing.Size(408, 384)
        Me.PanelCmq.TabIndex = 17
        '
        'PanelLoad4
        '
        Me.PanelLoad4.Controls.Add(Me.lblLoad4)
        Me.PanelLoad4.Controls.Add(Me.LinkDelete4)
        Me.PanelLoad4.Controls.Add(Me.lblBoth4)
        Me.PanelLoad4.Controls.Add(Me.lblName4)
        Me.PanelLoad4.Controls.Add(Me.lblExp4)
        Me.PanelLoad4.Controls.Add(Me.LinkEdit4)
        Me.PanelLoad4.Controls.Add(Me.lblInp24_3)
        Me.PanelLoad4.Controls.Add(Me.lblInp24_4)
        Me.PanelLoad4.Controls.Add(Me.lblInp24_2)
        Me.PanelLoad4.Controls.Add(Me.lblInp24_1)
        Me.PanelLoad4.Controls.Add(Me.lblInp24_0)
        Me.PanelLoad4.Controls.Add(Me.lblInp14_4)
        Me.PanelLoad4.Controls.Add(Me.lblInp14_3)
        Me.PanelLoad4.Controls.Add(Me.lblInp14_2)
        Me.PanelLoad4.Controls.Add(Me.lblInp14_1)
        Me.PanelLoad4.Controls.Add(Me.lblInp14_0)
        Me.PanelLoad4.Controls.Add(Me.picLoad4)
        Me.PanelLoad4.Location = New System.Drawing.Point(4, 320)
        Me.PanelLoad4.Name = "PanelLoad4"
        Me.PanelLoad4.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad4.TabIndex = 47
        '
        'lblLoad4
        '
        Me.lblLoad4.AutoSize = True
        Me.lblLoad4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoad4.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad4.Name = "lblLoad4"
        Me.lblLoad4.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad4.TabIndex = 27
        Me.lblLoad4.Text = "荷重形5"
        '
        'LinkDelete4
        '
        Me.LinkDelete4.AutoSize = True
        Me.LinkDelete4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete4.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete4.Location = New System.Drawing.Point(116, 4)
        Me.LinkDelete4.Name = "LinkDelete4"
        Me.LinkDelete4.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete4.TabIndex = 26
        Me.LinkDelete4.TabStop = True
        Me.LinkDelete4.Tag = "4"
        Me.LinkDelete4.Text = "削除"
        '
        'lblBoth4
        '
        Me.lblBoth4.AutoSize = True
        Me.lblBoth4.BackColor = System.Drawing.Color.White
        Me.lblBoth4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoth4.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth4.Name = "lblBoth4"
        Me.lblBoth4.Size = New System.Drawing.Size(29, 12)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class

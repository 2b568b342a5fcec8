Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'cboBarMat2
        '
        Me.cboBarMat2.Name = "cboBarMat2"
        Me.cboBarMat2.Size = New System.Drawing.Size(64, 22)
        Me.cboBarMat2.TabIndex = 104
        '
        'txtDatf4
        '
        Me.txtDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf4.Location = New System.Drawing.Point(428, 60)
        Me.txtDatf4.Name = "txtDatf4"
        Me.txtDatf4.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf4.TabIndex = 50
        Me.txtDatf4.Text = "Datf4"
        Me.txtDatf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(368, 64)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(43, 12)
        Me.Label95.TabIndex = 49
        Me.Label95.Text = "スラブ厚"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Gray
        Me.Label97.Location = New System.Drawing.Point(640, 35)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(40, 12)
        Me.Label97.TabIndex = 48
        Me.Label97.Text = "kN/m2"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(540, 428)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(26, 14)
        Me.Label41.TabIndex = 103
        Me.Label41.Text = "ST."
        '
        'txtDatf3
        '
        Me.txtDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf3.Location = New System.Drawing.Point(588, 31)
        Me.txtDatf3.Name = "txtDatf3"
        Me.txtDatf3.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf3.TabIndex = 47
        Me.txtDatf3.Text = "Datf3"
        Me.txtDatf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.Location = New System.Drawing.Point(528, 35)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(53, 12)
        Me.Label94.TabIndex = 46
        Me.Label94.Text = "仕上重量"
        '
        'cboBarMat1
        '
        Me.cboBarMat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarMat1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarMat1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBarMat1.Location = New System.Drawing.Point(464, 424)
        Me.cboBarMat1.Name = "cboBarMat1"
        Me.cboBarMat1.Size = New System.Drawing.Size(64, 22)
        Me.cboBarMat1.TabIndex = 102
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Gray
        Me.Label96.Location = New System.Drawing.Point(480, 35)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(40, 12)
        Me.Label96.TabIndex = 45
        Me.Label96.Text = "kN/m3"
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(428, 428)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 16)
        Me.Label40.TabIndex = 101
        Me.Label40.Text = "主筋"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Location = New System.Drawing.Point(368, 35)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(53, 12)
        Me.Label93.TabIndex = 43
        Me.Label93.Text = "躯体重量"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(372, 428)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 12)
        Me.Label39.TabIndex = 100
        Me.Label39.Text = "鉄筋材料"
        '
        'chkCon
        '
        Me.chkCon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCon.Location = New System.Drawing.Point(572, 396)
        Me.chkCon.Name = "chkCon"
        Me.chkCon.Size = New System.Drawing.Size(104, 20)
        Me.chkCon.TabIndex = 99
        Me.chkCon.Text = "軽量コンクリート"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Gray
        Me.Label38.Location = New System.Drawing.Point(516, 400)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(43, 12)
        Me.Label38.TabIndex = 98
        Me.Label38.Text = "N/mm2"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(372, 400)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(73, 14)
        Me.Label37.TabIndex = 96
        Me.Label37.Text = "コンクリート Fc"
        '
        'txtDatf2
        '
        Me.txtDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf2.Location = New System.Drawing.Point(428, 31)
        Me.txtDatf2.Name = "txtDatf2"
        Me.txtDatf2.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf2.TabIndex = 44
        Me.txtDatf2.Text = "Datf2"
        Me.txtDatf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkSection
        '
        Me.chkSection.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSection.Location = New System.Drawing.Point(372, 228)
        Me.chkSection.Name = "chkSection"
        Me.chkSection.Size = New System.Drawing.Size(132, 24)
        Me.chkSection.TabIndex = 76
        Me.chkSection.Text = "断面計算を行なう"
        Me.chkSection.UseVisualStyleBackColor = True
        '
        'chkAlpha
        '
        Me.chkAlpha.AutoSize = True
        Me.chkAlpha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAlpha.Location = New System.Drawing.Point(500, 312)
        Me.chkAlpha.Name = "chkAlpha"
        Me.chkAlpha.Size = New System.Drawing.Size(165, 16)
        Me.chkAlpha.TabIndex = 83
        Me.chkAlpha.Text = "許容せん断力にαを考慮する"
        Me.chkAlpha.UseVisualStyleBackColor = True
        '
        'chkMc
        '
        Me.chkMc.AutoSize = True
        Me.chkMc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMc.Location = New System.Drawing.Point(312, 288)
        Me.chkMc.Name = "chkMc"
        Me.chkMc.Size = New System.Drawing.Size(183, 16)
        Me.chkMc.TabIndex = 81
        Me.chkMc.Text = "ひび割れモーメントの計算を行なう"
        Me.chkMc.UseVisualStyleBackColor = True
        '
        'chkQcr
        '
        Me.chkQcr.AutoSize = True
        Me.chkQcr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQcr.Location = New System.Drawing.Point(500, 288)
        Me.chkQcr.Name = "chkQcr"
        Me.chkQcr.Size = New System.Drawing.Size(195, 16)
        Me.chkQcr.TabIndex = 82
        Me.chkQcr.Text = "長期のせん断ひび割れを許容しない"
        Me.chkQcr.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Gray
        Me.Label36.Location = New System.Drawing.Point(596, 368)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(23, 12)
        Me.Label36.TabIndex = 94
        Me.Label36.Text = "mm"
        '
        'txtDatiSt1
        '
        Me.txtDatiSt1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatiSt1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDatiSt1.Location = New System.Drawing.Point(540, 364)
        Me.txtDatiSt1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDatiSt1.Name = "txtDatiSt1"
        Me.txtDatiSt1.Size = New System.Drawing.Size(52, 22)
        Me.txtDatiSt1.TabIndex = 93
        Me.txtDatiSt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(504, 368)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(29, 12)
        Me.Label35.TabIndex = 92
        Me.Label35.Text = "最大"
        '
        'txtDatiSt0
        '
        Me.txtDatiSt0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatiSt0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDatiSt0.Location = New System.Drawing.Point(440, 364)
        Me.txtDatiSt0.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDatiSt0.Name = "txtDatiSt0"
        Me.txtDatiSt0.Size = New System.Drawing.Size(52, 22)
        Me.txtDatiSt0.TabIndex = 91
        Me.txtDatiSt0.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(404, 368)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(29, 12)
        Me.Label34.TabIndex = 90
        Me.Label34.Text = "最小"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(312, 368)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(80, 12)
        Me.Label33.TabIndex = 89
        Me.Label33.Text = "スタラップの間隔"
        '
        'cboBar2
        '
        Me.cboBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBar2.Location = New System.Drawing.Point(540, 336)
        Me.cboBar2.Name = "cboBar2"
        Me.cboBar2.Size = New System.Drawing.Size(52, 22)
        Me.cboBar2.TabIndex = 88
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(508, 340)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 14)
        Me.Label32.TabIndex = 87
        Me.Label32.Text = "ST."
        '
        'cboBar1
        '
        Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBar1.Location = New System.Drawing.Point(440, 336)
        Me.cboBar1.Name = "cboBar1"
        Me.cboBar1.Size = New System.Drawing.Size(52, 22)
        Me.cboBar1.TabIndex = 86
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(404, 340)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 85
        Me.Label31.Text = "主筋"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(312, 340)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(87, 12)
        Me.Label30.TabIndex = 84
        Me.Label30.Text = "鉄筋径の初期値"
        '
        'cboCenter
        '
        Me.cboCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCenter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCenter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCenter.Items.AddRange(New Object() {"M = at・ft・j で計算", "長方形梁として計算"})
        Me.cboCenter.Location = New System.Drawing.Point(540, 256)
        Me.cboCenter.Name = "cboCenter"
        Me.cboCenter.Size = New System.Drawing.Size(136, 21)
        Me.cboCenter.TabIndex = 80
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(456, 260)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 12)
        Me.Label29.TabIndex = 79
        Me.Label29.Text = "中央部の計算"
        '
        'cboLoad
        '
        Me.cboLoad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLoad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboLoad.Items.AddRange(New Object() {"長期", "短期"})
        Me.cboLoad.Location = New System.Drawing.Point(380, 256)
        Me.cboLoad.Name = "cboLoad"
        Me.cboLoad.Size = New System.Drawing.Size(64, 20)
        Me.cboLoad.TabIndex = 78
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(308, 260)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 12)
        Me.Label28.TabIndex = 77
        Me.Label28.Text = "荷重の種別"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ForeColor = System.Drawing.Color.Gray
        Me.Label84.Location = New System.Drawing.Point(620, 204)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(77, 12)
        Me.Label84.TabIndex = 73
        Me.Label84.Text = "x 10   N/mm2"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(504, 204)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 12)
        Me.Label26.TabIndex = 71
        Me.Label26.Text = "ヤング係数"
        '
        'txtAdd1
        '
        Me.txtAdd1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdd1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAdd1.Location = New System.Drawing.Point(568, 200)
        Me.txtAdd1.Name = "txtAdd1"
        Me.txtAdd1.Size = New System.Drawing.Size(48, 22)
        Me.txtAdd1.TabIndex = 72
        Me.txtAdd1.Text = "Add1"
        Me.txtAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTawami
        '
        Me.txtTawami.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTawami.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTawami.Location = New System.Drawing.Point(448, 200)
        Me.txtTawami.Name = "txtTawami"
        Me.txtTawami.Size = New System.Drawing.Size(48, 22)
        Me.txtTawami.TabIndex = 70
        Me.txtTawami.Text = "Tawami"
        Me.txtTawami.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(368, 204)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 69
        Me.Label22.Text = "変形増大係数"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(368, 176)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 13)
        Me.Label21.TabIndex = 66
        Me.Label21.Text = "M0 の値"
        '
        'cboM0
        '
        Me.cboM0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboM0.Items.AddRange(New Object() {"中央モーメント", "最大モーメント"})
        Me.cboM0.Location = New System.Drawing.Point(428, 172)
        Me.cboM0.Name = "cboM0"
        Me.cboM0.Size = New System.Drawing.Size(188, 20)
        Me.cboM0.TabIndex = 67
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(620, 148)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 12)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "kN・m"
        '
        'txtDatf03
        '
        Me.txtDatf03.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf03.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf03.Location = New System.Drawing.Point(568, 144)
        Me.txtDatf03.Name = "txtDatf03"
        Me.txtDatf03.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf03.TabIndex = 64
        Me.txtDatf03.Text = "Datf03"
        Me.txtDatf03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf02
        '
        Me.txtDatf02.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf02.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf02.Location = New System.Drawing.Point(464, 144)
        Me.txtDatf02.Name = "txtDatf02"
        Me.txtDatf02.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf02.TabIndex = 62
        Me.txtDatf02.Text = "Datf02"
        Me.txtDatf02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf01
        '
        Me.txtDatf01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf01.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf01.Location = New System.Drawing.Point(568, 116)
        Me.txtDatf01.Name = "txtDatf01"
        Me.txtDatf01.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf01.TabIndex = 59
        Me.txtDatf01.Text = "Datf01"
        Me.txtDatf01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf00
        '
        Me.txtDatf00.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf00.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf00.Location = New System.Drawing.Point(464, 116)
        Me.txtDatf00.Name = "txtDatf00"
        Me.txtDatf00.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf00.TabIndex = 57
        Me.txtDatf00.Text = "Datf00"
        Me.txtDatf00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(532, 148)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 63
        Me.Label25.Text = "右端"
        '
        'lblDatf02
        '
        Me.lblDatf02.AutoSize = True
        Me.lblDatf02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatf02.Location = New System.Drawing.Point(532, 120)
        Me.lblDatf02.Name = "lblDatf02"
        Me.lblDatf02.Size = New System.Drawing.Size(29, 12)
        Me.lblDatf02.TabIndex = 58
        Me.lblDatf02.Text = "右端"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(428, 148)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 61
        Me.Label24.Text = "左端"
        '
        'lblDatf01
        '
        Me.lblDatf01.AutoSize = True
        Me.lblDatf01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatf01.Location = New System.Drawing.Point(428, 120)
        Me.lblDatf01.Name = "lblDatf01"
        Me.lblDatf01.Size = New System.Drawing.Size(29, 12)
        Me.lblDatf01.TabIndex = 56
        Me.lblDatf01.Text = "左端"
        '
        'lblDatf03
        '
        Me.lblDatf03.AutoSize = True
        Me.lblDatf03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatf03.Location = New System.Drawing.Point(368, 148)
        Me.lblDatf03.Name = "lblDatf03"
        Me.lblDatf03.Size = New System.Drawing.Size(51, 12)
        Me.lblDatf03.TabIndex = 60
        Me.lblDatf03.Text = "作用曲げ"
        '
        'lblDatf00
        '
        Me.lblDatf00.AutoSize = True
        Me.lblDatf00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatf00.Location = New System.Drawing.Point(368, 120)
        Me.lblDatf00.Name = "lblDatf00"
        Me.lblDatf00.Size = New System.Drawing.Size(41, 12)
        Me.lblDatf00.TabIndex = 55
        Me.lblDatf00.Text = "固定度"
        '
        'cboMethod
        '
        Me.cboMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMethod.Items.AddRange(New Object() {"固定モーメント法", "日本建築学会「RC規準」解説による略算"})
        Me.cboMethod.Location = New System.Drawing.Point(428, 88)
        Me.cboMethod.Name = "cboMethod"
        Me.cboMethod.Size = New System.Drawing.Size(244, 20)
        Me.cboMethod.TabIndex = 54
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(312, 402)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(57, 12)
        Me.Label46.TabIndex = 95
        Me.Label46.Text = "使用材料"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(308, 232)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(57, 12)
        Me.Label45.TabIndex = 75
        Me.Label45.Text = "断面計算"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Location = New System.Drawing.Point(308, 12)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(57, 12)
        Me.Label99.TabIndex = 41
        Me.Label99.Text = "重量計算"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(308, 204)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 12)
        Me.Label44.TabIndex = 68
        Me.Label44.Text = "変位計算"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(308, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(57, 12)
        Me.Label23.TabIndex = 52
        Me.Label23.Text = "応力計算"
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(368, 92)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 16)
        Me.Label19.TabIndex = 53
        Me.Label19.Text = "計算方法"
        '
        'lvBeamData
        '
        Me.lvBeamData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lvBeamData.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvBeamData.FullRowSelect = True
        Me.lvBeamData.GridLines = True
        Me.lvBeamData.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvBeamData.HideSelection = False
        Me.lvBeamData.Location = New System.Drawing.Point(12, 252)
        Me.lvBeamData.MultiSelect = False
        Me.lvBeamData.Name = "lvBeamData"
        Me.lvBeamData.Size = New System.Drawing.Size(280, 164)
        Me.lvBeamData.TabIndex = 37
        Me.lvBeamData.UseCompatibleStateImageBehavior = False
        Me.lvBeamData.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "番号"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "   L"
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "   B"
        Me.ColumnHeader3.Width = 50
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "   D"
        Me.ColumnHeader4.Width = 50
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "  φ"
        Me.ColumnHeader5.Width = 50
        '
        'cboCanti
        '
        Me.cboCanti.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCanti.Items.AddRange(New Object() {"なし", "左端のみ", "右端のみ", "両端"})
        Me.cboCanti.Location = New System.Drawing.Point(112, 64)
        Me.cboCanti.Name = "cboCanti"
        Me.cboCanti.Size = New System.Drawing.Size(112, 20)
        Me.cboCanti.TabIndex = 6
        '
        'txtAxis10
        '
        Me.txtAxis10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAxis10.Location = New System.Drawing.Point(188, 172)
        Me.txtAxis10.MaxLength = 8
        Me.txtAxis10.Name = "txtAxis10"
        Me.txtAxis10.Size = New System.Drawing.Size(48, 22)
        Me.txtAxis10.TabIndex = 30
        Me.txtAxis10.Text = "Axis10"
        '
        'txtAxis9
        '
        Me.txtAxis9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAxis9.Location = New System.Drawing.Point(188, 144)
        Me.txtAxis9.MaxLength = 8
        Me.txtAxis9.Name = "txtAxis9"
        Me.txtAxis9.Size = New System.Drawing.Size(48, 22)
        Me.txtAxis9.TabIndex = 28
        Me.txtAxis9.Text = "Axis9"
        '
        'txtAxis8
        '
        Me.txtAxis8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAxis8.Location = New System.Drawing.Point(188, 116)
        Me.txtAxis8.MaxLength = 8
        Me.txtAxis8.Name = "txtAxis8"
        Me.txtAxis8.Size = New System.Drawing.Size(48, 22)
        Me.txtAxis8.TabIndex = 26
        Me.txtAxis8.Text = "Axis8"
        '
        'txtAxis7
        '
        Me.txtAxis7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAxis7.Location = New System.Drawing.Point(112, 200)
        Me.txtAxis7.MaxLength = 8
        Me.txtAxis7.Name = "txtAxis7"
        Me.txtAxis7.Size = New System.Drawing.Size(48, 22)
        Me.txtAxis7.TabIndex = 24
        Me.txtAxis7.Text = "Axis7"
        '
        'txtAxis6
        '
        Me.txtAxis6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAxis6.Location = New System.Drawing.Point(112, 172)
        Me.txtAxis6.MaxLength = 8
        Me.txtAxis6.Name = "txtAxis6"
        Me.txtAxis6.Size = New System.Drawing.Size(48, 22)
        Me.txtAxis6.TabIndex = 22
        Me.txtAxis6.Text = "Axis6"
        '
        'txtAxis5
        '
        Me.txtAxis5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAxis5.Location = New System.Drawing.Point(112, 144)
        Me.txtAxis5.MaxLength = 8
        Me.txtAxis5.Name = "txtAxis5"
        Me.txtAxis5.Size = New System.Drawing.Size(48, 22)
        Me.txtAxis5.TabIndex = 20
        Me.txtAxis5.Text = "Axis5"
        '
        'txtAxis4
        '
        Me.txtAxis4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAxis4.Location = New System.Drawing.Point(112, 116)
        Me.txtAxis4.MaxLength = 8
        Me.txtAxis4.Name = "txtAxis4"
        Me.txtAxis4.Size = New System.Drawing.Size(48, 22)
        Me.txtAxis4.TabIndex = 18
        Me.txtAxis4.Text = "Axis4"
        '
        'txtAxis3
        '
        Me.txtAxis3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAxis3.Location = New System.Drawing.Point(36, 200)
        Me.txtAxis3.MaxLength = 8
        Me.txtAxis3.Name = "txtAxis3"
        Me.txtAxis3.Size = New System.Drawing.Size(48, 22)
        Me.txtAxis3.TabIndex = 16
        Me.txtAxis3.Text = "Axis3"
        '
        'txtAxis2
        '
        Me.txtAxis2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAxis2.Location = New System.Drawing.Point(36, 172)
        Me.txtAxis2.MaxLength = 8
        Me.txtAxis2.Name = "txtAxis2"
        Me.txtAxis2.Size = New System.Drawing.Size(48, 22)
        Me.txtAxis2.TabIndex = 14
        Me.txtAxis2.Text = "Axis2"
        '
        'txtAxis1
        '
        Me.txtAxis1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAxis1.Location = New System.Drawing.Point(36, 144)
        Me.txtAxis1.MaxLength = 8
        Me.txtAxis1.Name = "txtAxis1"
        Me.txtAxis1.Size = New System.Drawing.Size(48, 22)
        Me.txtAxis1.TabIndex = 12
        Me.txtAxis1.Text = "Axis1"
        '
        'txtAxis0
        '
        Me.txtAxis0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAxis0.Location = New System.Drawing.Point(36, 116)
        Me.txtAxis0.MaxLength = 8
        Me.txtAxis0.Name = "txtAxis0"
        Me.txtAxis0.Size = New System.Drawing.Size(48, 22)
        Me.txtAxis0.TabIndex = 10
        Me.txtAxis0.Text = "Axis0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(164, 176)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 13)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "11"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(164, 148)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "10"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(168, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "9"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(92, 204)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "8"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(92, 176)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "7"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(92, 148)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "6"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(92, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "5"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(16, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "1"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Gray
        Me.Label55.Location = New System.Drawing.Point(264, 232)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(23, 12)
        Me.Label55.TabIndex = 36
        Me.Label55.Text = "mm"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.Gray
        Me.Label54.Location = New System.Drawing.Point(224, 232)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(23, 12)
        Me.Label54.TabIndex = 35
        Me.Label54.Text = "mm"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ForeColor = System.Drawing.Color.Gray
        Me.Label51.Location = New System.Drawing.Point(192, 232)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(14, 12)
        Me.Label51.TabIndex = 34
        Me.Label51.Text = "m"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.Gray
        Me.Label49.Location = New System.Drawing.Point(72, 232)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(111, 12)
        Me.Label49.TabIndex = 32
        Me.Label49.Text = "左スパンから順次入力"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Gray
        Me.Label47.Location = New System.Drawing.Point(56, 96)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(151, 12)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = "左端から順次入力 ( 省略可 )"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(212, 230)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(14, 14)
        Me.Label53.TabIndex = 38
        Me.Label53.Text = "B"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(252, 230)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(15, 14)
        Me.Label52.TabIndex = 38
        Me.Label52.Text = "D"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(184, 230)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(13, 14)
        Me.Label50.TabIndex = 33
        Me.Label50.Text = "L"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(12, 232)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(55, 12)
        Me.Label48.TabIndex = 31
        Me.Label48.Text = "梁のデータ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "軸名称"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.Color.Gray
        Me.Label100.Location = New System.Drawing.Point(368, 12)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(141, 12)
        Me.Label100.TabIndex = 42
        Me.Label100.Text = "梁自重を自動計算する場合"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(120, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(135, 12)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "片持梁は1スパンとして算入"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(12, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "梁種別"
        '
        'cboSpan
        '
        Me.cboSpan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpan.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpan.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboSpan.Location = New System.Drawing.Point(64, 8)
        Me.cboSpan.Name = "cboSpan"
        Me.cboSpan.Size = New System.Drawing.Size(48, 22)
        Me.cboSpan.TabIndex = 1
        '
        'lblCanti
        '
        Me.lblCanti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCanti.Location = New System.Drawing.Point(12, 68)
        Me.lblCanti.Name = "lblCanti"
        Me.lblCanti.Size = New System.Drawing.Size(96, 16)
        Me.lblCanti.TabIndex = 5
        Me.lblCanti.Text = "片持梁の取り付き"
        '
        'cboStat
        '
        Me.cboStat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStat.Items.AddRange(New Object() {"連続梁（片持梁を含む）", "単一の片持梁"})
        Me.cboStat.Location = New System.Drawing.Point(64, 36)
        Me.cboStat.Name = "cboStat"
        Me.cboStat.Size = New System.Drawing.Size(160, 20)
        Me.cboStat.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(12, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "スパン数"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage2.Controls.Add(Me.chkWeight)
        Me.TabPage2.Controls.Add(Me.Label88)
        Me.TabPage2.Controls.Add(Me.LinkNextPos1)
        Me.TabPage2.Controls.Add(Me.LinkBeforePos1)
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.txtDatf1)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.lblSpan)
        Me.TabPage2.Controls.Add(Me.Label56)
        Me.TabPage2.Controls.Add(Me.Label61)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.lblType)
        Me.TabPage2.Controls.Add(Me.PanelPos1)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.PanelCmq)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(708, 482)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "荷重入力"
        '
        'chkWeight
        '
        Me.chkWeight.AutoSize = True
        Me.chkWeight.Location = New System.Drawing.Point(24, 196)
        Me.chkWeight.Name = "chkWeight"
        Me.chkWeight.Size = New System.Drawing.Size(136, 16)
        Me.chkWeight.TabIndex = 12
        Me.chkWeight.Text = "梁自重を自動計算する"
        Me.chkWeight.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.Color.Gray
        Me.Label88.Location = New System.Drawing.Point(128, 84)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(14, 12)
        Me.Label88.TabIndex = 5
        Me.Label88.Text = "m"
        '
        'LinkNextPos1
        '
        Me.LinkNextPos1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkNextPos1.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkNextPos1.Location = New System.Drawing.Point(64, 452)
        Me.LinkNextPos1.Name = "LinkNextPos1"
        Me.LinkNextPos1.Size = New System.Drawing.Size(44, 16)
        Me.LinkNextPos1.TabIndex = 14
        Me.LinkNextPos1.TabStop = True
        Me.LinkNextPos1.Text = "次の梁"
        Me.LinkNextPos1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkBeforePos1
        '
        Me.LinkBeforePos1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBeforePos1.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBeforePos1.Location = New System.Drawing.Point(12, 452)
        Me.LinkBeforePos1.Name = "LinkBeforePos1"
        Me.LinkBeforePos1.Size = New System.Drawing.Size(40, 16)
        Me.LinkBeforePos1.TabIndex = 13
        Me.LinkBeforePos1.TabStop = True
        Me.LinkBeforePos1.Text = "前の梁"
        Me.LinkBeforePos1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Gray
        Me.Label60.Location = New System.Drawing.Point(124, 168)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(34, 12)
        Me.Label60.TabIndex = 11
        Me.Label60.Text = "kN/m"
        '
        'txtDatf1
        '
        Me.txtDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf1.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

End Class

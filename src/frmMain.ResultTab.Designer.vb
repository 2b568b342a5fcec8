Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        'lblResf0
        '
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(104, 28)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(248, 16)
        Me.lblResf0.TabIndex = 5
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQ
        '
        Me.LabelQ.AutoSize = True
        Me.LabelQ.BackColor = System.Drawing.Color.Transparent
        Me.LabelQ.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQ.Location = New System.Drawing.Point(40, 68)
        Me.LabelQ.Name = "LabelQ"
        Me.LabelQ.Size = New System.Drawing.Size(16, 14)
        Me.LabelQ.TabIndex = 11
        Me.LabelQ.Text = "Q"
        '
        'LabelStress
        '
        Me.LabelStress.AutoSize = True
        Me.LabelStress.BackColor = System.Drawing.Color.Transparent
        Me.LabelStress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelStress.Location = New System.Drawing.Point(8, 48)
        Me.LabelStress.Name = "LabelStress"
        Me.LabelStress.Size = New System.Drawing.Size(29, 12)
        Me.LabelStress.TabIndex = 6
        Me.LabelStress.Text = "応力"
        '
        'cboBarUse1
        '
        Me.cboBarUse1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarUse1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarUse1.Location = New System.Drawing.Point(12, 266)
        Me.cboBarUse1.Name = "cboBarUse1"
        Me.cboBarUse1.Size = New System.Drawing.Size(68, 22)
        Me.cboBarUse1.TabIndex = 5
        '
        'PanelPos2
        '
        Me.PanelPos2.Controls.Add(Me.LabelSelect2)
        Me.PanelPos2.Controls.Add(Me.Panel3)
        Me.PanelPos2.Controls.Add(Me.lblAxis210)
        Me.PanelPos2.Controls.Add(Me.lblAxis29)
        Me.PanelPos2.Controls.Add(Me.lblAxis28)
        Me.PanelPos2.Controls.Add(Me.lblAxis27)
        Me.PanelPos2.Controls.Add(Me.lblAxis26)
        Me.PanelPos2.Controls.Add(Me.lblAxis25)
        Me.PanelPos2.Controls.Add(Me.lblAxis24)
        Me.PanelPos2.Controls.Add(Me.lblAxis23)
        Me.PanelPos2.Controls.Add(Me.lblAxis22)
        Me.PanelPos2.Controls.Add(Me.lblAxis21)
        Me.PanelPos2.Controls.Add(Me.lblAxis20)
        Me.PanelPos2.Controls.Add(Me.radPos29)
        Me.PanelPos2.Controls.Add(Me.radPos28)
        Me.PanelPos2.Controls.Add(Me.radPos27)
        Me.PanelPos2.Controls.Add(Me.radPos26)
        Me.PanelPos2.Controls.Add(Me.radPos25)
        Me.PanelPos2.Controls.Add(Me.radPos24)
        Me.PanelPos2.Controls.Add(Me.radPos23)
        Me.PanelPos2.Controls.Add(Me.radPos22)
        Me.PanelPos2.Controls.Add(Me.radPos21)
        Me.PanelPos2.Controls.Add(Me.radPos20)
        Me.PanelPos2.Controls.Add(Me.LabelPos2)
        Me.PanelPos2.Location = New System.Drawing.Point(8, 4)
        Me.PanelPos2.Name = "PanelPos2"
        Me.PanelPos2.Size = New System.Drawing.Size(684, 52)
        Me.PanelPos2.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel3.Location = New System.Drawing.Point(0, 48)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(680, 2)
        Me.Panel3.TabIndex = 22
        '
        'lblAxis210
        '
        Me.lblAxis210.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis210.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis210.Location = New System.Drawing.Point(500, 28)
        Me.lblAxis210.Name = "lblAxis210"
        Me.lblAxis210.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis210.TabIndex = 21
        Me.lblAxis210.Text = "Label56"
        '
        'lblAxis29
        '
        Me.lblAxis29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis29.Location = New System.Drawing.Point(456, 28)
        Me.lblAxis29.Name = "lblAxis29"
        Me.lblAxis29.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis29.TabIndex = 20
        Me.lblAxis29.Text = "Label55"
        '
        'lblAxis28
        '
        Me.lblAxis28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis28.Location = New System.Drawing.Point(412, 28)
        Me.lblAxis28.Name = "lblAxis28"
        Me.lblAxis28.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis28.TabIndex = 19
        Me.lblAxis28.Text = "Label54"
        '
        'lblAxis27
        '
        Me.lblAxis27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis27.Location = New System.Drawing.Point(368, 28)
        Me.lblAxis27.Name = "lblAxis27"
        Me.lblAxis27.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis27.TabIndex = 18
        Me.lblAxis27.Text = "Label53"
        '
        'lblAxis26
        '
        Me.lblAxis26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis26.Location = New System.Drawing.Point(324, 28)
        Me.lblAxis26.Name = "lblAxis26"
        Me.lblAxis26.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis26.TabIndex = 17
        Me.lblAxis26.Text = "Label52"
        '
        'lblAxis25
        '
        Me.lblAxis25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis25.Location = New System.Drawing.Point(280, 28)
        Me.lblAxis25.Name = "lblAxis25"
        Me.lblAxis25.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis25.TabIndex = 16
        Me.lblAxis25.Text = "Label51"
        '
        'lblAxis24
        '
        Me.lblAxis24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis24.Location = New System.Drawing.Point(236, 28)
        Me.lblAxis24.Name = "lblAxis24"
        Me.lblAxis24.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis24.TabIndex = 15
        Me.lblAxis24.Text = "Label50"
        '
        'lblAxis23
        '
        Me.lblAxis23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis23.Location = New System.Drawing.Point(192, 28)
        Me.lblAxis23.Name = "lblAxis23"
        Me.lblAxis23.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis23.TabIndex = 14
        Me.lblAxis23.Text = "Label49"
        '
        'lblAxis22
        '
        Me.lblAxis22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis22.Location = New System.Drawing.Point(148, 28)
        Me.lblAxis22.Name = "lblAxis22"
        Me.lblAxis22.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis22.TabIndex = 13
        Me.lblAxis22.Text = "Label48"
        '
        'lblAxis21
        '
        Me.lblAxis21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis21.Location = New System.Drawing.Point(104, 28)
        Me.lblAxis21.Name = "lblAxis21"
        Me.lblAxis21.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis21.TabIndex = 12
        Me.lblAxis21.Text = "Label47"
        '
        'lblAxis20
        '
        Me.lblAxis20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis20.Location = New System.Drawing.Point(60, 28)
        Me.lblAxis20.Name = "lblAxis20"
        Me.lblAxis20.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis20.TabIndex = 11
        Me.lblAxis20.Text = "Label46"
        '
        'radPos29
        '
        Me.radPos29.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos29.Location = New System.Drawing.Point(464, 8)
        Me.radPos29.Name = "radPos29"
        Me.radPos29.Size = New System.Drawing.Size(40, 16)
        Me.radPos29.TabIndex = 10
        Me.radPos29.Tag = "9"
        '
        'radPos28
        '
        Me.radPos28.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos28.Location = New System.Drawing.Point(420, 8)
        Me.radPos28.Name = "radPos28"
        Me.radPos28.Size = New System.Drawing.Size(40, 16)
        Me.radPos28.TabIndex = 9
        Me.radPos28.Tag = "8"
        '
        'radPos27
        '
        Me.radPos27.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos27.Location = New System.Drawing.Point(376, 8)
        Me.radPos27.Name = "radPos27"
        Me.radPos27.Size = New System.Drawing.Size(40, 16)
        Me.radPos27.TabIndex = 8
        Me.radPos27.Tag = "7"
        '
        'radPos26
        '
        Me.radPos26.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos26.Location = New System.Drawing.Point(332, 8)
        Me.radPos26.Name = "radPos26"
        Me.radPos26.Size = New System.Drawing.Size(40, 16)
        Me.radPos26.TabIndex = 7
        Me.radPos26.Tag = "6"
        '
        'radPos25
        '
        Me.radPos25.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos25.Location = New System.Drawing.Point(288, 8)
        Me.radPos25.Name = "radPos25"
        Me.radPos25.Size = New System.Drawing.Size(40, 16)
        Me.radPos25.TabIndex = 6
        Me.radPos25.Tag = "5"
        '
        'radPos24
        '
        Me.radPos24.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos24.Location = New System.Drawing.Point(244, 8)
        Me.radPos24.Name = "radPos24"
        Me.radPos24.Size = New System.Drawing.Size(40, 16)
        Me.radPos24.TabIndex = 5
        Me.radPos24.Tag = "4"
        '
        'radPos23
        '
        Me.radPos23.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos23.Location = New System.Drawing.Point(200, 8)
        Me.radPos23.Name = "radPos23"
        Me.radPos23.Size = New System.Drawing.Size(40, 16)
        Me.radPos23.TabIndex = 4
        Me.radPos23.Tag = "3"
        '
        'radPos22
        '
        Me.radPos22.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos22.Location = New System.Drawing.Point(156, 8)
        Me.radPos22.Name = "radPos22"
        Me.radPos22.Size = New System.Drawing.Size(40, 16)
        Me.radPos22.TabIndex = 3
        Me.radPos22.Tag = "2"
        '
        'radPos21
        '
        Me.radPos21.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos21.Location = New System.Drawing.Point(112, 8)
        Me.radPos21.Name = "radPos21"
        Me.radPos21.Size = New System.Drawing.Size(40, 16)
        Me.radPos21.TabIndex = 2
        Me.radPos21.Tag = "1"
        '
        'radPos20
        '
        Me.radPos20.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos20.Location = New System.Drawing.Point(68, 8)
        Me.radPos20.Name = "radPos20"
        Me.radPos20.Size = New System.Drawing.Size(40, 16)
        Me.radPos20.TabIndex = 1
        Me.radPos20.Tag = "0"
        '
        'LabelPos2
        '
        Me.LabelPos2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos2.Location = New System.Drawing.Point(4, 8)
        Me.LabelPos2.Name = "LabelPos2"
        Me.LabelPos2.Size = New System.Drawing.Size(52, 16)
        Me.LabelPos2.TabIndex = 0
        Me.LabelPos2.Text = "梁の位置"
        Me.LabelPos2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(12, 246)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(29, 12)
        Me.Label62.TabIndex = 4
        Me.Label62.Text = "主筋"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(16, 322)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(26, 14)
        Me.Label63.TabIndex = 28
        Me.Label63.Text = "ST."
        '
        'txtDati11
        '
        Me.txtDati11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati11.Location = New System.Drawing.Point(240, 344)
        Me.txtDati11.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati11.Name = "txtDati11"
        Me.txtDati11.Size = New System.Drawing.Size(44, 22)
        Me.txtDati11.TabIndex = 37
        Me.txtDati11.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(88, 268)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(17, 12)
        Me.Label64.TabIndex = 8
        Me.Label64.Text = "上"
        '
        'txtDati10
        '
        Me.txtDati10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati10.Location = New System.Drawing.Point(200, 344)
        Me.txtDati10.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati10.Name = "txtDati10"
        Me.txtDati10.Size = New System.Drawing.Size(36, 22)
        Me.txtDati10.TabIndex = 36
        Me.txtDati10.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDati10.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(88, 300)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(17, 12)
        Me.Label65.TabIndex = 9
        Me.Label65.Text = "下"
        '
        'txtDati5
        '
        Me.txtDati5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati5.Location = New System.Drawing.Point(148, 344)
        Me.txtDati5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(44, 22)
        Me.txtDati5.TabIndex = 35
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(110, 322)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(67, 12)
        Me.Label66.TabIndex = 32
        Me.Label66.Text = "本数 - 間隔"
        '
        'txtDati4
        '
        Me.txtDati4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati4.Location = New System.Drawing.Point(108, 344)
        Me.txtDati4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(36, 22)
        Me.txtDati4.TabIndex = 34
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDati4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Gray
        Me.Label67.Location = New System.Drawing.Point(182, 322)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(23, 12)
        Me.Label67.TabIndex = 33
        Me.Label67.Text = "mm"
        '
        'txtDati9
        '
        Me.txtDati9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati9.Location = New System.Drawing.Point(246, 294)
        Me.txtDati9.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati9.Name = "txtDati9"
        Me.txtDati9.Size = New System.Drawing.Size(36, 22)
        Me.txtDati9.TabIndex = 21
        Me.txtDati9.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(302, 246)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(25, 13)
        Me.Label68.TabIndex = 22
        Me.Label68.Text = "1段"
        '
        'txtDati8
        '
        Me.txtDati8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati8.Location = New System.Drawing.Point(202, 294)
        Me.txtDati8.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati8.Name = "txtDati8"
        Me.txtDati8.Size = New System.Drawing.Size(36, 22)
        Me.txtDati8.TabIndex = 20
        Me.txtDati8.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(344, 246)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(25, 13)
        Me.Label69.TabIndex = 23
        Me.Label69.Text = "2段"
        '
        'txtDati7
        '
        Me.txtDati7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati7.Location = New System.Drawing.Point(246, 266)
        Me.txtDati7.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati7.Name = "txtDati7"
        Me.txtDati7.Size = New System.Drawing.Size(36, 22)
        Me.txtDati7.TabIndex = 19
        Me.txtDati7.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(114, 246)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(25, 13)
        Me.Label70.TabIndex = 10
        Me.Label70.Text = "1段"
        '
        'txtDati6
        '
        Me.txtDati6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati6.Location = New System.Drawing.Point(202, 266)
        Me.txtDati6.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati6.Name = "txtDati6"
        Me.txtDati6.Size = New System.Drawing.Size(36, 22)
        Me.txtDati6.TabIndex = 18
        Me.txtDati6.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.Location = New System.Drawing.Point(158, 246)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(25, 13)
        Me.Label71.TabIndex = 11
        Me.Label71.Text = "2段"
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati3.Location = New System.Drawing.Point(152, 294)
        Me.txtDati3.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(36, 22)
        Me.txtDati3.TabIndex = 15
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(210, 246)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(25, 13)
        Me.Label72.TabIndex = 16
        Me.Label72.Text = "1段"
        '
        'txtDati2
        '
        Me.txtDati2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati2.Location = New System.Drawing.Point(108, 294)
        Me.txtDati2.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(36, 22)
        Me.txtDati2.TabIndex = 14
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(254, 246)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(25, 13)
        Me.Label73.TabIndex = 17
        Me.Label73.Text = "2段"
        '
        'txtDati1
        '
        Me.txtDati1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(152, 266)
        Me.txtDati1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(36, 22)
        Me.txtDati1.TabIndex = 13
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati12
        '
        Me.txtDati12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati12.Location = New System.Drawing.Point(294, 266)
        Me.txtDati12.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati12.Name = "txtDati12"
        Me.txtDati12.Size = New System.Drawing.Size(36, 22)
        Me.txtDati12.TabIndex = 24
        Me.txtDati12.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati0
        '
        Me.txtDati0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati0.Location = New System.Drawing.Point(108, 266)
        Me.txtDati0.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(36, 22)
        Me.txtDati0.TabIndex = 12
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati13
        '
        Me.txtDati13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati13.Location = New System.Drawing.Point(338, 266)
        Me.txtDati13.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati13.Name = "txtDati13"
        Me.txtDati13.Size = New System.Drawing.Size(36, 22)
        Me.txtDati13.TabIndex = 25
        Me.txtDati13.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati17
        '
        Me.txtDati17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati17.Location = New System.Drawing.Point(332, 344)
        Me.txtDati17.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati17.Name = "txtDati17"
        Me.txtDati17.Size = New System.Drawing.Size(44, 22)
        Me.txtDati17.TabIndex = 39
        Me.txtDati17.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati14
        '
        Me.txtDati14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati14.Location = New System.Drawing.Point(294, 294)
        Me.txtDati14.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati14.Name = "txtDati14"
        Me.txtDati14.Size = New System.Drawing.Size(36, 22)
        Me.txtDati14.TabIndex = 26
        Me.txtDati14.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati16
        '
        Me.txtDati16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati16.Location = New System.Drawing.Point(292, 344)
        Me.txtDati16.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati16.Name = "txtDati16"
        Me.txtDati16.Size = New System.Drawing.Size(36, 22)
        Me.txtDati16.TabIndex = 38
        Me.txtDati16.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDati16.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati15
        '
        Me.txtDati15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati15.Location = New System.Drawing.Point(338, 294)
        Me.txtDati15.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati15.Name = "txtDati15"
        Me.txtDati15.Size = New System.Drawing.Size(36, 22)
        Me.txtDati15.TabIndex = 27
        Me.txtDati15.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(336, 65)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(368, 20)
        Me.lblWarning.TabIndex = 3
        Me.lblWarning.Text = "Warning"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label85.Location = New System.Drawing.Point(296, 65)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(33, 14)
        Me.Label85.TabIndex = 2
        Me.Label85.Text = "情報"
        '
        'LabelSelect1
        '
        Me.LabelSelect1.AutoSize = True
        Me.LabelSelect1.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelSelect1.Location = New System.Drawing.Point(4, 28)
        Me.LabelSelect1.Name = "LabelSelect1"
        Me.LabelSelect1.Size = New System.Drawing.Size(48, 12)
        Me.LabelSelect1.TabIndex = 23
        Me.LabelSelect1.Text = "指定なし"
        '
        'LabelSelect2
        '
        Me.LabelSelect2.AutoSize = True
        Me.LabelSelect2.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelSelect2.Location = New System.Drawing.Point(4, 28)
        Me.LabelSelect2.Name = "LabelSelect2"
        Me.LabelSelect2.Size = New System.Drawing.Size(48, 12)
        Me.LabelSelect2.TabIndex = 24
        Me.LabelSelect2.Text = "指定なし"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 601)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.TabStage)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label85)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "小梁の設計"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PanelLoad0.ResumeLayout(False)
        Me.PanelLoad0.PerformLayout()
        CType(Me.picLoad0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCmq.ResumeLayout(False)
        Me.PanelLoad4.ResumeLayout(False)
        Me.PanelLoad4.PerformLayout()
        CType(Me.picLoad4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLoad3.ResumeLayout(False)
        Me.PanelLoad3.PerformLayout()
        CType(Me.picLoad3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLoad2.ResumeLayout(False)
        Me.PanelLoad2.PerformLayout()
        CType(Me.picLoad2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLoad1.ResumeLayout(False)
        Me.PanelLoad1.PerformLayout()
        CType(Me.picLoad1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabStage.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.txtDatiSt1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatiSt0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.PanelPos1.ResumeLayout(False)
        Me.PanelPos1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.picMoment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelResult.ResumeLayout(False)
        Me.PanelResult.PerformLayout()
        Me.PanelPos2.ResumeLayout(False)
        Me.PanelPos2.PerformLayout()
        CType(Me.txtDati11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

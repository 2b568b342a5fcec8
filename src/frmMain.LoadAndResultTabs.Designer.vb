Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Drawing.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
        'Windows フォーム デザイナを使用して変更できます。  
        'コード エディタを使って変更しないでください。
        Me.txtDatf1.Location = New System.Drawing.Point(72, 164)
        Me.txtDatf1.Name = "txtDatf1"
        Me.txtDatf1.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf1.TabIndex = 10
        Me.txtDatf1.Text = "Datf1"
        Me.txtDatf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.radDati10)
        Me.Panel1.Controls.Add(Me.radDati11)
        Me.Panel1.Location = New System.Drawing.Point(104, 104)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(144, 56)
        Me.Panel1.TabIndex = 8
        '
        'radDati10
        '
        Me.radDati10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radDati10.Location = New System.Drawing.Point(8, 8)
        Me.radDati10.Name = "radDati10"
        Me.radDati10.Size = New System.Drawing.Size(116, 16)
        Me.radDati10.TabIndex = 0
        Me.radDati10.Text = "新規に入力"
        '
        'radDati11
        '
        Me.radDati11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radDati11.Location = New System.Drawing.Point(8, 32)
        Me.radDati11.Name = "radDati11"
        Me.radDati11.Size = New System.Drawing.Size(120, 16)
        Me.radDati11.TabIndex = 1
        Me.radDati11.Text = "前スパンの梁と同じ"
        '
        'lblSpan
        '
        Me.lblSpan.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpan.Location = New System.Drawing.Point(152, 82)
        Me.lblSpan.Name = "lblSpan"
        Me.lblSpan.Size = New System.Drawing.Size(48, 16)
        Me.lblSpan.TabIndex = 6
        Me.lblSpan.Text = "Span"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(84, 84)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(45, 12)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "スパン長"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(12, 168)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(51, 12)
        Me.Label61.TabIndex = 9
        Me.Label61.Text = "梁の自重"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(12, 112)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(87, 12)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "荷重の設定方法"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(12, 64)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(69, 12)
        Me.Label58.TabIndex = 1
        Me.Label58.Text = "この梁の状態"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(84, 64)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(61, 12)
        Me.Label57.TabIndex = 2
        Me.Label57.Text = "梁の種別 ："
        '
        'lblType
        '
        Me.lblType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblType.Location = New System.Drawing.Point(152, 64)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(48, 12)
        Me.lblType.TabIndex = 3
        Me.lblType.Text = "一般梁"
        '
        'PanelPos1
        '
        Me.PanelPos1.Controls.Add(Me.LabelSelect1)
        Me.PanelPos1.Controls.Add(Me.Panel2)
        Me.PanelPos1.Controls.Add(Me.lblAxis110)
        Me.PanelPos1.Controls.Add(Me.lblAxis19)
        Me.PanelPos1.Controls.Add(Me.lblAxis18)
        Me.PanelPos1.Controls.Add(Me.lblAxis17)
        Me.PanelPos1.Controls.Add(Me.lblAxis16)
        Me.PanelPos1.Controls.Add(Me.lblAxis15)
        Me.PanelPos1.Controls.Add(Me.lblAxis14)
        Me.PanelPos1.Controls.Add(Me.lblAxis13)
        Me.PanelPos1.Controls.Add(Me.lblAxis12)
        Me.PanelPos1.Controls.Add(Me.lblAxis11)
        Me.PanelPos1.Controls.Add(Me.lblAxis10)
        Me.PanelPos1.Controls.Add(Me.radPos19)
        Me.PanelPos1.Controls.Add(Me.radPos18)
        Me.PanelPos1.Controls.Add(Me.radPos17)
        Me.PanelPos1.Controls.Add(Me.radPos16)
        Me.PanelPos1.Controls.Add(Me.radPos15)
        Me.PanelPos1.Controls.Add(Me.radPos14)
        Me.PanelPos1.Controls.Add(Me.radPos13)
        Me.PanelPos1.Controls.Add(Me.radPos12)
        Me.PanelPos1.Controls.Add(Me.radPos11)
        Me.PanelPos1.Controls.Add(Me.radPos10)
        Me.PanelPos1.Controls.Add(Me.LabelPos1)
        Me.PanelPos1.Location = New System.Drawing.Point(8, 4)
        Me.PanelPos1.Name = "PanelPos1"
        Me.PanelPos1.Size = New System.Drawing.Size(680, 52)
        Me.PanelPos1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(680, 2)
        Me.Panel2.TabIndex = 22
        '
        'lblAxis110
        '
        Me.lblAxis110.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis110.Location = New System.Drawing.Point(500, 28)
        Me.lblAxis110.Name = "lblAxis110"
        Me.lblAxis110.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis110.TabIndex = 21
        Me.lblAxis110.Text = "Label56"
        '
        'lblAxis19
        '
        Me.lblAxis19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis19.Location = New System.Drawing.Point(456, 28)
        Me.lblAxis19.Name = "lblAxis19"
        Me.lblAxis19.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis19.TabIndex = 20
        Me.lblAxis19.Text = "Label55"
        '
        'lblAxis18
        '
        Me.lblAxis18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis18.Location = New System.Drawing.Point(412, 28)
        Me.lblAxis18.Name = "lblAxis18"
        Me.lblAxis18.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis18.TabIndex = 19
        Me.lblAxis18.Text = "Label54"
        '
        'lblAxis17
        '
        Me.lblAxis17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis17.Location = New System.Drawing.Point(368, 28)
        Me.lblAxis17.Name = "lblAxis17"
        Me.lblAxis17.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis17.TabIndex = 18
        Me.lblAxis17.Text = "Label53"
        '
        'lblAxis16
        '
        Me.lblAxis16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis16.Location = New System.Drawing.Point(324, 28)
        Me.lblAxis16.Name = "lblAxis16"
        Me.lblAxis16.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis16.TabIndex = 17
        Me.lblAxis16.Text = "Label52"
        '
        'lblAxis15
        '
        Me.lblAxis15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis15.Location = New System.Drawing.Point(280, 28)
        Me.lblAxis15.Name = "lblAxis15"
        Me.lblAxis15.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis15.TabIndex = 16
        Me.lblAxis15.Text = "Label51"
        '
        'lblAxis14
        '
        Me.lblAxis14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis14.Location = New System.Drawing.Point(236, 28)
        Me.lblAxis14.Name = "lblAxis14"
        Me.lblAxis14.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis14.TabIndex = 15
        Me.lblAxis14.Text = "Label50"
        '
        'lblAxis13
        '
        Me.lblAxis13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis13.Location = New System.Drawing.Point(192, 28)
        Me.lblAxis13.Name = "lblAxis13"
        Me.lblAxis13.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis13.TabIndex = 14
        Me.lblAxis13.Text = "Label49"
        '
        'lblAxis12
        '
        Me.lblAxis12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis12.Location = New System.Drawing.Point(148, 28)
        Me.lblAxis12.Name = "lblAxis12"
        Me.lblAxis12.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis12.TabIndex = 13
        Me.lblAxis12.Text = "Label48"
        '
        'lblAxis11
        '
        Me.lblAxis11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis11.Location = New System.Drawing.Point(104, 28)
        Me.lblAxis11.Name = "lblAxis11"
        Me.lblAxis11.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis11.TabIndex = 12
        Me.lblAxis11.Text = "Label47"
        '
        'lblAxis10
        '
        Me.lblAxis10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAxis10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAxis10.Location = New System.Drawing.Point(60, 28)
        Me.lblAxis10.Name = "lblAxis10"
        Me.lblAxis10.Size = New System.Drawing.Size(36, 16)
        Me.lblAxis10.TabIndex = 11
        Me.lblAxis10.Text = "Label46"
        '
        'radPos19
        '
        Me.radPos19.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos19.Location = New System.Drawing.Point(464, 8)
        Me.radPos19.Name = "radPos19"
        Me.radPos19.Size = New System.Drawing.Size(40, 16)
        Me.radPos19.TabIndex = 10
        Me.radPos19.Tag = "9"
        '
        'radPos18
        '
        Me.radPos18.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos18.Location = New System.Drawing.Point(420, 8)
        Me.radPos18.Name = "radPos18"
        Me.radPos18.Size = New System.Drawing.Size(40, 16)
        Me.radPos18.TabIndex = 9
        Me.radPos18.Tag = "8"
        '
        'radPos17
        '
        Me.radPos17.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos17.Location = New System.Drawing.Point(376, 8)
        Me.radPos17.Name = "radPos17"
        Me.radPos17.Size = New System.Drawing.Size(40, 16)
        Me.radPos17.TabIndex = 8
        Me.radPos17.Tag = "7"
        '
        'radPos16
        '
        Me.radPos16.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos16.Location = New System.Drawing.Point(332, 8)
        Me.radPos16.Name = "radPos16"
        Me.radPos16.Size = New System.Drawing.Size(40, 16)
        Me.radPos16.TabIndex = 7
        Me.radPos16.Tag = "6"
        '
        'radPos15
        '
        Me.radPos15.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos15.Location = New System.Drawing.Point(288, 8)
        Me.radPos15.Name = "radPos15"
        Me.radPos15.Size = New System.Drawing.Size(40, 16)
        Me.radPos15.TabIndex = 6
        Me.radPos15.Tag = "5"
        '
        'radPos14
        '
        Me.radPos14.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos14.Location = New System.Drawing.Point(244, 8)
        Me.radPos14.Name = "radPos14"
        Me.radPos14.Size = New System.Drawing.Size(40, 16)
        Me.radPos14.TabIndex = 5
        Me.radPos14.Tag = "4"
        '
        'radPos13
        '
        Me.radPos13.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos13.Location = New System.Drawing.Point(200, 8)
        Me.radPos13.Name = "radPos13"
        Me.radPos13.Size = New System.Drawing.Size(40, 16)
        Me.radPos13.TabIndex = 4
        Me.radPos13.Tag = "3"
        '
        'radPos12
        '
        Me.radPos12.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos12.Location = New System.Drawing.Point(156, 8)
        Me.radPos12.Name = "radPos12"
        Me.radPos12.Size = New System.Drawing.Size(40, 16)
        Me.radPos12.TabIndex = 3
        Me.radPos12.Tag = "2"
        '
        'radPos11
        '
        Me.radPos11.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos11.Location = New System.Drawing.Point(112, 8)
        Me.radPos11.Name = "radPos11"
        Me.radPos11.Size = New System.Drawing.Size(40, 16)
        Me.radPos11.TabIndex = 2
        Me.radPos11.Tag = "1"
        '
        'radPos10
        '
        Me.radPos10.Appearance = System.Windows.Forms.Appearance.Button
        Me.radPos10.Location = New System.Drawing.Point(68, 8)
        Me.radPos10.Name = "radPos10"
        Me.radPos10.Size = New System.Drawing.Size(40, 16)
        Me.radPos10.TabIndex = 1
        Me.radPos10.Tag = "0"
        '
        'LabelPos1
        '
        Me.LabelPos1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos1.Location = New System.Drawing.Point(4, 8)
        Me.LabelPos1.Name = "LabelPos1"
        Me.LabelPos1.Size = New System.Drawing.Size(52, 16)
        Me.LabelPos1.TabIndex = 0
        Me.LabelPos1.Text = "梁の位置"
        Me.LabelPos1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage3.Controls.Add(Me.LinkUpdatePic)
        Me.TabPage3.Controls.Add(Me.picMoment)
        Me.TabPage3.Controls.Add(Me.LabelBar2)
        Me.TabPage3.Controls.Add(Me.LinkNextPos2)
        Me.TabPage3.Controls.Add(Me.LinkBeforePos2)
        Me.TabPage3.Controls.Add(Me.LabelBar1)
        Me.TabPage3.Controls.Add(Me.Label90)
        Me.TabPage3.Controls.Add(Me.Label89)
        Me.TabPage3.Controls.Add(Me.LinkCalc1)
        Me.TabPage3.Controls.Add(Me.LinkCalc0)
        Me.TabPage3.Controls.Add(Me.DataGridRes)
        Me.TabPage3.Controls.Add(Me.txtDatc1)
        Me.TabPage3.Controls.Add(Me.Label82)
        Me.TabPage3.Controls.Add(Me.Label83)
        Me.TabPage3.Controls.Add(Me.Label87)
        Me.TabPage3.Controls.Add(Me.lblDatc1)
        Me.TabPage3.Controls.Add(Me.chkPrint)
        Me.TabPage3.Controls.Add(Me.LabelDL)
        Me.TabPage3.Controls.Add(Me.LabelDeltaL)
        Me.TabPage3.Controls.Add(Me.Label81)
        Me.TabPage3.Controls.Add(Me.Label78)
        Me.TabPage3.Controls.Add(Me.LabelDelta)
        Me.TabPage3.Controls.Add(Me.Label77)
        Me.TabPage3.Controls.Add(Me.LabelMDC)
        Me.TabPage3.Controls.Add(Me.Label86)
        Me.TabPage3.Controls.Add(Me.LabelMDL)
        Me.TabPage3.Controls.Add(Me.Label91)
        Me.TabPage3.Controls.Add(Me.Label80)
        Me.TabPage3.Controls.Add(Me.Label79)
        Me.TabPage3.Controls.Add(Me.cboBarUse2)
        Me.TabPage3.Controls.Add(Me.PanelResult)
        Me.TabPage3.Controls.Add(Me.cboBarUse1)
        Me.TabPage3.Controls.Add(Me.PanelPos2)
        Me.TabPage3.Controls.Add(Me.Label62)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.txtDati11)
        Me.TabPage3.Controls.Add(Me.Label64)
        Me.TabPage3.Controls.Add(Me.txtDati10)
        Me.TabPage3.Controls.Add(Me.Label65)
        Me.TabPage3.Controls.Add(Me.txtDati5)
        Me.TabPage3.Controls.Add(Me.Label66)
        Me.TabPage3.Controls.Add(Me.txtDati4)
        Me.TabPage3.Controls.Add(Me.Label67)
        Me.TabPage3.Controls.Add(Me.txtDati9)
        Me.TabPage3.Controls.Add(Me.Label68)
        Me.TabPage3.Controls.Add(Me.txtDati8)
        Me.TabPage3.Controls.Add(Me.Label69)
        Me.TabPage3.Controls.Add(Me.txtDati7)
        Me.TabPage3.Controls.Add(Me.Label70)
        Me.TabPage3.Controls.Add(Me.txtDati6)
        Me.TabPage3.Controls.Add(Me.Label71)
        Me.TabPage3.Controls.Add(Me.txtDati3)
        Me.TabPage3.Controls.Add(Me.Label72)
        Me.TabPage3.Controls.Add(Me.txtDati2)
        Me.TabPage3.Controls.Add(Me.Label73)
        Me.TabPage3.Controls.Add(Me.txtDati1)
        Me.TabPage3.Controls.Add(Me.txtDati12)
        Me.TabPage3.Controls.Add(Me.txtDati0)
        Me.TabPage3.Controls.Add(Me.txtDati13)
        Me.TabPage3.Controls.Add(Me.txtDati17)
        Me.TabPage3.Controls.Add(Me.txtDati14)
        Me.TabPage3.Controls.Add(Me.txtDati16)
        Me.TabPage3.Controls.Add(Me.txtDati15)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(708, 482)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "計算結果"
        '
        'LinkUpdatePic
        '
        Me.LinkUpdatePic.AutoSize = True
        Me.LinkUpdatePic.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkUpdatePic.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkUpdatePic.Location = New System.Drawing.Point(472, 288)
        Me.LinkUpdatePic.Name = "LinkUpdatePic"
        Me.LinkUpdatePic.Size = New System.Drawing.Size(29, 12)
        Me.LinkUpdatePic.TabIndex = 61
        Me.LinkUpdatePic.TabStop = True
        Me.LinkUpdatePic.Text = "更新"
        '
        'picMoment
        '
        Me.picMoment.BackColor = System.Drawing.Color.WhiteSmoke
        Me.picMoment.Location = New System.Drawing.Point(388, 308)
        Me.picMoment.Name = "picMoment"
        Me.picMoment.Size = New System.Drawing.Size(312, 156)
        Me.picMoment.TabIndex = 60
        Me.picMoment.TabStop = False
        '
        'LabelBar2
        '
        Me.LabelBar2.AutoSize = True
        Me.LabelBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBar2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBar2.Location = New System.Drawing.Point(56, 370)
        Me.LabelBar2.Name = "LabelBar2"
        Me.LabelBar2.Size = New System.Drawing.Size(11, 14)
        Me.LabelBar2.TabIndex = 31
        Me.LabelBar2.Text = "-"
        '
        'LinkNextPos2
        '
        Me.LinkNextPos2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkNextPos2.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkNextPos2.Location = New System.Drawing.Point(64, 452)
        Me.LinkNextPos2.Name = "LinkNextPos2"
        Me.LinkNextPos2.Size = New System.Drawing.Size(44, 16)
        Me.LinkNextPos2.TabIndex = 47
        Me.LinkNextPos2.TabStop = True
        Me.LinkNextPos2.Text = "次の梁"
        Me.LinkNextPos2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkBeforePos2
        '
        Me.LinkBeforePos2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBeforePos2.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBeforePos2.Location = New System.Drawing.Point(12, 452)
        Me.LinkBeforePos2.Name = "LinkBeforePos2"
        Me.LinkBeforePos2.Size = New System.Drawing.Size(40, 16)
        Me.LinkBeforePos2.TabIndex = 46
        Me.LinkBeforePos2.TabStop = True
        Me.LinkBeforePos2.Text = "前の梁"
        Me.LinkBeforePos2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelBar1
        '
        Me.LabelBar1.AutoSize = True
        Me.LabelBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBar1.Location = New System.Drawing.Point(56, 294)
        Me.LabelBar1.Name = "LabelBar1"
        Me.LabelBar1.Size = New System.Drawing.Size(11, 14)
        Me.LabelBar1.TabIndex = 7
        Me.LabelBar1.Text = "-"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label90.Location = New System.Drawing.Point(12, 372)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(41, 12)
        Me.Label90.TabIndex = 30
        Me.Label90.Text = "初期値"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label89.Location = New System.Drawing.Point(12, 296)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(41, 12)
        Me.Label89.TabIndex = 6
        Me.Label89.Text = "初期値"
        '
        'LinkCalc1
        '
        Me.LinkCalc1.AutoSize = True
        Me.LinkCalc1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkCalc1.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkCalc1.Location = New System.Drawing.Point(152, 424)
        Me.LinkCalc1.Name = "LinkCalc1"
        Me.LinkCalc1.Size = New System.Drawing.Size(53, 12)
        Me.LinkCalc1.TabIndex = 45
        Me.LinkCalc1.TabStop = True
        Me.LinkCalc1.Text = "算定計算"
        '
        'LinkCalc0
        '
        Me.LinkCalc0.AutoSize = True
        Me.LinkCalc0.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkCalc0.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkCalc0.Location = New System.Drawing.Point(88, 424)
        Me.LinkCalc0.Name = "LinkCalc0"
        Me.LinkCalc0.Size = New System.Drawing.Size(53, 12)
        Me.LinkCalc0.TabIndex = 44
        Me.LinkCalc0.TabStop = True
        Me.LinkCalc0.Text = "検定計算"
        '
        'DataGridRes
        '
        Me.DataGridRes.AllowSorting = False
        Me.DataGridRes.AlternatingBackColor = System.Drawing.Color.White
        Me.DataGridRes.BackColor = System.Drawing.Color.White
        Me.DataGridRes.BackgroundColor = System.Drawing.Color.White
        Me.DataGridRes.CaptionBackColor = System.Drawing.Color.White
        Me.DataGridRes.CaptionFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridRes.CaptionVisible = False
        Me.DataGridRes.ColumnHeadersVisible = False
        Me.DataGridRes.DataMember = ""
        Me.DataGridRes.FlatMode = True
        Me.DataGridRes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridRes.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridRes.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DataGridRes.Location = New System.Drawing.Point(388, 104)
        Me.DataGridRes.Name = "DataGridRes"
        Me.DataGridRes.RowHeadersVisible = False
        Me.DataGridRes.Size = New System.Drawing.Size(312, 172)
        Me.DataGridRes.TabIndex = 0
        '
        'txtDatc1
        '
        Me.txtDatc1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatc1.Location = New System.Drawing.Point(92, 392)
        Me.txtDatc1.Name = "txtDatc1"
        Me.txtDatc1.Size = New System.Drawing.Size(44, 22)
        Me.txtDatc1.TabIndex = 41
        Me.txtDatc1.Text = "Datc1"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.Gray
        Me.Label82.Location = New System.Drawing.Point(568, 66)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(33, 12)
        Me.Label82.TabIndex = 50
        Me.Label82.Text = "kN･m"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ForeColor = System.Drawing.Color.Gray
        Me.Label83.Location = New System.Drawing.Point(624, 64)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(23, 12)
        Me.Label83.TabIndex = 52
        Me.Label83.Text = "mm"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label87.Location = New System.Drawing.Point(12, 424)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(69, 12)
        Me.Label87.TabIndex = 43
        Me.Label87.Text = "この梁の検証"
        '
        'lblDatc1
        '
        Me.lblDatc1.AutoSize = True
        Me.lblDatc1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatc1.Location = New System.Drawing.Point(12, 396)
        Me.lblDatc1.Name = "lblDatc1"
        Me.lblDatc1.Size = New System.Drawing.Size(69, 12)
        Me.lblDatc1.TabIndex = 40
        Me.lblDatc1.Text = "この梁の符号"
        '
        'chkPrint
        '
        Me.chkPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPrint.Location = New System.Drawing.Point(156, 388)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Size = New System.Drawing.Size(200, 28)
        Me.chkPrint.TabIndex = 42
        Me.chkPrint.Text = "この梁の断面計算結果を印刷する"
        '
        'LabelDL
        '
        Me.LabelDL.AutoSize = True
        Me.LabelDL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelDL.Location = New System.Drawing.Point(648, 84)
        Me.LabelDL.Name = "LabelDL"
        Me.LabelDL.Size = New System.Drawing.Size(34, 14)
        Me.LabelDL.TabIndex = 59
        Me.LabelDL.Text = "D / L"
        '
        'LabelDeltaL
        '
        Me.LabelDeltaL.AutoSize = True
        Me.LabelDeltaL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDeltaL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelDeltaL.Location = New System.Drawing.Point(600, 84)
        Me.LabelDeltaL.Name = "LabelDeltaL"
        Me.LabelDeltaL.Size = New System.Drawing.Size(33, 14)
        Me.LabelDeltaL.TabIndex = 58
        Me.LabelDeltaL.Text = "δ / L"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(552, 64)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(16, 14)
        Me.Label81.TabIndex = 49
        Me.Label81.Text = "M"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(608, 64)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(14, 14)
        Me.Label78.TabIndex = 51
        Me.Label78.Text = "δ"
        '
        'LabelDelta
        '
        Me.LabelDelta.AutoSize = True
        Me.LabelDelta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelDelta.Location = New System.Drawing.Point(560, 84)
        Me.LabelDelta.Name = "LabelDelta"
        Me.LabelDelta.Size = New System.Drawing.Size(14, 14)
        Me.LabelDelta.TabIndex = 57
        Me.LabelDelta.Text = "δ"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(508, 84)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(40, 14)
        Me.Label77.TabIndex = 56
        Me.Label77.Text = "右端M"
        '
        'LabelMDC
        '
        Me.LabelMDC.AutoSize = True
        Me.LabelMDC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMDC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMDC.Location = New System.Drawing.Point(468, 84)
        Me.LabelMDC.Name = "LabelMDC"
        Me.LabelMDC.Size = New System.Drawing.Size(40, 14)
        Me.LabelMDC.TabIndex = 55
        Me.LabelMDC.Text = "中央M"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label86.Location = New System.Drawing.Point(396, 84)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(31, 14)
        Me.Label86.TabIndex = 53
        Me.Label86.Text = "左軸"
        '
        'LabelMDL
        '
        Me.LabelMDL.AutoSize = True
        Me.LabelMDL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMDL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMDL.Location = New System.Drawing.Point(428, 84)
        Me.LabelMDL.Name = "LabelMDL"
        Me.LabelMDL.Size = New System.Drawing.Size(40, 14)
        Me.LabelMDL.TabIndex = 54
        Me.LabelMDL.Text = "左端M"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Location = New System.Drawing.Point(396, 288)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(68, 12)
        Me.Label91.TabIndex = 48
        Me.Label91.Text = "曲げ応力図"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(392, 64)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(155, 12)
        Me.Label80.TabIndex = 48
        Me.Label80.Text = "応力計算と変位計算の結果"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(16, 64)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(94, 12)
        Me.Label79.TabIndex = 2
        Me.Label79.Text = "断面計算の結果"
        '
        'cboBarUse2
        '
        Me.cboBarUse2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarUse2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarUse2.Location = New System.Drawing.Point(12, 344)
        Me.cboBarUse2.Name = "cboBarUse2"
        Me.cboBarUse2.Size = New System.Drawing.Size(68, 22)
        Me.cboBarUse2.TabIndex = 29
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label76)
        Me.PanelResult.Controls.Add(Me.Label75)
        Me.PanelResult.Controls.Add(Me.Label74)
        Me.PanelResult.Controls.Add(Me.LabelMcr)
        Me.PanelResult.Controls.Add(Me.LabelM)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.LabelQR)
        Me.PanelResult.Controls.Add(Me.LabelMR)
        Me.PanelResult.Controls.Add(Me.LabelKentei)
        Me.PanelResult.Controls.Add(Me.LabelBD)
        Me.PanelResult.Controls.Add(Me.LabelEnd2)
        Me.PanelResult.Controls.Add(Me.LabelEnd1)
        Me.PanelResult.Controls.Add(Me.LabelEnd0)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.LabelQ)
        Me.PanelResult.Controls.Add(Me.LabelStress)
        Me.PanelResult.Location = New System.Drawing.Point(8, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(360, 156)
        Me.PanelResult.TabIndex = 3
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.Color.Gray
        Me.Label76.Location = New System.Drawing.Point(60, 68)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(19, 12)
        Me.Label76.TabIndex = 28
        Me.Label76.Text = "kN"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.Color.Gray
        Me.Label75.Location = New System.Drawing.Point(60, 48)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(33, 12)
        Me.Label75.TabIndex = 28
        Me.Label75.Text = "kN･m"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Gray
        Me.Label74.Location = New System.Drawing.Point(76, 28)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(27, 14)
        Me.Label74.TabIndex = 28
        Me.Label74.Text = "mm"
        '
        'LabelMcr
        '
        Me.LabelMcr.BackColor = System.Drawing.Color.Transparent
        Me.LabelMcr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMcr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMcr.Location = New System.Drawing.Point(8, 128)
        Me.LabelMcr.Name = "LabelMcr"
        Me.LabelMcr.Size = New System.Drawing.Size(76, 16)
        Me.LabelMcr.TabIndex = 24
        Me.LabelMcr.Text = "参考値  Mcr"
        Me.LabelMcr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelM
        '
        Me.LabelM.AutoSize = True
        Me.LabelM.BackColor = System.Drawing.Color.Transparent
        Me.LabelM.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelM.Location = New System.Drawing.Point(40, 48)
        Me.LabelM.Name = "LabelM"
        Me.LabelM.Size = New System.Drawing.Size(16, 14)
        Me.LabelM.TabIndex = 7
        Me.LabelM.Text = "M"
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(272, 128)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(80, 16)
        Me.lblResf15.TabIndex = 27
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(188, 128)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(80, 16)
        Me.lblResf14.TabIndex = 26
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(104, 128)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(80, 16)
        Me.lblResf13.TabIndex = 25
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(104, 108)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(80, 16)
        Me.lblResf10.TabIndex = 21
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(272, 108)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(80, 16)
        Me.lblResf12.TabIndex = 23
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(272, 68)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(80, 16)
        Me.lblResf6.TabIndex = 14
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(188, 88)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(80, 16)
        Me.lblResf8.TabIndex = 18
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(188, 108)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(80, 16)
        Me.lblResf11.TabIndex = 22
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(272, 88)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(80, 16)
        Me.lblResf9.TabIndex = 19
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(104, 88)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(80, 16)
        Me.lblResf7.TabIndex = 17
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(188, 68)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(80, 16)
        Me.lblResf5.TabIndex = 13
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(272, 48)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(80, 16)
        Me.lblResf3.TabIndex = 10
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelQR
        '
        Me.LabelQR.AutoSize = True
        Me.LabelQR.BackColor = System.Drawing.Color.Transparent
        Me.LabelQR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQR.Location = New System.Drawing.Point(56, 108)
        Me.LabelQR.Name = "LabelQR"
        Me.LabelQR.Size = New System.Drawing.Size(16, 14)
        Me.LabelQR.TabIndex = 20
        Me.LabelQR.Text = "Q"
        '
        'LabelMR
        '
        Me.LabelMR.AutoSize = True
        Me.LabelMR.BackColor = System.Drawing.Color.Transparent
        Me.LabelMR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMR.Location = New System.Drawing.Point(56, 88)
        Me.LabelMR.Name = "LabelMR"
        Me.LabelMR.Size = New System.Drawing.Size(16, 14)
        Me.LabelMR.TabIndex = 16
        Me.LabelMR.Text = "M"
        '
        'LabelKentei
        '
        Me.LabelKentei.AutoSize = True
        Me.LabelKentei.BackColor = System.Drawing.Color.Transparent
        Me.LabelKentei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKentei.Location = New System.Drawing.Point(8, 88)
        Me.LabelKentei.Name = "LabelKentei"
        Me.LabelKentei.Size = New System.Drawing.Size(41, 12)
        Me.LabelKentei.TabIndex = 15
        Me.LabelKentei.Text = "検定比"
        '
        'LabelBD
        '
        Me.LabelBD.AutoSize = True
        Me.LabelBD.BackColor = System.Drawing.Color.Transparent
        Me.LabelBD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBD.Location = New System.Drawing.Point(8, 28)
        Me.LabelBD.Name = "LabelBD"
        Me.LabelBD.Size = New System.Drawing.Size(68, 14)
        Me.LabelBD.TabIndex = 4
        Me.LabelBD.Text = "断面  B x D"
        '
        'LabelEnd2
        '
        Me.LabelEnd2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEnd2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEnd2.Location = New System.Drawing.Point(272, 8)
        Me.LabelEnd2.Name = "LabelEnd2"
        Me.LabelEnd2.Size = New System.Drawing.Size(80, 16)
        Me.LabelEnd2.TabIndex = 3
        Me.LabelEnd2.Text = "-"
        Me.LabelEnd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEnd1
        '
        Me.LabelEnd1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEnd1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEnd1.Location = New System.Drawing.Point(188, 8)
        Me.LabelEnd1.Name = "LabelEnd1"
        Me.LabelEnd1.Size = New System.Drawing.Size(80, 16)
        Me.LabelEnd1.TabIndex = 2
        Me.LabelEnd1.Text = "中央"
        Me.LabelEnd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEnd0
        '
        Me.LabelEnd0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEnd0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEnd0.Location = New System.Drawing.Point(104, 8)
        Me.LabelEnd0.Name = "LabelEnd0"
        Me.LabelEnd0.Size = New System.Drawing.Size(80, 16)
        Me.LabelEnd0.TabIndex = 1
        Me.LabelEnd0.Text = "-"
        Me.LabelEnd0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(104, 68)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(80, 16)
        Me.lblResf4.TabIndex = 12
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(188, 48)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(80, 16)
        Me.lblResf2.TabIndex = 9
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(104, 48)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(80, 16)
        Me.lblResf1.TabIndex = 8
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
    End Sub
#End Region

End Class

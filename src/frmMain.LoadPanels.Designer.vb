Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'lblBoth4
        '
        Me.lblBoth4.TabIndex = 23
        Me.lblBoth4.Text = "片側"
        '
        'lblName4
        '
        Me.lblName4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName4.Location = New System.Drawing.Point(48, 130)
        Me.lblName4.Name = "lblName4"
        Me.lblName4.Size = New System.Drawing.Size(128, 16)
        Me.lblName4.TabIndex = 22
        Me.lblName4.Text = "0"
        '
        'lblExp4
        '
        Me.lblExp4.AutoSize = True
        Me.lblExp4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExp4.Location = New System.Drawing.Point(8, 130)
        Me.lblExp4.Name = "lblExp4"
        Me.lblExp4.Size = New System.Drawing.Size(40, 13)
        Me.lblExp4.TabIndex = 21
        Me.lblExp4.Text = "説明 ："
        '
        'LinkEdit4
        '
        Me.LinkEdit4.AutoSize = True
        Me.LinkEdit4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEdit4.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEdit4.Location = New System.Drawing.Point(72, 4)
        Me.LinkEdit4.Name = "LinkEdit4"
        Me.LinkEdit4.Size = New System.Drawing.Size(29, 12)
        Me.LinkEdit4.TabIndex = 20
        Me.LinkEdit4.TabStop = True
        Me.LinkEdit4.Tag = "4"
        Me.LinkEdit4.Text = "編集"
        '
        'lblInp24_3
        '
        Me.lblInp24_3.AutoSize = True
        Me.lblInp24_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp24_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp24_3.Location = New System.Drawing.Point(136, 84)
        Me.lblInp24_3.Name = "lblInp24_3"
        Me.lblInp24_3.Size = New System.Drawing.Size(13, 13)
        Me.lblInp24_3.TabIndex = 19
        Me.lblInp24_3.Text = "3"
        '
        'lblInp24_4
        '
        Me.lblInp24_4.AutoSize = True
        Me.lblInp24_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp24_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp24_4.Location = New System.Drawing.Point(136, 104)
        Me.lblInp24_4.Name = "lblInp24_4"
        Me.lblInp24_4.Size = New System.Drawing.Size(13, 13)
        Me.lblInp24_4.TabIndex = 19
        Me.lblInp24_4.Text = "4"
        '
        'lblInp24_2
        '
        Me.lblInp24_2.AutoSize = True
        Me.lblInp24_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp24_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp24_2.Location = New System.Drawing.Point(136, 64)
        Me.lblInp24_2.Name = "lblInp24_2"
        Me.lblInp24_2.Size = New System.Drawing.Size(13, 13)
        Me.lblInp24_2.TabIndex = 19
        Me.lblInp24_2.Text = "2"
        '
        'lblInp24_1
        '
        Me.lblInp24_1.AutoSize = True
        Me.lblInp24_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp24_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp24_1.Location = New System.Drawing.Point(136, 44)
        Me.lblInp24_1.Name = "lblInp24_1"
        Me.lblInp24_1.Size = New System.Drawing.Size(13, 13)
        Me.lblInp24_1.TabIndex = 19
        Me.lblInp24_1.Text = "1"
        '
        'lblInp24_0
        '
        Me.lblInp24_0.AutoSize = True
        Me.lblInp24_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp24_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp24_0.Location = New System.Drawing.Point(136, 24)
        Me.lblInp24_0.Name = "lblInp24_0"
        Me.lblInp24_0.Size = New System.Drawing.Size(13, 13)
        Me.lblInp24_0.TabIndex = 19
        Me.lblInp24_0.Text = "0"
        '
        'lblInp14_4
        '
        Me.lblInp14_4.AutoSize = True
        Me.lblInp14_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp14_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp14_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp14_4.Name = "lblInp14_4"
        Me.lblInp14_4.Size = New System.Drawing.Size(21, 13)
        Me.lblInp14_4.TabIndex = 18
        Me.lblInp14_4.Text = "14"
        '
        'lblInp14_3
        '
        Me.lblInp14_3.AutoSize = True
        Me.lblInp14_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp14_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp14_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp14_3.Name = "lblInp14_3"
        Me.lblInp14_3.Size = New System.Drawing.Size(21, 13)
        Me.lblInp14_3.TabIndex = 17
        Me.lblInp14_3.Text = "13"
        '
        'lblInp14_2
        '
        Me.lblInp14_2.AutoSize = True
        Me.lblInp14_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp14_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp14_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp14_2.Name = "lblInp14_2"
        Me.lblInp14_2.Size = New System.Drawing.Size(21, 13)
        Me.lblInp14_2.TabIndex = 16
        Me.lblInp14_2.Text = "12"
        '
        'lblInp14_1
        '
        Me.lblInp14_1.AutoSize = True
        Me.lblInp14_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp14_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp14_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp14_1.Name = "lblInp14_1"
        Me.lblInp14_1.Size = New System.Drawing.Size(21, 13)
        Me.lblInp14_1.TabIndex = 15
        Me.lblInp14_1.Text = "11"
        '
        'lblInp14_0
        '
        Me.lblInp14_0.AutoSize = True
        Me.lblInp14_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp14_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp14_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp14_0.Name = "lblInp14_0"
        Me.lblInp14_0.Size = New System.Drawing.Size(21, 13)
        Me.lblInp14_0.TabIndex = 14
        Me.lblInp14_0.Text = "10"
        '
        'picLoad4
        '
        Me.picLoad4.Location = New System.Drawing.Point(4, 24)
        Me.picLoad4.Name = "picLoad4"
        Me.picLoad4.Size = New System.Drawing.Size(100, 100)
        Me.picLoad4.TabIndex = 0
        Me.picLoad4.TabStop = False
        '
        'PanelLoad3
        '
        Me.PanelLoad3.Controls.Add(Me.lblLoad3)
        Me.PanelLoad3.Controls.Add(Me.LinkDelete3)
        Me.PanelLoad3.Controls.Add(Me.lblBoth3)
        Me.PanelLoad3.Controls.Add(Me.lblName3)
        Me.PanelLoad3.Controls.Add(Me.lblExp3)
        Me.PanelLoad3.Controls.Add(Me.LinkEdit3)
        Me.PanelLoad3.Controls.Add(Me.lblInp23_3)
        Me.PanelLoad3.Controls.Add(Me.lblInp23_4)
        Me.PanelLoad3.Controls.Add(Me.lblInp23_2)
        Me.PanelLoad3.Controls.Add(Me.lblInp23_1)
        Me.PanelLoad3.Controls.Add(Me.lblInp23_0)
        Me.PanelLoad3.Controls.Add(Me.lblInp13_4)
        Me.PanelLoad3.Controls.Add(Me.lblInp13_3)
        Me.PanelLoad3.Controls.Add(Me.lblInp13_2)
        Me.PanelLoad3.Controls.Add(Me.lblInp13_1)
        Me.PanelLoad3.Controls.Add(Me.lblInp13_0)
        Me.PanelLoad3.Controls.Add(Me.picLoad3)
        Me.PanelLoad3.Location = New System.Drawing.Point(192, 164)
        Me.PanelLoad3.Name = "PanelLoad3"
        Me.PanelLoad3.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad3.TabIndex = 46
        '
        'lblLoad3
        '
        Me.lblLoad3.AutoSize = True
        Me.lblLoad3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoad3.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad3.Name = "lblLoad3"
        Me.lblLoad3.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad3.TabIndex = 27
        Me.lblLoad3.Text = "荷重形4"
        '
        'LinkDelete3
        '
        Me.LinkDelete3.AutoSize = True
        Me.LinkDelete3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete3.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete3.Location = New System.Drawing.Point(116, 4)
        Me.LinkDelete3.Name = "LinkDelete3"
        Me.LinkDelete3.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete3.TabIndex = 26
        Me.LinkDelete3.TabStop = True
        Me.LinkDelete3.Tag = "3"
        Me.LinkDelete3.Text = "削除"
        '
        'lblBoth3
        '
        Me.lblBoth3.AutoSize = True
        Me.lblBoth3.BackColor = System.Drawing.Color.White
        Me.lblBoth3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoth3.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth3.Name = "lblBoth3"
        Me.lblBoth3.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth3.TabIndex = 23
        Me.lblBoth3.Text = "片側"
        '
        'lblName3
        '
        Me.lblName3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName3.Location = New System.Drawing.Point(48, 130)
        Me.lblName3.Name = "lblName3"
        Me.lblName3.Size = New System.Drawing.Size(128, 16)
        Me.lblName3.TabIndex = 22
        Me.lblName3.Text = "0"
        '
        'lblExp3
        '
        Me.lblExp3.AutoSize = True
        Me.lblExp3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExp3.Location = New System.Drawing.Point(8, 130)
        Me.lblExp3.Name = "lblExp3"
        Me.lblExp3.Size = New System.Drawing.Size(40, 13)
        Me.lblExp3.TabIndex = 21
        Me.lblExp3.Text = "説明 ："
        '
        'LinkEdit3
        '
        Me.LinkEdit3.AutoSize = True
        Me.LinkEdit3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEdit3.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEdit3.Location = New System.Drawing.Point(72, 4)
        Me.LinkEdit3.Name = "LinkEdit3"
        Me.LinkEdit3.Size = New System.Drawing.Size(29, 12)
        Me.LinkEdit3.TabIndex = 20
        Me.LinkEdit3.TabStop = True
        Me.LinkEdit3.Tag = "3"
        Me.LinkEdit3.Text = "編集"
        '
        'lblInp23_3
        '
        Me.lblInp23_3.AutoSize = True
        Me.lblInp23_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp23_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp23_3.Location = New System.Drawing.Point(136, 84)
        Me.lblInp23_3.Name = "lblInp23_3"
        Me.lblInp23_3.Size = New System.Drawing.Size(13, 13)
        Me.lblInp23_3.TabIndex = 19
        Me.lblInp23_3.Text = "3"
        '
        'lblInp23_4
        '
        Me.lblInp23_4.AutoSize = True
        Me.lblInp23_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp23_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp23_4.Location = New System.Drawing.Point(136, 104)
        Me.lblInp23_4.Name = "lblInp23_4"
        Me.lblInp23_4.Size = New System.Drawing.Size(13, 13)
        Me.lblInp23_4.TabIndex = 19
        Me.lblInp23_4.Text = "4"
        '
        'lblInp23_2
        '
        Me.lblInp23_2.AutoSize = True
        Me.lblInp23_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp23_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp23_2.Location = New System.Drawing.Point(136, 64)
        Me.lblInp23_2.Name = "lblInp23_2"
        Me.lblInp23_2.Size = New System.Drawing.Size(13, 13)
        Me.lblInp23_2.TabIndex = 19
        Me.lblInp23_2.Text = "2"
        '
        'lblInp23_1
        '
        Me.lblInp23_1.AutoSize = True
        Me.lblInp23_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp23_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp23_1.Location = New System.Drawing.Point(136, 44)
        Me.lblInp23_1.Name = "lblInp23_1"
        Me.lblInp23_1.Size = New System.Drawing.Size(13, 13)
        Me.lblInp23_1.TabIndex = 19
        Me.lblInp23_1.Text = "1"
        '
        'lblInp23_0
        '
        Me.lblInp23_0.AutoSize = True
        Me.lblInp23_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp23_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp23_0.Location = New System.Drawing.Point(136, 24)
        Me.lblInp23_0.Name = "lblInp23_0"
        Me.lblInp23_0.Size = New System.Drawing.Size(13, 13)
        Me.lblInp23_0.TabIndex = 19
        Me.lblInp23_0.Text = "0"
        '
        'lblInp13_4
        '
        Me.lblInp13_4.AutoSize = True
        Me.lblInp13_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp13_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp13_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp13_4.Name = "lblInp13_4"
        Me.lblInp13_4.Size = New System.Drawing.Size(21, 13)
        Me.lblInp13_4.TabIndex = 18
        Me.lblInp13_4.Text = "14"
        '
        'lblInp13_3
        '
        Me.lblInp13_3.AutoSize = True
        Me.lblInp13_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp13_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp13_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp13_3.Name = "lblInp13_3"
        Me.lblInp13_3.Size = New System.Drawing.Size(21, 13)
        Me.lblInp13_3.TabIndex = 17
        Me.lblInp13_3.Text = "13"
        '
        'lblInp13_2
        '
        Me.lblInp13_2.AutoSize = True
        Me.lblInp13_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp13_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp13_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp13_2.Name = "lblInp13_2"
        Me.lblInp13_2.Size = New System.Drawing.Size(21, 13)
        Me.lblInp13_2.TabIndex = 16
        Me.lblInp13_2.Text = "12"
        '
        'lblInp13_1
        '
        Me.lblInp13_1.AutoSize = True
        Me.lblInp13_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp13_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp13_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp13_1.Name = "lblInp13_1"
        Me.lblInp13_1.Size = New System.Drawing.Size(21, 13)
        Me.lblInp13_1.TabIndex = 15
        Me.lblInp13_1.Text = "11"
        '
        'lblInp13_0
        '
        Me.lblInp13_0.AutoSize = True
        Me.lblInp13_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp13_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp13_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp13_0.Name = "lblInp13_0"
        Me.lblInp13_0.Size = New System.Drawing.Size(21, 13)
        Me.lblInp13_0.TabIndex = 14
        Me.lblInp13_0.Text = "10"
        '
        'picLoad3
        '
        Me.picLoad3.Location = New System.Drawing.Point(4, 24)
        Me.picLoad3.Name = "picLoad3"
        Me.picLoad3.Size = New System.Drawing.Size(100, 100)
        Me.picLoad3.TabIndex = 0
        Me.picLoad3.TabStop = False
        '
        'PanelLoad2
        '
        Me.PanelLoad2.Controls.Add(Me.lblLoad2)
        Me.PanelLoad2.Controls.Add(Me.LinkDelete2)
        Me.PanelLoad2.Controls.Add(Me.lblBoth2)
        Me.PanelLoad2.Controls.Add(Me.lblName2)
        Me.PanelLoad2.Controls.Add(Me.lblExp2)
        Me.PanelLoad2.Controls.Add(Me.LinkEdit2)
        Me.PanelLoad2.Controls.Add(Me.lblInp22_3)
        Me.PanelLoad2.Controls.Add(Me.lblInp22_4)
        Me.PanelLoad2.Controls.Add(Me.lblInp22_2)
        Me.PanelLoad2.Controls.Add(Me.lblInp22_1)
        Me.PanelLoad2.Controls.Add(Me.lblInp22_0)
        Me.PanelLoad2.Controls.Add(Me.lblInp12_4)
        Me.PanelLoad2.Controls.Add(Me.lblInp12_3)
        Me.PanelLoad2.Controls.Add(Me.lblInp12_2)
        Me.PanelLoad2.Controls.Add(Me.lblInp12_1)
        Me.PanelLoad2.Controls.Add(Me.lblInp12_0)
        Me.PanelLoad2.Controls.Add(Me.picLoad2)
        Me.PanelLoad2.Location = New System.Drawing.Point(4, 164)
        Me.PanelLoad2.Name = "PanelLoad2"
        Me.PanelLoad2.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad2.TabIndex = 45
        '
        'lblLoad2
        '
        Me.lblLoad2.AutoSize = True
        Me.lblLoad2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoad2.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad2.Name = "lblLoad2"
        Me.lblLoad2.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad2.TabIndex = 27
        Me.lblLoad2.Text = "荷重形3"
        '
        'LinkDelete2
        '
        Me.LinkDelete2.AutoSize = True
        Me.LinkDelete2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete2.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete2.Location = New System.Drawing.Point(116, 4)
        Me.LinkDelete2.Name = "LinkDelete2"
        Me.LinkDelete2.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete2.TabIndex = 26
        Me.LinkDelete2.TabStop = True
        Me.LinkDelete2.Tag = "2"
        Me.LinkDelete2.Text = "削除"
        '
        'lblBoth2
        '
        Me.lblBoth2.AutoSize = True
        Me.lblBoth2.BackColor = System.Drawing.Color.White
        Me.lblBoth2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoth2.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth2.Name = "lblBoth2"
        Me.lblBoth2.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth2.TabIndex = 23
        Me.lblBoth2.Text = "片側"
        '
        'lblName2
        '
        Me.lblName2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName2.Location = New System.Drawing.Point(48, 130)
        Me.lblName2.Name = "lblName2"
        Me.lblName2.Size = New System.Drawing.Size(128, 16)
        Me.lblName2.TabIndex = 22
        Me.lblName2.Text = "0"
        '
        'lblExp2
        '
        Me.lblExp2.AutoSize = True
        Me.lblExp2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExp2.Location = New System.Drawing.Point(8, 130)
        Me.lblExp2.Name = "lblExp2"
        Me.lblExp2.Size = New System.Drawing.Size(40, 13)
        Me.lblExp2.TabIndex = 21
        Me.lblExp2.Text = "説明 ："
        '
        'LinkEdit2
        '
        Me.LinkEdit2.AutoSize = True
        Me.LinkEdit2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEdit2.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEdit2.Location = New System.Drawing.Point(72, 4)
        Me.LinkEdit2.Name = "LinkEdit2"
        Me.LinkEdit2.Size = New System.Drawing.Size(29, 12)
        Me.LinkEdit2.TabIndex = 20
        Me.LinkEdit2.TabStop = True
        Me.LinkEdit2.Tag = "2"
        Me.LinkEdit2.Text = "編集"
        '
        'lblInp22_3
        '
        Me.lblInp22_3.AutoSize = True
        Me.lblInp22_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp22_3.Location = New System.Drawing.Point(136, 84)
        Me.lblInp22_3.Name = "lblInp22_3"
        Me.lblInp22_3.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_3.TabIndex = 19
        Me.lblInp22_3.Text = "3"
        '
        'lblInp22_4
        '
        Me.lblInp22_4.AutoSize = True
        Me.lblInp22_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp22_4.Location = New System.Drawing.Point(136, 104)
        Me.lblInp22_4.Name = "lblInp22_4"
        Me.lblInp22_4.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_4.TabIndex = 19
        Me.lblInp22_4.Text = "4"
        '
        'lblInp22_2
        '
        Me.lblInp22_2.AutoSize = True
        Me.lblInp22_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp22_2.Location = New System.Drawing.Point(136, 64)
        Me.lblInp22_2.Name = "lblInp22_2"
        Me.lblInp22_2.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_2.TabIndex = 19
        Me.lblInp22_2.Text = "2"
        '
        'lblInp22_1
        '
        Me.lblInp22_1.AutoSize = True
        Me.lblInp22_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp22_1.Location = New System.Drawing.Point(136, 44)
        Me.lblInp22_1.Name = "lblInp22_1"
        Me.lblInp22_1.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_1.TabIndex = 19
        Me.lblInp22_1.Text = "1"
        '
        'lblInp22_0
        '
        Me.lblInp22_0.AutoSize = True
        Me.lblInp22_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp22_0.Location = New System.Drawing.Point(136, 24)
        Me.lblInp22_0.Name = "lblInp22_0"
        Me.lblInp22_0.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_0.TabIndex = 19
        Me.lblInp22_0.Text = "0"
        '
        'lblInp12_4
        '
        Me.lblInp12_4.AutoSize = True
        Me.lblInp12_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp12_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp12_4.Name = "lblInp12_4"
        Me.lblInp12_4.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_4.TabIndex = 18
        Me.lblInp12_4.Text = "14"
        '
        'lblInp12_3
        '
        Me.lblInp12_3.AutoSize = True
        Me.lblInp12_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp12_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp12_3.Name = "lblInp12_3"
        Me.lblInp12_3.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_3.TabIndex = 17
        Me.lblInp12_3.Text = "13"
        '
        'lblInp12_2
        '
        Me.lblInp12_2.AutoSize = True
        Me.lblInp12_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp12_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp12_2.Name = "lblInp12_2"
        Me.lblInp12_2.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_2.TabIndex = 16
        Me.lblInp12_2.Text = "12"
        '
        'lblInp12_1
        '
        Me.lblInp12_1.AutoSize = True
        Me.lblInp12_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp12_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp12_1.Name = "lblInp12_1"
        Me.lblInp12_1.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_1.TabIndex = 15
        Me.lblInp12_1.Text = "11"
        '
        'lblInp12_0
        '
        Me.lblInp12_0.AutoSize = True
        Me.lblInp12_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp12_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp12_0.Name = "lblInp12_0"
        Me.lblInp12_0.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_0.TabIndex = 14
        Me.lblInp12_0.Text = "10"
        '
        'picLoad2
        '
        Me.picLoad2.Location = New System.Drawing.Point(4, 24)
        Me.picLoad2.Name = "picLoad2"
        Me.picLoad2.Size = New System.Drawing.Size(100, 100)
        Me.picLoad2.TabIndex = 0
        Me.picLoad2.TabStop = False
        '
        'PanelLoad1
        '
        Me.PanelLoad1.Controls.Add(Me.LinkDelete1)
        Me.PanelLoad1.Controls.Add(Me.lblLoad1)
        Me.PanelLoad1.Controls.Add(Me.lblBoth1)
        Me.PanelLoad1.Controls.Add(Me.lblName1)
        Me.PanelLoad1.Controls.Add(Me.lblExp1)
        Me.PanelLoad1.Controls.Add(Me.LinkEdit1)
        Me.PanelLoad1.Controls.Add(Me.lblInp21_3)
        Me.PanelLoad1.Controls.Add(Me.lblInp21_4)
        Me.PanelLoad1.Controls.Add(Me.lblInp21_2)
        Me.PanelLoad1.Controls.Add(Me.lblInp21_1)
        Me.PanelLoad1.Controls.Add(Me.lblInp21_0)
        Me.PanelLoad1.Controls.Add(Me.lblInp11_4)
        Me.PanelLoad1.Controls.Add(Me.lblInp11_3)
        Me.PanelLoad1.Controls.Add(Me.lblInp11_2)
        Me.PanelLoad1.Controls.Add(Me.lblInp11_1)
        Me.PanelLoad1.Controls.Add(Me.lblInp11_0)
        Me.PanelLoad1.Controls.Add(Me.picLoad1)
        Me.PanelLoad1.Location = New System.Drawing.Point(192, 4)
        Me.PanelLoad1.Name = "PanelLoad1"
        Me.PanelLoad1.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad1.TabIndex = 44
        '
        'LinkDelete1
        '
        Me.LinkDelete1.AutoSize = True
        Me.LinkDelete1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete1.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete1.Location = New System.Drawing.Point(116, 4)
        Me.LinkDelete1.Name = "LinkDelete1"
        Me.LinkDelete1.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete1.TabIndex = 26
        Me.LinkDelete1.TabStop = True
        Me.LinkDelete1.Tag = "1"
        Me.LinkDelete1.Text = "削除"
        '
        'lblLoad1
        '
        Me.lblLoad1.AutoSize = True
        Me.lblLoad1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoad1.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad1.Name = "lblLoad1"
        Me.lblLoad1.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad1.TabIndex = 24
        Me.lblLoad1.Text = "荷重形2"
        '
        'lblBoth1
        '
        Me.lblBoth1.AutoSize = True
        Me.lblBoth1.BackColor = System.Drawing.Color.White
        Me.lblBoth1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoth1.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth1.Name = "lblBoth1"
        Me.lblBoth1.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth1.TabIndex = 23
        Me.lblBoth1.Text = "片側"
        '
        'lblName1
        '
        Me.lblName1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName1.Location = New System.Drawing.Point(48, 130)
        Me.lblName1.Name = "lblName1"
        Me.lblName1.Size = New System.Drawing.Size(128, 16)
        Me.lblName1.TabIndex = 22
        Me.lblName1.Text = "0"
        '
        'lblExp1
        '
        Me.lblExp1.AutoSize = True
        Me.lblExp1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExp1.Location = New System.Drawing.Point(8, 130)
        Me.lblExp1.Name = "lblExp1"
        Me.lblExp1.Size = New System.Drawing.Size(40, 13)
        Me.lblExp1.TabIndex = 21
        Me.lblExp1.Text = "説明 ："
        '
        'LinkEdit1
        '
        Me.LinkEdit1.AutoSize = True
        Me.LinkEdit1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEdit1.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEdit1.Location = New System.Drawing.Point(72, 4)
        Me.LinkEdit1.Name = "LinkEdit1"
        Me.LinkEdit1.Size = New System.Drawing.Size(29, 12)
        Me.LinkEdit1.TabIndex = 20
        Me.LinkEdit1.TabStop = True
        Me.LinkEdit1.Tag = "1"
        Me.LinkEdit1.Text = "編集"
        '
        'lblInp21_3
        '
        Me.lblInp21_3.AutoSize = True
        Me.lblInp21_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp21_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp21_3.Location = New System.Drawing.Point(136, 84)
        Me.lblInp21_3.Name = "lblInp21_3"
        Me.lblInp21_3.Size = New System.Drawing.Size(13, 13)
        Me.lblInp21_3.TabIndex = 19
        Me.lblInp21_3.Text = "3"
        '
        'lblInp21_4
        '
        Me.lblInp21_4.AutoSize = True
        Me.lblInp21_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp21_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp21_4.Location = New System.Drawing.Point(136, 104)
        Me.lblInp21_4.Name = "lblInp21_4"
        Me.lblInp21_4.Size = New System.Drawing.Size(13, 13)
        Me.lblInp21_4.TabIndex = 19
        Me.lblInp21_4.Text = "4"
        '
        'lblInp21_2
        '
        Me.lblInp21_2.AutoSize = True
        Me.lblInp21_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp21_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp21_2.Location = New System.Drawing.Point(136, 64)
        Me.lblInp21_2.Name = "lblInp21_2"
        Me.lblInp21_2.Size = New System.Drawing.Size(13, 13)
        Me.lblInp21_2.TabIndex = 19
        Me.lblInp21_2.Text = "2"
        '
        'lblInp21_1
        '
        Me.lblInp21_1.AutoSize = True
        Me.lblInp21_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp21_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp21_1.Location = New System.Drawing.Point(136, 44)
        Me.lblInp21_1.Name = "lblInp21_1"
        Me.lblInp21_1.Size = New System.Drawing.Size(13, 13)
        Me.lblInp21_1.TabIndex = 19
        Me.lblInp21_1.Text = "1"
        '
        'lblInp21_0
        '
        Me.lblInp21_0.AutoSize = True
        Me.lblInp21_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp21_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp21_0.Location = New System.Drawing.Point(136, 24)
        Me.lblInp21_0.Name = "lblInp21_0"
        Me.lblInp21_0.Size = New System.Drawing.Size(13, 13)
        Me.lblInp21_0.TabIndex = 19
        Me.lblInp21_0.Text = "0"
        '
        'lblInp11_4
        '
        Me.lblInp11_4.AutoSize = True
        Me.lblInp11_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp11_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp11_4.Name = "lblInp11_4"
        Me.lblInp11_4.Size = New System.Drawing.Size(21, 13)
        Me.lblInp11_4.TabIndex = 18
        Me.lblInp11_4.Text = "14"
        '
        'lblInp11_3
        '
        Me.lblInp11_3.AutoSize = True
        Me.lblInp11_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp11_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp11_3.Name = "lblInp11_3"
        Me.lblInp11_3.Size = New System.Drawing.Size(21, 13)
        Me.lblInp11_3.TabIndex = 17
        Me.lblInp11_3.Text = "13"
        '
        'lblInp11_2
        '
        Me.lblInp11_2.AutoSize = True
        Me.lblInp11_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp11_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp11_2.Name = "lblInp11_2"
        Me.lblInp11_2.Size = New System.Drawing.Size(21, 13)
        Me.lblInp11_2.TabIndex = 16
        Me.lblInp11_2.Text = "12"
        '
        'lblInp11_1
        '
        Me.lblInp11_1.AutoSize = True
        Me.lblInp11_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp11_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp11_1.Name = "lblInp11_1"
        Me.lblInp11_1.Size = New System.Drawing.Size(21, 13)
        Me.lblInp11_1.TabIndex = 15
        Me.lblInp11_1.Text = "11"
        '
        'lblInp11_0
        '
        Me.lblInp11_0.AutoSize = True
        Me.lblInp11_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp11_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp11_0.Name = "lblInp11_0"
        Me.lblInp11_0.Size = New System.Drawing.Size(21, 13)
        Me.lblInp11_0.TabIndex = 14
        Me.lblInp11_0.Text = "10"
        '
        'picLoad1
        '
        Me.picLoad1.Location = New System.Drawing.Point(4, 24)
        Me.picLoad1.Name = "picLoad1"
        Me.picLoad1.Size = New System.Drawing.Size(100, 100)
        Me.picLoad1.TabIndex = 0
        Me.picLoad1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(292, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "荷重形の編集"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(380, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(260, 12)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "単位  A, B, C, D ： m.  P, P1, P2 ： kN.  w ： kN/m2"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(56, 60)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(224, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "表題"
        '
        'TabStage
        '
        Me.TabStage.Controls.Add(Me.TabPage1)
        Me.TabStage.Controls.Add(Me.TabPage2)
        Me.TabStage.Controls.Add(Me.TabPage3)
        Me.TabStage.Location = New System.Drawing.Point(8, 88)
        Me.TabStage.Name = "TabStage"
        Me.TabStage.SelectedIndex = 0
        Me.TabStage.Size = New System.Drawing.Size(716, 508)
        Me.TabStage.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabStage.TabIndex = 4
        Me.TabStage.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.LinkDeleteAll)
        Me.TabPage1.Controls.Add(Me.LinkUpdate)
        Me.TabPage1.Controls.Add(Me.LinkAdd)
        Me.TabPage1.Controls.Add(Me.txtFc)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.txtKaburi)
        Me.TabPage1.Controls.Add(Me.Label98)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.cboBarMat2)
        Me.TabPage1.Controls.Add(Me.txtDatf4)
        Me.TabPage1.Controls.Add(Me.Label95)
        Me.TabPage1.Controls.Add(Me.Label97)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.txtDatf3)
        Me.TabPage1.Controls.Add(Me.Label94)
        Me.TabPage1.Controls.Add(Me.cboBarMat1)
        Me.TabPage1.Controls.Add(Me.Label96)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.Label93)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.chkCon)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.txtDatf2)
        Me.TabPage1.Controls.Add(Me.chkSection)
        Me.TabPage1.Controls.Add(Me.chkAlpha)
        Me.TabPage1.Controls.Add(Me.chkMc)
        Me.TabPage1.Controls.Add(Me.chkQcr)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.txtDatiSt1)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.txtDatiSt0)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.cboBar2)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.cboBar1)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.cboCenter)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.cboLoad)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label84)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.txtAdd1)
        Me.TabPage1.Controls.Add(Me.txtTawami)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.cboM0)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.txtDatf03)
        Me.TabPage1.Controls.Add(Me.txtDatf02)
        Me.TabPage1.Controls.Add(Me.txtDatf01)
        Me.TabPage1.Controls.Add(Me.txtDatf00)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.lblDatf02)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.lblDatf01)
        Me.TabPage1.Controls.Add(Me.lblDatf03)
        Me.TabPage1.Controls.Add(Me.lblDatf00)
        Me.TabPage1.Controls.Add(Me.cboMethod)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.Label99)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.lvBeamData)
        Me.TabPage1.Controls.Add(Me.cboCanti)
        Me.TabPage1.Controls.Add(Me.txtAxis10)
        Me.TabPage1.Controls.Add(Me.txtAxis9)
        Me.TabPage1.Controls.Add(Me.txtAxis8)
        Me.TabPage1.Controls.Add(Me.txtAxis7)
        Me.TabPage1.Controls.Add(Me.txtAxis6)
        Me.TabPage1.Controls.Add(Me.txtAxis5)
        Me.TabPage1.Controls.Add(Me.txtAxis4)
        Me.TabPage1.Controls.Add(Me.txtAxis3)
        Me.TabPage1.Controls.Add(Me.txtAxis2)
        Me.TabPage1.Controls.Add(Me.txtAxis1)
        Me.TabPage1.Controls.Add(Me.txtAxis0)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label100)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.cboSpan)
        Me.TabPage1.Controls.Add(Me.lblCanti)
        Me.TabPage1.Controls.Add(Me.cboStat)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(708, 482)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本入力"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(644, 196)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(11, 12)
        Me.Label27.TabIndex = 74
        Me.Label27.Text = "4"
        '
        'LinkDeleteAll
        '
        Me.LinkDeleteAll.AutoSize = True
        Me.LinkDeleteAll.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDeleteAll.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDeleteAll.Location = New System.Drawing.Point(176, 424)
        Me.LinkDeleteAll.Name = "LinkDeleteAll"
        Me.LinkDeleteAll.Size = New System.Drawing.Size(79, 12)
        Me.LinkDeleteAll.TabIndex = 40
        Me.LinkDeleteAll.TabStop = True
        Me.LinkDeleteAll.Text = "全データの削除"
        '
        'LinkUpdate
        '
        Me.LinkUpdate.AutoSize = True
        Me.LinkUpdate.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkUpdate.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkUpdate.Location = New System.Drawing.Point(96, 424)
        Me.LinkUpdate.Name = "LinkUpdate"
        Me.LinkUpdate.Size = New System.Drawing.Size(67, 12)
        Me.LinkUpdate.TabIndex = 39
        Me.LinkUpdate.TabStop = True
        Me.LinkUpdate.Text = "データの修正"
        '
        'LinkAdd
        '
        Me.LinkAdd.AutoSize = True
        Me.LinkAdd.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAdd.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAdd.Location = New System.Drawing.Point(16, 424)
        Me.LinkAdd.Name = "LinkAdd"
        Me.LinkAdd.Size = New System.Drawing.Size(67, 12)
        Me.LinkAdd.TabIndex = 38
        Me.LinkAdd.TabStop = True
        Me.LinkAdd.Text = "データの追加"
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtFc.Location = New System.Drawing.Point(464, 396)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(48, 22)
        Me.txtFc.TabIndex = 97
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(516, 456)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(24, 12)
        Me.Label43.TabIndex = 107
        Me.Label43.Text = "mm"
        '
        'txtKaburi
        '
        Me.txtKaburi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKaburi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtKaburi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaburi.Location = New System.Drawing.Point(464, 452)
        Me.txtKaburi.Name = "txtKaburi"
        Me.txtKaburi.Size = New System.Drawing.Size(48, 22)
        Me.txtKaburi.TabIndex = 106
        Me.txtKaburi.Text = "Kaburi"
        Me.txtKaburi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Gray
        Me.Label98.Location = New System.Drawing.Point(480, 64)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(23, 12)
        Me.Label98.TabIndex = 51
        Me.Label98.Text = "mm"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(372, 456)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(79, 12)
        Me.Label42.TabIndex = 105
        Me.Label42.Text = "鉄筋のかぶり厚"
        '
        'cboBarMat2
        '
        Me.cboBarMat2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarMat2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarMat2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBarMat2.Location = New System.Drawing.Point(572, 424)
    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputLoad
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.picShape = New System.Windows.Forms.PictureBox
        Me.lblInp0 = New System.Windows.Forms.Label
        Me.txtInp0 = New System.Windows.Forms.TextBox
        Me.lblUnit0 = New System.Windows.Forms.Label
        Me.lblInp1 = New System.Windows.Forms.Label
        Me.txtInp1 = New System.Windows.Forms.TextBox
        Me.lblUnit1 = New System.Windows.Forms.Label
        Me.lblInp2 = New System.Windows.Forms.Label
        Me.txtInp2 = New System.Windows.Forms.TextBox
        Me.lblUnit2 = New System.Windows.Forms.Label
        Me.lblInp3 = New System.Windows.Forms.Label
        Me.txtInp3 = New System.Windows.Forms.TextBox
        Me.lblUnit3 = New System.Windows.Forms.Label
        Me.lblInp4 = New System.Windows.Forms.Label
        Me.txtInp4 = New System.Windows.Forms.TextBox
        Me.lblUnit4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.chkBoth = New System.Windows.Forms.CheckBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        CType(Me.picShape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.Text = "荷重形"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Location = New System.Drawing.Point(64, 8)
        Me.cboType.Size = New System.Drawing.Size(260, 20)
        Me.cboType.Name = "cboType"
        Me.cboType.TabIndex = 1
        '
        'picShape
        '
        Me.picShape.BackColor = System.Drawing.Color.White
        Me.picShape.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picShape.Location = New System.Drawing.Point(12, 40)
        Me.picShape.Size = New System.Drawing.Size(150, 110)
        Me.picShape.TabStop = False
        Me.picShape.Name = "picShape"
        Me.picShape.TabIndex = 2
        '
        'lblInp0
        '
        Me.lblInp0.AutoSize = True
        Me.lblInp0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp0.Location = New System.Drawing.Point(176, 44)
        Me.lblInp0.Size = New System.Drawing.Size(20, 14)
        Me.lblInp0.Text = "0"
        Me.lblInp0.Name = "lblInp0"
        Me.lblInp0.TabIndex = 3
        '
        'txtInp0
        '
        Me.txtInp0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInp0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtInp0.Location = New System.Drawing.Point(208, 40)
        Me.txtInp0.Size = New System.Drawing.Size(64, 22)
        Me.txtInp0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInp0.Name = "txtInp0"
        Me.txtInp0.TabIndex = 4
        '
        'lblUnit0
        '
        Me.lblUnit0.AutoSize = True
        Me.lblUnit0.ForeColor = System.Drawing.Color.Gray
        Me.lblUnit0.Location = New System.Drawing.Point(276, 44)
        Me.lblUnit0.Size = New System.Drawing.Size(30, 12)
        Me.lblUnit0.Text = "0"
        Me.lblUnit0.Name = "lblUnit0"
        Me.lblUnit0.TabIndex = 5
        '
        'lblInp1
        '
        Me.lblInp1.AutoSize = True
        Me.lblInp1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp1.Location = New System.Drawing.Point(176, 68)
        Me.lblInp1.Size = New System.Drawing.Size(20, 14)
        Me.lblInp1.Text = "1"
        Me.lblInp1.Name = "lblInp1"
        Me.lblInp1.TabIndex = 6
        '
        'txtInp1
        '
        Me.txtInp1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInp1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtInp1.Location = New System.Drawing.Point(208, 64)
        Me.txtInp1.Size = New System.Drawing.Size(64, 22)
        Me.txtInp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInp1.Name = "txtInp1"
        Me.txtInp1.TabIndex = 7
        '
        'lblUnit1
        '
        Me.lblUnit1.AutoSize = True
        Me.lblUnit1.ForeColor = System.Drawing.Color.Gray
        Me.lblUnit1.Location = New System.Drawing.Point(276, 68)
        Me.lblUnit1.Size = New System.Drawing.Size(30, 12)
        Me.lblUnit1.Text = "1"
        Me.lblUnit1.Name = "lblUnit1"
        Me.lblUnit1.TabIndex = 8
        '
        'lblInp2
        '
        Me.lblInp2.AutoSize = True
        Me.lblInp2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp2.Location = New System.Drawing.Point(176, 92)
        Me.lblInp2.Size = New System.Drawing.Size(20, 14)
        Me.lblInp2.Text = "2"
        Me.lblInp2.Name = "lblInp2"
        Me.lblInp2.TabIndex = 9
        '
        'txtInp2
        '
        Me.txtInp2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInp2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtInp2.Location = New System.Drawing.Point(208, 88)
        Me.txtInp2.Size = New System.Drawing.Size(64, 22)
        Me.txtInp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInp2.Name = "txtInp2"
        Me.txtInp2.TabIndex = 10
        '
        'lblUnit2
        '
        Me.lblUnit2.AutoSize = True
        Me.lblUnit2.ForeColor = System.Drawing.Color.Gray
        Me.lblUnit2.Location = New System.Drawing.Point(276, 92)
        Me.lblUnit2.Size = New System.Drawing.Size(30, 12)
        Me.lblUnit2.Text = "2"
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.TabIndex = 11
        '
        'lblInp3
        '
        Me.lblInp3.AutoSize = True
        Me.lblInp3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp3.Location = New System.Drawing.Point(176, 116)
        Me.lblInp3.Size = New System.Drawing.Size(20, 14)
        Me.lblInp3.Text = "3"
        Me.lblInp3.Name = "lblInp3"
        Me.lblInp3.TabIndex = 12
        '
        'txtInp3
        '
        Me.txtInp3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInp3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtInp3.Location = New System.Drawing.Point(208, 112)
        Me.txtInp3.Size = New System.Drawing.Size(64, 22)
        Me.txtInp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInp3.Name = "txtInp3"
        Me.txtInp3.TabIndex = 13
        '
        'lblUnit3
        '
        Me.lblUnit3.AutoSize = True
        Me.lblUnit3.ForeColor = System.Drawing.Color.Gray
        Me.lblUnit3.Location = New System.Drawing.Point(276, 116)
        Me.lblUnit3.Size = New System.Drawing.Size(30, 12)
        Me.lblUnit3.Text = "3"
        Me.lblUnit3.Name = "lblUnit3"
        Me.lblUnit3.TabIndex = 14
        '
        'lblInp4
        '
        Me.lblInp4.AutoSize = True
        Me.lblInp4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp4.Location = New System.Drawing.Point(176, 140)
        Me.lblInp4.Size = New System.Drawing.Size(20, 14)
        Me.lblInp4.Text = "4"
        Me.lblInp4.Name = "lblInp4"
        Me.lblInp4.TabIndex = 15
        '
        'txtInp4
        '
        Me.txtInp4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInp4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtInp4.Location = New System.Drawing.Point(208, 136)
        Me.txtInp4.Size = New System.Drawing.Size(64, 22)
        Me.txtInp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInp4.Name = "txtInp4"
        Me.txtInp4.TabIndex = 16
        '
        'lblUnit4
        '
        Me.lblUnit4.AutoSize = True
        Me.lblUnit4.ForeColor = System.Drawing.Color.Gray
        Me.lblUnit4.Location = New System.Drawing.Point(276, 140)
        Me.lblUnit4.Size = New System.Drawing.Size(30, 12)
        Me.lblUnit4.Text = "4"
        Me.lblUnit4.Name = "lblUnit4"
        Me.lblUnit4.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 166)
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.Text = "説明"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 18
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(64, 162)
        Me.txtName.MaxLength = 20
        Me.txtName.Size = New System.Drawing.Size(160, 19)
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 19
        '
        'chkBoth
        '
        Me.chkBoth.AutoSize = True
        Me.chkBoth.Location = New System.Drawing.Point(240, 164)
        Me.chkBoth.Size = New System.Drawing.Size(48, 16)
        Me.chkBoth.Text = "両側"
        Me.chkBoth.UseVisualStyleBackColor = True
        Me.chkBoth.Name = "chkBoth"
        Me.chkBoth.TabIndex = 20
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(172, 192)
        Me.btnOk.Size = New System.Drawing.Size(72, 24)
        Me.btnOk.Text = "完了"
        Me.btnOk.UseVisualStyleBackColor = True
        Me.btnOk.Name = "btnOk"
        Me.btnOk.TabIndex = 21
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(252, 192)
        Me.btnCancel.Size = New System.Drawing.Size(72, 24)
        Me.btnCancel.Text = "中止"
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 22
        '
        'frmInputLoad
        '
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 228)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.chkBoth)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblUnit4)
        Me.Controls.Add(Me.txtInp4)
        Me.Controls.Add(Me.lblInp4)
        Me.Controls.Add(Me.lblUnit3)
        Me.Controls.Add(Me.txtInp3)
        Me.Controls.Add(Me.lblInp3)
        Me.Controls.Add(Me.lblUnit2)
        Me.Controls.Add(Me.txtInp2)
        Me.Controls.Add(Me.lblInp2)
        Me.Controls.Add(Me.lblUnit1)
        Me.Controls.Add(Me.txtInp1)
        Me.Controls.Add(Me.lblInp1)
        Me.Controls.Add(Me.lblUnit0)
        Me.Controls.Add(Me.txtInp0)
        Me.Controls.Add(Me.lblInp0)
        Me.Controls.Add(Me.picShape)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInputLoad"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "荷重の入力"
        CType(Me.picShape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents picShape As System.Windows.Forms.PictureBox
    Friend WithEvents lblInp0 As System.Windows.Forms.Label
    Friend WithEvents txtInp0 As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit0 As System.Windows.Forms.Label
    Friend WithEvents lblInp1 As System.Windows.Forms.Label
    Friend WithEvents txtInp1 As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit1 As System.Windows.Forms.Label
    Friend WithEvents lblInp2 As System.Windows.Forms.Label
    Friend WithEvents txtInp2 As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit2 As System.Windows.Forms.Label
    Friend WithEvents lblInp3 As System.Windows.Forms.Label
    Friend WithEvents txtInp3 As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit3 As System.Windows.Forms.Label
    Friend WithEvents lblInp4 As System.Windows.Forms.Label
    Friend WithEvents txtInp4 As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents chkBoth As System.Windows.Forms.CheckBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class

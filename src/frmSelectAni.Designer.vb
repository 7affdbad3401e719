<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectAni
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.rb5 = New System.Windows.Forms.RadioButton()
        Me.rb6 = New System.Windows.Forms.RadioButton()
        Me.rb7 = New System.Windows.Forms.RadioButton()
        Me.rb8 = New System.Windows.Forms.RadioButton()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.rbCustom = New System.Windows.Forms.RadioButton()
        Me.picCustom = New System.Windows.Forms.PictureBox()
        Me.pic4 = New System.Windows.Forms.PictureBox()
        Me.pic8 = New System.Windows.Forms.PictureBox()
        Me.pic7 = New System.Windows.Forms.PictureBox()
        Me.pic6 = New System.Windows.Forms.PictureBox()
        Me.pic5 = New System.Windows.Forms.PictureBox()
        Me.pic3 = New System.Windows.Forms.PictureBox()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.btnImageOpen = New System.Windows.Forms.Button()
        CType(Me.picCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(29, 158)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(55, 17)
        Me.rb1.TabIndex = 14
        Me.rb1.TabStop = True
        Me.rb1.Text = "Select"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(159, 158)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(55, 17)
        Me.rb2.TabIndex = 15
        Me.rb2.TabStop = True
        Me.rb2.Text = "Select"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(274, 158)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(55, 17)
        Me.rb3.TabIndex = 16
        Me.rb3.TabStop = True
        Me.rb3.Text = "Select"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(393, 158)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(55, 17)
        Me.rb4.TabIndex = 17
        Me.rb4.TabStop = True
        Me.rb4.Text = "Select"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'rb5
        '
        Me.rb5.AutoSize = True
        Me.rb5.Location = New System.Drawing.Point(507, 158)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(55, 17)
        Me.rb5.TabIndex = 18
        Me.rb5.TabStop = True
        Me.rb5.Text = "Select"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb6
        '
        Me.rb6.AutoSize = True
        Me.rb6.Location = New System.Drawing.Point(35, 336)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(55, 17)
        Me.rb6.TabIndex = 19
        Me.rb6.TabStop = True
        Me.rb6.Text = "Select"
        Me.rb6.UseVisualStyleBackColor = True
        '
        'rb7
        '
        Me.rb7.AutoSize = True
        Me.rb7.Location = New System.Drawing.Point(150, 336)
        Me.rb7.Name = "rb7"
        Me.rb7.Size = New System.Drawing.Size(55, 17)
        Me.rb7.TabIndex = 20
        Me.rb7.TabStop = True
        Me.rb7.Text = "Select"
        Me.rb7.UseVisualStyleBackColor = True
        '
        'rb8
        '
        Me.rb8.AutoSize = True
        Me.rb8.Location = New System.Drawing.Point(269, 336)
        Me.rb8.Name = "rb8"
        Me.rb8.Size = New System.Drawing.Size(55, 17)
        Me.rb8.TabIndex = 21
        Me.rb8.TabStop = True
        Me.rb8.Text = "Select"
        Me.rb8.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(13, 359)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(572, 24)
        Me.btnClose.TabIndex = 22
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'rbCustom
        '
        Me.rbCustom.AutoSize = True
        Me.rbCustom.Location = New System.Drawing.Point(393, 336)
        Me.rbCustom.Name = "rbCustom"
        Me.rbCustom.Size = New System.Drawing.Size(55, 17)
        Me.rbCustom.TabIndex = 24
        Me.rbCustom.TabStop = True
        Me.rbCustom.Text = "Select"
        Me.rbCustom.UseVisualStyleBackColor = True
        '
        'picCustom
        '
        Me.picCustom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCustom.Enabled = False
        Me.picCustom.Location = New System.Drawing.Point(375, 190)
        Me.picCustom.Name = "picCustom"
        Me.picCustom.Size = New System.Drawing.Size(95, 140)
        Me.picCustom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustom.TabIndex = 23
        Me.picCustom.TabStop = False
        '
        'pic4
        '
        Me.pic4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic4.Enabled = False
        Me.pic4.Image = My.Resources.Resources.hallowpc
        Me.pic4.Location = New System.Drawing.Point(375, 12)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(95, 140)
        Me.pic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic4.TabIndex = 13
        Me.pic4.TabStop = False
        '
        'pic8
        '
        Me.pic8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic8.Enabled = False
        Me.pic8.Image = My.Resources.Resources.WeirdAni
        Me.pic8.Location = New System.Drawing.Point(251, 190)
        Me.pic8.Name = "pic8"
        Me.pic8.Size = New System.Drawing.Size(95, 140)
        Me.pic8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic8.TabIndex = 12
        Me.pic8.TabStop = False
        '
        'pic7
        '
        Me.pic7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic7.Enabled = False
        Me.pic7.Image = My.Resources.Resources.BlueAni
        Me.pic7.Location = New System.Drawing.Point(132, 190)
        Me.pic7.Name = "pic7"
        Me.pic7.Size = New System.Drawing.Size(95, 140)
        Me.pic7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic7.TabIndex = 11
        Me.pic7.TabStop = False
        '
        'pic6
        '
        Me.pic6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic6.Enabled = False
        Me.pic6.Image = My.Resources.Resources.GoldAni
        Me.pic6.Location = New System.Drawing.Point(12, 190)
        Me.pic6.Name = "pic6"
        Me.pic6.Size = New System.Drawing.Size(95, 140)
        Me.pic6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic6.TabIndex = 10
        Me.pic6.TabStop = False
        '
        'pic5
        '
        Me.pic5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic5.Enabled = False
        Me.pic5.Image = My.Resources.Resources.SquareAni
        Me.pic5.Location = New System.Drawing.Point(490, 12)
        Me.pic5.Name = "pic5"
        Me.pic5.Size = New System.Drawing.Size(95, 140)
        Me.pic5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic5.TabIndex = 9
        Me.pic5.TabStop = False
        '
        'pic3
        '
        Me.pic3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic3.Enabled = False
        Me.pic3.Image = My.Resources.Resources.Garfield
        Me.pic3.Location = New System.Drawing.Point(256, 12)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(95, 140)
        Me.pic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic3.TabIndex = 8
        Me.pic3.TabStop = False
        '
        'pic2
        '
        Me.pic2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic2.Enabled = False
        Me.pic2.Image = My.Resources.Resources.computergirl
        Me.pic2.Location = New System.Drawing.Point(138, 12)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(95, 140)
        Me.pic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic2.TabIndex = 7
        Me.pic2.TabStop = False
        '
        'pic1
        '
        Me.pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic1.Enabled = False
        Me.pic1.Image = My.Resources.Resources.busy
        Me.pic1.Location = New System.Drawing.Point(12, 12)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(95, 140)
        Me.pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic1.TabIndex = 6
        Me.pic1.TabStop = False
        '
        'btnImageOpen
        '
        Me.btnImageOpen.Location = New System.Drawing.Point(476, 307)
        Me.btnImageOpen.Name = "btnImageOpen"
        Me.btnImageOpen.Size = New System.Drawing.Size(109, 23)
        Me.btnImageOpen.TabIndex = 25
        Me.btnImageOpen.Text = "Open Image"
        Me.btnImageOpen.UseVisualStyleBackColor = True
        '
        'frmSelectAni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(596, 393)
        Me.Controls.Add(Me.btnImageOpen)
        Me.Controls.Add(Me.rbCustom)
        Me.Controls.Add(Me.picCustom)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.rb8)
        Me.Controls.Add(Me.rb7)
        Me.Controls.Add(Me.rb6)
        Me.Controls.Add(Me.rb5)
        Me.Controls.Add(Me.rb4)
        Me.Controls.Add(Me.rb3)
        Me.Controls.Add(Me.rb2)
        Me.Controls.Add(Me.rb1)
        Me.Controls.Add(Me.pic4)
        Me.Controls.Add(Me.pic8)
        Me.Controls.Add(Me.pic7)
        Me.Controls.Add(Me.pic6)
        Me.Controls.Add(Me.pic5)
        Me.Controls.Add(Me.pic3)
        Me.Controls.Add(Me.pic2)
        Me.Controls.Add(Me.pic1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSelectAni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Animation"
        CType(Me.picCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic7 As System.Windows.Forms.PictureBox
    Friend WithEvents pic8 As System.Windows.Forms.PictureBox
    Friend WithEvents pic4 As System.Windows.Forms.PictureBox
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb7 As System.Windows.Forms.RadioButton
    Friend WithEvents rb8 As System.Windows.Forms.RadioButton
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents rbCustom As System.Windows.Forms.RadioButton
    Friend WithEvents picCustom As System.Windows.Forms.PictureBox
    Friend WithEvents btnImageOpen As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.picProgress = New System.Windows.Forms.PictureBox()
        Me.btnSelectAni = New System.Windows.Forms.Button()
        Me.btnTest = New System.Windows.Forms.Button()
        CType(Me.picProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picProgress
        '
        Me.picProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picProgress.Enabled = False
        Me.picProgress.Image = My.Resources.Resources.busy
        Me.picProgress.Location = New System.Drawing.Point(12, 12)
        Me.picProgress.Name = "picProgress"
        Me.picProgress.Size = New System.Drawing.Size(95, 140)
        Me.picProgress.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picProgress.TabIndex = 0
        Me.picProgress.TabStop = False
        '
        'btnSelectAni
        '
        Me.btnSelectAni.Location = New System.Drawing.Point(113, 12)
        Me.btnSelectAni.Name = "btnSelectAni"
        Me.btnSelectAni.Size = New System.Drawing.Size(130, 23)
        Me.btnSelectAni.TabIndex = 1
        Me.btnSelectAni.Text = "Select Animation"
        Me.btnSelectAni.UseVisualStyleBackColor = True
        '
        'btnTest
        '
        Me.btnTest.Location = New System.Drawing.Point(113, 41)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(130, 23)
        Me.btnTest.TabIndex = 2
        Me.btnTest.Text = "Test Clicks"
        Me.btnTest.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(255, 164)
        Me.Controls.Add(Me.btnTest)
        Me.Controls.Add(Me.btnSelectAni)
        Me.Controls.Add(Me.picProgress)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "ClickoMatic"
        Me.TopMost = True
        CType(Me.picProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picProgress As System.Windows.Forms.PictureBox
    Friend WithEvents btnSelectAni As System.Windows.Forms.Button
    Friend WithEvents btnTest As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen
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
        Me.components = New System.ComponentModel.Container
        Me.pctFrame = New System.Windows.Forms.PictureBox
        Me.pctBraravo = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.chkShowSplash = New System.Windows.Forms.CheckBox
        Me.tmrClose = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pctFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBraravo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pctFrame
        '
        Me.pctFrame.Image = My.Resources.ICONFrame
        Me.pctFrame.Location = New System.Drawing.Point(16, 16)
        Me.pctFrame.Name = "pctFrame"
        Me.pctFrame.Size = New System.Drawing.Size(128, 128)
        Me.pctFrame.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctFrame.TabIndex = 0
        Me.pctFrame.TabStop = False
        '
        'pctBraravo
        '
        Me.pctBraravo.Image = My.Resources.ICONBraravo
        Me.pctBraravo.Location = New System.Drawing.Point(160, 96)
        Me.pctBraravo.Name = "pctBraravo"
        Me.pctBraravo.Size = New System.Drawing.Size(96, 48)
        Me.pctBraravo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctBraravo.TabIndex = 1
        Me.pctBraravo.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(160, 32)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(170, 29)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "Slot Machine"
        '
        'chkShowSplash
        '
        Me.chkShowSplash.AutoSize = True
        Me.chkShowSplash.Location = New System.Drawing.Point(16, 160)
        Me.chkShowSplash.Name = "chkShowSplash"
        Me.chkShowSplash.Size = New System.Drawing.Size(105, 17)
        Me.chkShowSplash.TabIndex = 3
        Me.chkShowSplash.Text = "Show at startup"
        Me.chkShowSplash.UseVisualStyleBackColor = True
        '
        'tmrClose
        '
        Me.tmrClose.Interval = 3000
        '
        'SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(360, 192)
        Me.Controls.Add(Me.chkShowSplash)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pctBraravo)
        Me.Controls.Add(Me.pctFrame)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "SplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Slot Machine"
        Me.TopMost = True
        CType(Me.pctFrame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBraravo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pctFrame As System.Windows.Forms.PictureBox
    Friend WithEvents pctBraravo As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents chkShowSplash As System.Windows.Forms.CheckBox
    Friend WithEvents tmrClose As System.Windows.Forms.Timer

End Class

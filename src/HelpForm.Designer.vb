<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HelpForm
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
        Me.pctHelpFrame = New System.Windows.Forms.PictureBox
        Me.lblHelp = New System.Windows.Forms.Label
        CType(Me.pctHelpFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pctHelpFrame
        '
        Me.pctHelpFrame.Image = My.Resources.HelpFrame
        Me.pctHelpFrame.Location = New System.Drawing.Point(0, 0)
        Me.pctHelpFrame.Name = "pctHelpFrame"
        Me.pctHelpFrame.Size = New System.Drawing.Size(480, 80)
        Me.pctHelpFrame.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctHelpFrame.TabIndex = 0
        Me.pctHelpFrame.TabStop = False
        '
        'lblHelp
        '
        Me.lblHelp.Location = New System.Drawing.Point(12, 92)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(456, 330)
        Me.lblHelp.TabIndex = 1
        '
        'HelpForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 432)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.pctHelpFrame)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "HelpForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Slot Machine Help"
        CType(Me.pctHelpFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pctHelpFrame As System.Windows.Forms.PictureBox
    Friend WithEvents lblHelp As System.Windows.Forms.Label

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReceiveProgress
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblReceive = New System.Windows.Forms.Label()
        Me.ProgressBarReceive = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'lblReceive
        '
        Me.lblReceive.Location = New System.Drawing.Point(12, 9)
        Me.lblReceive.Name = "lblReceive"
        Me.lblReceive.Size = New System.Drawing.Size(300, 20)
        Me.lblReceive.TabIndex = 0
        Me.lblReceive.Text = "Receiving mail ..."
        '
        'ProgressBarReceive
        '
        Me.ProgressBarReceive.Location = New System.Drawing.Point(12, 36)
        Me.ProgressBarReceive.Name = "ProgressBarReceive"
        Me.ProgressBarReceive.Size = New System.Drawing.Size(300, 20)
        Me.ProgressBarReceive.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBarReceive.TabIndex = 1
        '
        'ReceiveProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 68)
        Me.Controls.Add(Me.ProgressBarReceive)
        Me.Controls.Add(Me.lblReceive)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReceiveProgress"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send/Recv"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblReceive As System.Windows.Forms.Label
    Friend WithEvents ProgressBarReceive As System.Windows.Forms.ProgressBar
End Class

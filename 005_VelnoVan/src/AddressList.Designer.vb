<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddressList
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
        Me.lstEmailAddress = New System.Windows.Forms.ListBox()
        Me.lstName = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'lstEmailAddress
        '
        Me.lstEmailAddress.FormattingEnabled = True
        Me.lstEmailAddress.Location = New System.Drawing.Point(146, 12)
        Me.lstEmailAddress.Name = "lstEmailAddress"
        Me.lstEmailAddress.Size = New System.Drawing.Size(239, 212)
        Me.lstEmailAddress.TabIndex = 1
        '
        'lstName
        '
        Me.lstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstName.FormattingEnabled = True
        Me.lstName.Location = New System.Drawing.Point(6, 12)
        Me.lstName.Name = "lstName"
        Me.lstName.Size = New System.Drawing.Size(134, 212)
        Me.lstName.Sorted = True
        Me.lstName.TabIndex = 0
        '
        'AddressList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 233)
        Me.Controls.Add(Me.lstEmailAddress)
        Me.Controls.Add(Me.lstName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddressList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AddressList"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstEmailAddress As System.Windows.Forms.ListBox
    Friend WithEvents lstName As System.Windows.Forms.ListBox
End Class

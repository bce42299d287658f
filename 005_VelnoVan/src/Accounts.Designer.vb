<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Accounts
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
        Me.BTN_EDIT = New System.Windows.Forms.Button
        Me.BTN_OK = New System.Windows.Forms.Button
        Me.BTN_CANCEL = New System.Windows.Forms.Button
        Me.BTN_ADD = New System.Windows.Forms.Button
        Me.AccountName = New System.Windows.Forms.ColumnHeader
        Me.lvwAccountName = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'BTN_EDIT
        '
        Me.BTN_EDIT.Location = New System.Drawing.Point(222, 55)
        Me.BTN_EDIT.Name = "BTN_EDIT"
        Me.BTN_EDIT.Size = New System.Drawing.Size(72, 24)
        Me.BTN_EDIT.TabIndex = 10
        Me.BTN_EDIT.Text = "Edit"
        '
        'BTN_OK
        '
        Me.BTN_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BTN_OK.Location = New System.Drawing.Point(222, 85)
        Me.BTN_OK.Name = "BTN_OK"
        Me.BTN_OK.Size = New System.Drawing.Size(72, 24)
        Me.BTN_OK.TabIndex = 12
        Me.BTN_OK.Text = "Select"
        '
        'BTN_CANCEL
        '
        Me.BTN_CANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_CANCEL.Location = New System.Drawing.Point(222, 115)
        Me.BTN_CANCEL.Name = "BTN_CANCEL"
        Me.BTN_CANCEL.Size = New System.Drawing.Size(72, 24)
        Me.BTN_CANCEL.TabIndex = 11
        Me.BTN_CANCEL.Text = "Cancel"
        '
        'BTN_ADD
        '
        Me.BTN_ADD.Location = New System.Drawing.Point(222, 25)
        Me.BTN_ADD.Name = "BTN_ADD"
        Me.BTN_ADD.Size = New System.Drawing.Size(72, 24)
        Me.BTN_ADD.TabIndex = 13
        Me.BTN_ADD.Text = "Add"
        '
        'AccountName
        '
        Me.AccountName.Text = "AccountName"
        Me.AccountName.Width = 203
        '
        'lvwAccountName
        '
        Me.lvwAccountName.AllowColumnReorder = True
        Me.lvwAccountName.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lvwAccountName.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.AccountName})
        Me.lvwAccountName.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwAccountName.ForeColor = System.Drawing.Color.Red
        Me.lvwAccountName.FullRowSelect = True
        Me.lvwAccountName.GridLines = True
        Me.lvwAccountName.Location = New System.Drawing.Point(8, 25)
        Me.lvwAccountName.MultiSelect = False
        Me.lvwAccountName.Name = "lvwAccountName"
        Me.lvwAccountName.Size = New System.Drawing.Size(208, 240)
        Me.lvwAccountName.TabIndex = 9
        Me.lvwAccountName.UseCompatibleStateImageBehavior = False
        Me.lvwAccountName.View = System.Windows.Forms.View.Details
        '
        'Accounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 277)
        Me.Controls.Add(Me.BTN_EDIT)
        Me.Controls.Add(Me.BTN_OK)
        Me.Controls.Add(Me.BTN_CANCEL)
        Me.Controls.Add(Me.BTN_ADD)
        Me.Controls.Add(Me.lvwAccountName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Accounts"
        Me.Text = "Accounts"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents BTN_EDIT As System.Windows.Forms.Button
    Private WithEvents BTN_OK As System.Windows.Forms.Button
    Private WithEvents BTN_CANCEL As System.Windows.Forms.Button
    Private WithEvents BTN_ADD As System.Windows.Forms.Button
    Private WithEvents AccountName As System.Windows.Forms.ColumnHeader
    Private WithEvents lvwAccountName As System.Windows.Forms.ListView
End Class

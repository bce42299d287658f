<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddressBookControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Address Book")
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BTN_NewContact = New System.Windows.Forms.Button()
        Me.TreeViewDisplay = New System.Windows.Forms.TreeView()
        Me.BTN_Refresh = New System.Windows.Forms.Button()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.BTN_Refresh)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BTN_NewContact)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TreeViewDisplay)
        Me.SplitContainer1.Size = New System.Drawing.Size(364, 416)
        Me.SplitContainer1.SplitterDistance = 35
        Me.SplitContainer1.TabIndex = 0
        '
        'BTN_NewContact
        '
        Me.BTN_NewContact.Location = New System.Drawing.Point(13, 7)
        Me.BTN_NewContact.Name = "BTN_NewContact"
        Me.BTN_NewContact.Size = New System.Drawing.Size(79, 25)
        Me.BTN_NewContact.TabIndex = 0
        Me.BTN_NewContact.Text = "New Contact"
        Me.BTN_NewContact.UseVisualStyleBackColor = True
        '
        'TreeViewDisplay
        '
        Me.TreeViewDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewDisplay.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewDisplay.Name = "TreeViewDisplay"
        TreeNode1.ImageKey = "outlook.gif"
        TreeNode1.Name = "ndOutLook"
        TreeNode1.Text = "Address Book"
        Me.TreeViewDisplay.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.TreeViewDisplay.Size = New System.Drawing.Size(364, 377)
        Me.TreeViewDisplay.TabIndex = 28
        '
        'BTN_Refresh
        '
        Me.BTN_Refresh.Location = New System.Drawing.Point(98, 7)
        Me.BTN_Refresh.Name = "BTN_Refresh"
        Me.BTN_Refresh.Size = New System.Drawing.Size(80, 25)
        Me.BTN_Refresh.TabIndex = 2
        Me.BTN_Refresh.Text = "Refresh List"
        Me.BTN_Refresh.UseVisualStyleBackColor = True
        '
        'AddressBookControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "AddressBookControl"
        Me.Size = New System.Drawing.Size(364, 416)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BTN_NewContact As System.Windows.Forms.Button
    Friend WithEvents TreeViewDisplay As System.Windows.Forms.TreeView
    Friend WithEvents BTN_Refresh As System.Windows.Forms.Button

End Class

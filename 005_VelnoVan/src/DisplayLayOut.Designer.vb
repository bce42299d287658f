<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisplayLayOut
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblTo = New System.Windows.Forms.Label
        Me.lblReceiveDate = New System.Windows.Forms.Label
        Me.lblSubject = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblFrom = New System.Windows.Forms.Label
        Me.lblFrom1 = New System.Windows.Forms.Label
        Me.HtmlEditor1 = New Comzept.Genesis.NetRix.HtmlEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.menuItemCut = New System.Windows.Forms.MenuItem
        Me.menuItemCopy = New System.Windows.Forms.MenuItem
        Me.menuItemPaste = New System.Windows.Forms.MenuItem
        Me.menuItemDelete = New System.Windows.Forms.MenuItem
        Me.menuItem8 = New System.Windows.Forms.MenuItem
        Me.menuItemRefresh = New System.Windows.Forms.MenuItem
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(-2, 1)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.HtmlEditor1)
        Me.SplitContainer1.Size = New System.Drawing.Size(649, 450)
        Me.SplitContainer1.SplitterDistance = 68
        Me.SplitContainer1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTo)
        Me.GroupBox1.Controls.Add(Me.lblReceiveDate)
        Me.GroupBox1.Controls.Add(Me.lblSubject)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lblFrom)
        Me.GroupBox1.Controls.Add(Me.lblFrom1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(649, 68)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Location = New System.Drawing.Point(209, 16)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(39, 13)
        Me.lblTo.TabIndex = 11
        Me.lblTo.Text = "Label6"
        '
        'lblReceiveDate
        '
        Me.lblReceiveDate.AutoSize = True
        Me.lblReceiveDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblReceiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceiveDate.Location = New System.Drawing.Point(142, 15)
        Me.lblReceiveDate.Name = "lblReceiveDate"
        Me.lblReceiveDate.Size = New System.Drawing.Size(61, 13)
        Me.lblReceiveDate.TabIndex = 10
        Me.lblReceiveDate.Text = "Received"
        '
        'lblSubject
        '
        Me.lblSubject.AutoSize = True
        Me.lblSubject.Location = New System.Drawing.Point(74, 38)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(39, 13)
        Me.lblSubject.TabIndex = 9
        Me.lblSubject.Text = "Label4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Subject"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Location = New System.Drawing.Point(74, 15)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(39, 13)
        Me.lblFrom.TabIndex = 7
        Me.lblFrom.Text = "Label2"
        '
        'lblFrom1
        '
        Me.lblFrom1.AutoSize = True
        Me.lblFrom1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblFrom1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrom1.Location = New System.Drawing.Point(20, 15)
        Me.lblFrom1.Name = "lblFrom1"
        Me.lblFrom1.Size = New System.Drawing.Size(34, 13)
        Me.lblFrom1.TabIndex = 6
        Me.lblFrom1.Text = "From"
        '
        'HtmlEditor1
        '
        Me.HtmlEditor1.AutoScroll = True
        Me.HtmlEditor1.BackColor = System.Drawing.Color.White
        Me.HtmlEditor1.BlockDefault = Comzept.Genesis.NetRix.BlockDefaultType.div
        Me.HtmlEditor1.Border3d = True
        Me.HtmlEditor1.ChangeManager = Nothing
        Me.HtmlEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlEditor1.IsFileBasedDocument = True
        Me.HtmlEditor1.Location = New System.Drawing.Point(0, 0)
        Me.HtmlEditor1.Name = "HtmlEditor1"
        Me.HtmlEditor1.Proxy = Nothing
        Me.HtmlEditor1.Site = Nothing
        Me.HtmlEditor1.Size = New System.Drawing.Size(649, 378)
        Me.HtmlEditor1.SnapEnabled = True
        Me.HtmlEditor1.TabIndex = 52
        '
        'contextMenu1
        '
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemCut, Me.menuItemCopy, Me.menuItemPaste, Me.menuItemDelete, Me.menuItem8, Me.menuItemRefresh})
        '
        'menuItemCut
        '
        Me.menuItemCut.Index = 0
        Me.menuItemCut.Text = "Cut"
        '
        'menuItemCopy
        '
        Me.menuItemCopy.Index = 1
        Me.menuItemCopy.Text = "Copy"
        '
        'menuItemPaste
        '
        Me.menuItemPaste.Index = 2
        Me.menuItemPaste.Text = "Paste"
        '
        'menuItemDelete
        '
        Me.menuItemDelete.Index = 3
        Me.menuItemDelete.Text = "Delete"
        '
        'menuItem8
        '
        Me.menuItem8.Index = 4
        Me.menuItem8.Text = "-"
        '
        'menuItemRefresh
        '
        Me.menuItemRefresh.Index = 5
        Me.menuItemRefresh.Text = "Refresh"
        '
        'DisplayLayOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "DisplayLayOut"
        Me.Size = New System.Drawing.Size(650, 454)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblReceiveDate As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblFrom1 As System.Windows.Forms.Label
    Friend WithEvents HtmlEditor1 As Comzept.Genesis.NetRix.HtmlEditor
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents menuItemCut As System.Windows.Forms.MenuItem
    Private WithEvents menuItemCopy As System.Windows.Forms.MenuItem
    Private WithEvents menuItemPaste As System.Windows.Forms.MenuItem
    Private WithEvents menuItemDelete As System.Windows.Forms.MenuItem
    Private WithEvents menuItem8 As System.Windows.Forms.MenuItem
    Private WithEvents menuItemRefresh As System.Windows.Forms.MenuItem

End Class

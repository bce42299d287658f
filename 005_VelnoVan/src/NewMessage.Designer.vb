Partial Class NewMessage
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewMessage))
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAttachmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SendMessageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SendLaterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.PageSetUpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OutlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BTNStrip_Attachment = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.HighToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NormalToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripBtnSend = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripbtnCut = New System.Windows.Forms.ToolStripButton
        Me.ToolStripBtnCopy = New System.Windows.Forms.ToolStripButton
        Me.ToolStripBtnPaste = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonUndo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.AttachmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextFromFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HorizontalLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.StyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NormalToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.FormattedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddressToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Heading1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Heading2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Heading3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Heading4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Heading5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Heading6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NumberedListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BulletedListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParagraphToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.UnorderedListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParagraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IncreaseIndentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.BackgroundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSplitButton3 = New System.Windows.Forms.ToolStripSplitButton
        Me.SubMnuBlackBackGround = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuMaroonBackGround = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuGreenBackGround = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuNavyBAckGround = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuPurpleBackGround = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuTealBackGround = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuGrayBackGround = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuSilverBackGround = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuRedBackGround = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuYellowBackGround = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuBlueBackGround = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuWhiteBackGround = New System.Windows.Forms.ToolStripMenuItem
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblAttach = New System.Windows.Forms.Label
        Me.BTN_To = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.cboFontStyle = New System.Windows.Forms.ToolStripComboBox
        Me.cboFontSize = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem4Style = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuStripNormal = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuStripFormatted = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuStripAddress = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuStripHeading1 = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuStripHeading2 = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuStripHeading3 = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuStripHeading4 = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuStripHeading5 = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuStripHeading6 = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuStripNumberedList = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuStripBulletedList = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.btnBold = New System.Windows.Forms.ToolStripButton
        Me.btnItalic = New System.Windows.Forms.ToolStripButton
        Me.btnUnderLine = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton
        Me.submnuBlack = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuMaroon = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuGreen = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuNavy = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuPurple = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuTeal = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuGray = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuSilver = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuRed = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuYellow = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuBlue = New System.Windows.Forms.ToolStripMenuItem
        Me.submnuWhite = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNumberBullet = New System.Windows.Forms.ToolStripButton
        Me.btnDotBullet = New System.Windows.Forms.ToolStripButton
        Me.btnDecreaseIndent = New System.Windows.Forms.ToolStripButton
        Me.btnIncreaseIndent = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnLeftAlign = New System.Windows.Forms.ToolStripButton
        Me.btnCenterAlign = New System.Windows.Forms.ToolStripButton
        Me.btnRightAlign = New System.Windows.Forms.ToolStripButton
        Me.btnJustified = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.BTN_InsertLine = New System.Windows.Forms.ToolStripLabel
        Me.BTN_InsertPicture = New System.Windows.Forms.ToolStripButton
        Me.BTN_Bc = New System.Windows.Forms.Button
        Me.BTN_CC = New System.Windows.Forms.Button
        Me.txtSendCC = New System.Windows.Forms.TextBox
        Me.txtSendTo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSendSubject = New System.Windows.Forms.TextBox
        Me.txtSendBc = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.HtmlEditor1 = New Comzept.Genesis.NetRix.HtmlEditor
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.HtmlEditor2 = New Comzept.Genesis.NetRix.HtmlEditor
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.menuItemCut = New System.Windows.Forms.MenuItem
        Me.menuItemCopy = New System.Windows.Forms.MenuItem
        Me.menuItemPaste = New System.Windows.Forms.MenuItem
        Me.menuItemDelete = New System.Windows.Forms.MenuItem
        Me.menuItem8 = New System.Windows.Forms.MenuItem
        Me.menuItemRefresh = New System.Windows.Forms.MenuItem
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As"
        '
        'SaveAttachmentToolStripMenuItem
        '
        Me.SaveAttachmentToolStripMenuItem.Name = "SaveAttachmentToolStripMenuItem"
        Me.SaveAttachmentToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SaveAttachmentToolStripMenuItem.Text = "Save Attachment"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem1, Me.SendMessageToolStripMenuItem, Me.SendLaterToolStripMenuItem, Me.ToolStripMenuItem5, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.SaveAttachmentToolStripMenuItem, Me.PageSetUpToolStripMenuItem1, Me.PrintPreviewToolStripMenuItem, Me.PrintToolStripMenuItem1, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem1
        '
        Me.NewToolStripMenuItem1.Name = "NewToolStripMenuItem1"
        Me.NewToolStripMenuItem1.Size = New System.Drawing.Size(168, 22)
        Me.NewToolStripMenuItem1.Text = "New"
        '
        'SendMessageToolStripMenuItem
        '
        Me.SendMessageToolStripMenuItem.Name = "SendMessageToolStripMenuItem"
        Me.SendMessageToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SendMessageToolStripMenuItem.Text = "Send Message"
        '
        'SendLaterToolStripMenuItem
        '
        Me.SendLaterToolStripMenuItem.Name = "SendLaterToolStripMenuItem"
        Me.SendLaterToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SendLaterToolStripMenuItem.Text = "Send Latter"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem5.Text = "Open"
        '
        'PageSetUpToolStripMenuItem1
        '
        Me.PageSetUpToolStripMenuItem1.Name = "PageSetUpToolStripMenuItem1"
        Me.PageSetUpToolStripMenuItem1.Size = New System.Drawing.Size(168, 22)
        Me.PageSetUpToolStripMenuItem1.Text = "Page SetUp"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print Privew"
        '
        'PrintToolStripMenuItem1
        '
        Me.PrintToolStripMenuItem1.Name = "PrintToolStripMenuItem1"
        Me.PrintToolStripMenuItem1.Size = New System.Drawing.Size(168, 22)
        Me.PrintToolStripMenuItem1.Text = "Print"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.ToolBarToolStripMenuItem.Text = "ToolBar"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.OutlineToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'OutlineToolStripMenuItem
        '
        Me.OutlineToolStripMenuItem.Checked = True
        Me.OutlineToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OutlineToolStripMenuItem.Name = "OutlineToolStripMenuItem"
        Me.OutlineToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.OutlineToolStripMenuItem.Text = "Source Edit"
        '
        'SelectAToolStripMenuItem
        '
        Me.SelectAToolStripMenuItem.Name = "SelectAToolStripMenuItem"
        Me.SelectAToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.SelectAToolStripMenuItem.Text = "Select All"
        '
        'BTNStrip_Attachment
        '
        Me.BTNStrip_Attachment.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BTNStrip_Attachment.Image = CType(resources.GetObject("BTNStrip_Attachment.Image"), System.Drawing.Image)
        Me.BTNStrip_Attachment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTNStrip_Attachment.Name = "BTNStrip_Attachment"
        Me.BTNStrip_Attachment.Size = New System.Drawing.Size(67, 33)
        Me.BTNStrip_Attachment.Text = "Attachment"
        Me.BTNStrip_Attachment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.AccessibleRole = System.Windows.Forms.AccessibleRole.RadioButton
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HighToolStripMenuItem, Me.NormalToolStripMenuItem1, Me.LowToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(57, 33)
        Me.ToolStripSplitButton1.Text = "Priority"
        Me.ToolStripSplitButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'HighToolStripMenuItem
        '
        Me.HighToolStripMenuItem.Name = "HighToolStripMenuItem"
        Me.HighToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.HighToolStripMenuItem.Text = "High"
        Me.HighToolStripMenuItem.ToolTipText = "High Priority Mail"
        '
        'NormalToolStripMenuItem1
        '
        Me.NormalToolStripMenuItem1.Checked = True
        Me.NormalToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NormalToolStripMenuItem1.Name = "NormalToolStripMenuItem1"
        Me.NormalToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.NormalToolStripMenuItem1.Text = "Normal"
        Me.NormalToolStripMenuItem1.ToolTipText = "Normal Priority Mail"
        '
        'LowToolStripMenuItem
        '
        Me.LowToolStripMenuItem.Name = "LowToolStripMenuItem"
        Me.LowToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.LowToolStripMenuItem.Text = "Low"
        Me.LowToolStripMenuItem.ToolTipText = "Low Priority Mail"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "address.gif")
        Me.ImageList1.Images.SetKeyName(1, "align-left.gif")
        Me.ImageList1.Images.SetKeyName(2, "attach.gif")
        Me.ImageList1.Images.SetKeyName(3, "bold.gif")
        Me.ImageList1.Images.SetKeyName(4, "bullets.gif")
        Me.ImageList1.Images.SetKeyName(5, "Cc.gif")
        Me.ImageList1.Images.SetKeyName(6, "center-align.gif")
        Me.ImageList1.Images.SetKeyName(7, "check.gif")
        Me.ImageList1.Images.SetKeyName(8, "check-mail.gif")
        Me.ImageList1.Images.SetKeyName(9, "COPY.gif")
        Me.ImageList1.Images.SetKeyName(10, "CreateMail.GIF")
        Me.ImageList1.Images.SetKeyName(11, "CUT.gif")
        Me.ImageList1.Images.SetKeyName(12, "decrease-indent.gif")
        Me.ImageList1.Images.SetKeyName(13, "deleted.gif")
        Me.ImageList1.Images.SetKeyName(14, "draft.gif")
        Me.ImageList1.Images.SetKeyName(15, "encrypt.gif")
        Me.ImageList1.Images.SetKeyName(16, "find.gif")
        Me.ImageList1.Images.SetKeyName(17, "finding-people.gif")
        Me.ImageList1.Images.SetKeyName(18, "font.gif")
        Me.ImageList1.Images.SetKeyName(19, "image-icon.gif")
        Me.ImageList1.Images.SetKeyName(20, "inbox.gif")
        Me.ImageList1.Images.SetKeyName(21, "italics.gif")
        Me.ImageList1.Images.SetKeyName(22, "justify.gif")
        Me.ImageList1.Images.SetKeyName(23, "local.gif")
        Me.ImageList1.Images.SetKeyName(24, "offline.gif")
        Me.ImageList1.Images.SetKeyName(25, "outbox.gif")
        Me.ImageList1.Images.SetKeyName(26, "outlook.gif")
        Me.ImageList1.Images.SetKeyName(27, "PASTE.gif")
        Me.ImageList1.Images.SetKeyName(28, "right-align.gif")
        Me.ImageList1.Images.SetKeyName(29, "send.gif")
        Me.ImageList1.Images.SetKeyName(30, "sent-items.gif")
        Me.ImageList1.Images.SetKeyName(31, "sign.gif")
        Me.ImageList1.Images.SetKeyName(32, "spellings.gif")
        Me.ImageList1.Images.SetKeyName(33, "to.gif")
        Me.ImageList1.Images.SetKeyName(34, "underline.gif")
        Me.ImageList1.Images.SetKeyName(35, "undo.gif")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'ToolStripBtnSend
        '
        Me.ToolStripBtnSend.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ToolStripBtnSend.Image = CType(resources.GetObject("ToolStripBtnSend.Image"), System.Drawing.Image)
        Me.ToolStripBtnSend.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnSend.Name = "ToolStripBtnSend"
        Me.ToolStripBtnSend.Size = New System.Drawing.Size(35, 33)
        Me.ToolStripBtnSend.Text = "Send"
        Me.ToolStripBtnSend.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripBtnSend, Me.ToolStripSeparator1, Me.ToolStripbtnCut, Me.ToolStripBtnCopy, Me.ToolStripBtnPaste, Me.ToolStripSeparator9, Me.ToolStripButtonUndo, Me.ToolStripButton1, Me.ToolStripSeparator2, Me.BTNStrip_Attachment, Me.ToolStripSplitButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(752, 36)
        Me.ToolStrip1.TabIndex = 43
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripbtnCut
        '
        Me.ToolStripbtnCut.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ToolStripbtnCut.Image = CType(resources.GetObject("ToolStripbtnCut.Image"), System.Drawing.Image)
        Me.ToolStripbtnCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripbtnCut.Name = "ToolStripbtnCut"
        Me.ToolStripbtnCut.Size = New System.Drawing.Size(28, 33)
        Me.ToolStripbtnCut.Text = "Cut"
        Me.ToolStripbtnCut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripBtnCopy
        '
        Me.ToolStripBtnCopy.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ToolStripBtnCopy.Image = CType(resources.GetObject("ToolStripBtnCopy.Image"), System.Drawing.Image)
        Me.ToolStripBtnCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnCopy.Name = "ToolStripBtnCopy"
        Me.ToolStripBtnCopy.Size = New System.Drawing.Size(36, 33)
        Me.ToolStripBtnCopy.Text = "Copy"
        Me.ToolStripBtnCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripBtnPaste
        '
        Me.ToolStripBtnPaste.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ToolStripBtnPaste.Image = CType(resources.GetObject("ToolStripBtnPaste.Image"), System.Drawing.Image)
        Me.ToolStripBtnPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnPaste.Name = "ToolStripBtnPaste"
        Me.ToolStripBtnPaste.Size = New System.Drawing.Size(32, 33)
        Me.ToolStripBtnPaste.Text = "Past"
        Me.ToolStripBtnPaste.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 36)
        '
        'ToolStripButtonUndo
        '
        Me.ToolStripButtonUndo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ToolStripButtonUndo.Image = CType(resources.GetObject("ToolStripButtonUndo.Image"), System.Drawing.Image)
        Me.ToolStripButtonUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonUndo.Name = "ToolStripButtonUndo"
        Me.ToolStripButtonUndo.Size = New System.Drawing.Size(36, 33)
        Me.ToolStripButtonUndo.Text = "Undo"
        Me.ToolStripButtonUndo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 33)
        Me.ToolStripButton1.Text = "Redo"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(752, 24)
        Me.MenuStrip1.TabIndex = 38
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ClearToolStripMenuItem, Me.SelectAToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.PasteToolStripMenuItem.Text = "Past"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AttachmentToolStripMenuItem, Me.TextFromFileToolStripMenuItem, Me.PictureToolStripMenuItem, Me.HorizontalLineToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(48, 20)
        Me.ToolStripMenuItem2.Text = "Insert"
        '
        'AttachmentToolStripMenuItem
        '
        Me.AttachmentToolStripMenuItem.Name = "AttachmentToolStripMenuItem"
        Me.AttachmentToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.AttachmentToolStripMenuItem.Text = "File Attachment"
        '
        'TextFromFileToolStripMenuItem
        '
        Me.TextFromFileToolStripMenuItem.Name = "TextFromFileToolStripMenuItem"
        Me.TextFromFileToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.TextFromFileToolStripMenuItem.Text = "Text form File"
        '
        'PictureToolStripMenuItem
        '
        Me.PictureToolStripMenuItem.Name = "PictureToolStripMenuItem"
        Me.PictureToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.PictureToolStripMenuItem.Text = "Picture"
        '
        'HorizontalLineToolStripMenuItem
        '
        Me.HorizontalLineToolStripMenuItem.Name = "HorizontalLineToolStripMenuItem"
        Me.HorizontalLineToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.HorizontalLineToolStripMenuItem.Text = "Horizontal Line"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StyleToolStripMenuItem, Me.FontToolStripMenuItem, Me.ParagraphToolStripMenuItem, Me.IncreaseIndentToolStripMenuItem, Me.ToolStripMenuItem3, Me.BackgroundToolStripMenuItem, Me.FindToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(53, 20)
        Me.ToolStripMenuItem1.Text = "Format"
        '
        'StyleToolStripMenuItem
        '
        Me.StyleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NormalToolStripMenuItem2, Me.FormattedToolStripMenuItem, Me.AddressToolStripMenuItem, Me.Heading1ToolStripMenuItem, Me.Heading2ToolStripMenuItem, Me.Heading3ToolStripMenuItem, Me.Heading4ToolStripMenuItem, Me.Heading5ToolStripMenuItem, Me.Heading6ToolStripMenuItem, Me.NumberedListToolStripMenuItem, Me.BulletedListToolStripMenuItem, Me.MenuListToolStripMenuItem, Me.ParagraphToolStripMenuItem1, Me.UnorderedListToolStripMenuItem})
        Me.StyleToolStripMenuItem.Name = "StyleToolStripMenuItem"
        Me.StyleToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.StyleToolStripMenuItem.Text = "Style"
        '
        'NormalToolStripMenuItem2
        '
        Me.NormalToolStripMenuItem2.Name = "NormalToolStripMenuItem2"
        Me.NormalToolStripMenuItem2.Size = New System.Drawing.Size(155, 22)
        Me.NormalToolStripMenuItem2.Text = "Normal"
        '
        'FormattedToolStripMenuItem
        '
        Me.FormattedToolStripMenuItem.Name = "FormattedToolStripMenuItem"
        Me.FormattedToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.FormattedToolStripMenuItem.Text = "Formated"
        '
        'AddressToolStripMenuItem
        '
        Me.AddressToolStripMenuItem.Name = "AddressToolStripMenuItem"
        Me.AddressToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.AddressToolStripMenuItem.Text = "Address"
        '
        'Heading1ToolStripMenuItem
        '
        Me.Heading1ToolStripMenuItem.Name = "Heading1ToolStripMenuItem"
        Me.Heading1ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Heading1ToolStripMenuItem.Text = "Heading 1"
        '
        'Heading2ToolStripMenuItem
        '
        Me.Heading2ToolStripMenuItem.Name = "Heading2ToolStripMenuItem"
        Me.Heading2ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Heading2ToolStripMenuItem.Text = "Heading 2"
        '
        'Heading3ToolStripMenuItem
        '
        Me.Heading3ToolStripMenuItem.Name = "Heading3ToolStripMenuItem"
        Me.Heading3ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Heading3ToolStripMenuItem.Text = "Heading 3"
        '
        'Heading4ToolStripMenuItem
        '
        Me.Heading4ToolStripMenuItem.Name = "Heading4ToolStripMenuItem"
        Me.Heading4ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Heading4ToolStripMenuItem.Text = "Heading 4"
        '
        'Heading5ToolStripMenuItem
        '
        Me.Heading5ToolStripMenuItem.Name = "Heading5ToolStripMenuItem"
        Me.Heading5ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Heading5ToolStripMenuItem.Text = "Heading 5"
        '
        'Heading6ToolStripMenuItem
        '
        Me.Heading6ToolStripMenuItem.Name = "Heading6ToolStripMenuItem"
        Me.Heading6ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Heading6ToolStripMenuItem.Text = "Heading 6"
        '
        'NumberedListToolStripMenuItem
        '
        Me.NumberedListToolStripMenuItem.Name = "NumberedListToolStripMenuItem"
        Me.NumberedListToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.NumberedListToolStripMenuItem.Text = "Numbered List"
        '
        'BulletedListToolStripMenuItem
        '
        Me.BulletedListToolStripMenuItem.Name = "BulletedListToolStripMenuItem"
        Me.BulletedListToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.BulletedListToolStripMenuItem.Text = "Bulleted List"
        '
        'MenuListToolStripMenuItem
        '
        Me.MenuListToolStripMenuItem.Name = "MenuListToolStripMenuItem"
        Me.MenuListToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.MenuListToolStripMenuItem.Text = "Menu List"
        '
        'ParagraphToolStripMenuItem1
        '
        Me.ParagraphToolStripMenuItem1.Name = "ParagraphToolStripMenuItem1"
        Me.ParagraphToolStripMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.ParagraphToolStripMenuItem1.Text = "Paragraph"
        '
        'UnorderedListToolStripMenuItem
        '
        Me.UnorderedListToolStripMenuItem.Name = "UnorderedListToolStripMenuItem"
        Me.UnorderedListToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.UnorderedListToolStripMenuItem.Text = "Unordered List"
        '
        'FontToolStripMenuItem
        '
        Me.FontToolStripMenuItem.Name = "FontToolStripMenuItem"
        Me.FontToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.FontToolStripMenuItem.Text = "Font"
        '
        'ParagraphToolStripMenuItem
        '
        Me.ParagraphToolStripMenuItem.Name = "ParagraphToolStripMenuItem"
        Me.ParagraphToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ParagraphToolStripMenuItem.Text = "Paragraph"
        '
        'IncreaseIndentToolStripMenuItem
        '
        Me.IncreaseIndentToolStripMenuItem.Name = "IncreaseIndentToolStripMenuItem"
        Me.IncreaseIndentToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.IncreaseIndentToolStripMenuItem.Text = "Increase Indent"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem3.Text = "Decrease Indent"
        '
        'BackgroundToolStripMenuItem
        '
        Me.BackgroundToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton3, Me.SubMnuBlackBackGround, Me.submnuMaroonBackGround, Me.submnuGreenBackGround, Me.submnuNavyBAckGround, Me.submnuPurpleBackGround, Me.submnuTealBackGround, Me.submnuGrayBackGround, Me.submnuSilverBackGround, Me.submnuRedBackGround, Me.submnuYellowBackGround, Me.submnuBlueBackGround, Me.submnuWhiteBackGround})
        Me.BackgroundToolStripMenuItem.Name = "BackgroundToolStripMenuItem"
        Me.BackgroundToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.BackgroundToolStripMenuItem.Text = "Background"
        '
        'ToolStripSplitButton3
        '
        Me.ToolStripSplitButton3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ToolStripSplitButton3.AutoSize = False
        Me.ToolStripSplitButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton3.Name = "ToolStripSplitButton3"
        Me.ToolStripSplitButton3.Size = New System.Drawing.Size(16, 4)
        Me.ToolStripSplitButton3.Text = "Background"
        Me.ToolStripSplitButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'SubMnuBlackBackGround
        '
        Me.SubMnuBlackBackGround.BackColor = System.Drawing.Color.White
        Me.SubMnuBlackBackGround.Image = CType(resources.GetObject("SubMnuBlackBackGround.Image"), System.Drawing.Image)
        Me.SubMnuBlackBackGround.ImageTransparentColor = System.Drawing.Color.BlueViolet
        Me.SubMnuBlackBackGround.Name = "SubMnuBlackBackGround"
        Me.SubMnuBlackBackGround.Size = New System.Drawing.Size(121, 22)
        Me.SubMnuBlackBackGround.Text = "Black"
        '
        'submnuMaroonBackGround
        '
        Me.submnuMaroonBackGround.Image = CType(resources.GetObject("submnuMaroonBackGround.Image"), System.Drawing.Image)
        Me.submnuMaroonBackGround.Name = "submnuMaroonBackGround"
        Me.submnuMaroonBackGround.Size = New System.Drawing.Size(121, 22)
        Me.submnuMaroonBackGround.Text = "Maroon"
        '
        'submnuGreenBackGround
        '
        Me.submnuGreenBackGround.Image = CType(resources.GetObject("submnuGreenBackGround.Image"), System.Drawing.Image)
        Me.submnuGreenBackGround.Name = "submnuGreenBackGround"
        Me.submnuGreenBackGround.Size = New System.Drawing.Size(121, 22)
        Me.submnuGreenBackGround.Text = "Green"
        '
        'submnuNavyBAckGround
        '
        Me.submnuNavyBAckGround.Image = CType(resources.GetObject("submnuNavyBAckGround.Image"), System.Drawing.Image)
        Me.submnuNavyBAckGround.Name = "submnuNavyBAckGround"
        Me.submnuNavyBAckGround.Size = New System.Drawing.Size(121, 22)
        Me.submnuNavyBAckGround.Text = "Navy"
        '
        'submnuPurpleBackGround
        '
        Me.submnuPurpleBackGround.Image = CType(resources.GetObject("submnuPurpleBackGround.Image"), System.Drawing.Image)
        Me.submnuPurpleBackGround.Name = "submnuPurpleBackGround"
        Me.submnuPurpleBackGround.Size = New System.Drawing.Size(121, 22)
        Me.submnuPurpleBackGround.Text = "Purple"
        '
        'submnuTealBackGround
        '
        Me.submnuTealBackGround.Image = CType(resources.GetObject("submnuTealBackGround.Image"), System.Drawing.Image)
        Me.submnuTealBackGround.Name = "submnuTealBackGround"
        Me.submnuTealBackGround.Size = New System.Drawing.Size(121, 22)
        Me.submnuTealBackGround.Text = "Teal"
        '
        'submnuGrayBackGround
        '
        Me.submnuGrayBackGround.Image = CType(resources.GetObject("submnuGrayBackGround.Image"), System.Drawing.Image)
        Me.submnuGrayBackGround.Name = "submnuGrayBackGround"
        Me.submnuGrayBackGround.Size = New System.Drawing.Size(121, 22)
        Me.submnuGrayBackGround.Text = "Gray"
        '
        'submnuSilverBackGround
        '
        Me.submnuSilverBackGround.Image = CType(resources.GetObject("submnuSilverBackGround.Image"), System.Drawing.Image)
        Me.submnuSilverBackGround.Name = "submnuSilverBackGround"
        Me.submnuSilverBackGround.Size = New System.Drawing.Size(121, 22)
        Me.submnuSilverBackGround.Text = "Silver"
        '
        'submnuRedBackGround
        '
        Me.submnuRedBackGround.Image = CType(resources.GetObject("submnuRedBackGround.Image"), System.Drawing.Image)
        Me.submnuRedBackGround.Name = "submnuRedBackGround"
        Me.submnuRedBackGround.Size = New System.Drawing.Size(121, 22)
        Me.submnuRedBackGround.Text = "Red"
        '
        'submnuYellowBackGround
        '
        Me.submnuYellowBackGround.Image = CType(resources.GetObject("submnuYellowBackGround.Image"), System.Drawing.Image)
        Me.submnuYellowBackGround.Name = "submnuYellowBackGround"
        Me.submnuYellowBackGround.Size = New System.Drawing.Size(121, 22)
        Me.submnuYellowBackGround.Text = "Yellow"
        '
        'submnuBlueBackGround
        '
        Me.submnuBlueBackGround.Image = CType(resources.GetObject("submnuBlueBackGround.Image"), System.Drawing.Image)
        Me.submnuBlueBackGround.Name = "submnuBlueBackGround"
        Me.submnuBlueBackGround.Size = New System.Drawing.Size(121, 22)
        Me.submnuBlueBackGround.Text = "Blue"
        '
        'submnuWhiteBackGround
        '
        Me.submnuWhiteBackGround.Image = CType(resources.GetObject("submnuWhiteBackGround.Image"), System.Drawing.Image)
        Me.submnuWhiteBackGround.Name = "submnuWhiteBackGround"
        Me.submnuWhiteBackGround.Size = New System.Drawing.Size(121, 22)
        Me.submnuWhiteBackGround.Text = "White"
        '
        'FindToolStripMenuItem
        '
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.FindToolStripMenuItem.Text = "Find"
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "address.gif")
        Me.imgList.Images.SetKeyName(1, "align-left.gif")
        Me.imgList.Images.SetKeyName(2, "attach.gif")
        Me.imgList.Images.SetKeyName(3, "bold.gif")
        Me.imgList.Images.SetKeyName(4, "bullets.gif")
        Me.imgList.Images.SetKeyName(5, "Cc.gif")
        Me.imgList.Images.SetKeyName(6, "center-align.gif")
        Me.imgList.Images.SetKeyName(7, "check.gif")
        Me.imgList.Images.SetKeyName(8, "check-mail.gif")
        Me.imgList.Images.SetKeyName(9, "COPY.gif")
        Me.imgList.Images.SetKeyName(10, "CreateMail.GIF")
        Me.imgList.Images.SetKeyName(11, "CUT.gif")
        Me.imgList.Images.SetKeyName(12, "decrease-indent.gif")
        Me.imgList.Images.SetKeyName(13, "deleted.gif")
        Me.imgList.Images.SetKeyName(14, "draft.gif")
        Me.imgList.Images.SetKeyName(15, "encrypt.gif")
        Me.imgList.Images.SetKeyName(16, "find.gif")
        Me.imgList.Images.SetKeyName(17, "finding-people.gif")
        Me.imgList.Images.SetKeyName(18, "font.gif")
        Me.imgList.Images.SetKeyName(19, "image-icon.gif")
        Me.imgList.Images.SetKeyName(20, "inbox.gif")
        Me.imgList.Images.SetKeyName(21, "italics.gif")
        Me.imgList.Images.SetKeyName(22, "justify.gif")
        Me.imgList.Images.SetKeyName(23, "local.gif")
        Me.imgList.Images.SetKeyName(24, "offline.gif")
        Me.imgList.Images.SetKeyName(25, "outbox.gif")
        Me.imgList.Images.SetKeyName(26, "outlook.gif")
        Me.imgList.Images.SetKeyName(27, "PASTE.gif")
        Me.imgList.Images.SetKeyName(28, "right-align.gif")
        Me.imgList.Images.SetKeyName(29, "send.gif")
        Me.imgList.Images.SetKeyName(30, "sent-items.gif")
        Me.imgList.Images.SetKeyName(31, "sign.gif")
        Me.imgList.Images.SetKeyName(32, "spellings.gif")
        Me.imgList.Images.SetKeyName(33, "to.gif")
        Me.imgList.Images.SetKeyName(34, "underline.gif")
        Me.imgList.Images.SetKeyName(35, "undo.gif")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAttach)
        Me.GroupBox1.Controls.Add(Me.BTN_To)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.BTN_Bc)
        Me.GroupBox1.Controls.Add(Me.BTN_CC)
        Me.GroupBox1.Controls.Add(Me.txtSendCC)
        Me.GroupBox1.Controls.Add(Me.txtSendTo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSendSubject)
        Me.GroupBox1.Controls.Add(Me.txtSendBc)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 63)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(741, 197)
        Me.GroupBox1.TabIndex = 50
        Me.GroupBox1.TabStop = False
        '
        'lblAttach
        '
        Me.lblAttach.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblAttach.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAttach.Location = New System.Drawing.Point(59, 110)
        Me.lblAttach.Name = "lblAttach"
        Me.lblAttach.Size = New System.Drawing.Size(672, 22)
        Me.lblAttach.TabIndex = 63
        Me.lblAttach.Text = "Attachment"
        '
        'BTN_To
        '
        Me.BTN_To.FlatAppearance.BorderSize = 0
        Me.BTN_To.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.BTN_To.Location = New System.Drawing.Point(13, 19)
        Me.BTN_To.Name = "BTN_To"
        Me.BTN_To.Size = New System.Drawing.Size(41, 21)
        Me.BTN_To.TabIndex = 62
        Me.BTN_To.Text = "To...."
        Me.BTN_To.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 119)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Attach  :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ToolStrip2)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 141)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(728, 52)
        Me.GroupBox2.TabIndex = 61
        Me.GroupBox2.TabStop = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cboFontStyle, Me.cboFontSize, Me.ToolStripSeparator3, Me.ToolStripMenuItem4Style, Me.ToolStripSeparator8, Me.btnBold, Me.btnItalic, Me.btnUnderLine, Me.ToolStripSplitButton2, Me.ToolStripSeparator4, Me.btnNumberBullet, Me.btnDotBullet, Me.btnDecreaseIndent, Me.btnIncreaseIndent, Me.ToolStripSeparator5, Me.btnLeftAlign, Me.btnCenterAlign, Me.btnRightAlign, Me.btnJustified, Me.ToolStripSeparator6, Me.BTN_InsertLine, Me.BTN_InsertPicture})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(722, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'cboFontStyle
        '
        Me.cboFontStyle.AutoToolTip = True
        Me.cboFontStyle.Items.AddRange(New Object() {"Arial", "Arial Narrow", "Garamond", "Tahoma", "Times New Roman", "Verdana"})
        Me.cboFontStyle.Name = "cboFontStyle"
        Me.cboFontStyle.Size = New System.Drawing.Size(121, 25)
        Me.cboFontStyle.Sorted = True
        Me.cboFontStyle.Text = "Arial"
        Me.cboFontStyle.ToolTipText = "Font Style"
        '
        'cboFontSize
        '
        Me.cboFontSize.AutoToolTip = True
        Me.cboFontSize.Items.AddRange(New Object() {"8", "10", "12", "14", "18", "20", "24", "36"})
        Me.cboFontSize.Name = "cboFontSize"
        Me.cboFontSize.Size = New System.Drawing.Size(75, 25)
        Me.cboFontSize.ToolTipText = "Font Size"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripMenuItem4Style
        '
        Me.ToolStripMenuItem4Style.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.submnuStripNormal, Me.submnuStripFormatted, Me.submnuStripAddress, Me.submnuStripHeading1, Me.submnuStripHeading2, Me.submnuStripHeading3, Me.submnuStripHeading4, Me.submnuStripHeading5, Me.submnuStripHeading6, Me.submnuStripNumberedList, Me.submnuStripBulletedList, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18})
        Me.ToolStripMenuItem4Style.Image = CType(resources.GetObject("ToolStripMenuItem4Style.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4Style.Name = "ToolStripMenuItem4Style"
        Me.ToolStripMenuItem4Style.Size = New System.Drawing.Size(28, 25)
        Me.ToolStripMenuItem4Style.ToolTipText = "Paragraph Style"
        '
        'submnuStripNormal
        '
        Me.submnuStripNormal.Name = "submnuStripNormal"
        Me.submnuStripNormal.Size = New System.Drawing.Size(155, 22)
        Me.submnuStripNormal.Text = "Normal"
        '
        'submnuStripFormatted
        '
        Me.submnuStripFormatted.Name = "submnuStripFormatted"
        Me.submnuStripFormatted.Size = New System.Drawing.Size(155, 22)
        Me.submnuStripFormatted.Text = "Formated"
        '
        'submnuStripAddress
        '
        Me.submnuStripAddress.Name = "submnuStripAddress"
        Me.submnuStripAddress.Size = New System.Drawing.Size(155, 22)
        Me.submnuStripAddress.Text = "Address"
        '
        'submnuStripHeading1
        '
        Me.submnuStripHeading1.Name = "submnuStripHeading1"
        Me.submnuStripHeading1.Size = New System.Drawing.Size(155, 22)
        Me.submnuStripHeading1.Text = "Heading 1"
        '
        'submnuStripHeading2
        '
        Me.submnuStripHeading2.Name = "submnuStripHeading2"
        Me.submnuStripHeading2.Size = New System.Drawing.Size(155, 22)
        Me.submnuStripHeading2.Text = "Heading 2"
        '
        'submnuStripHeading3
        '
        Me.submnuStripHeading3.Name = "submnuStripHeading3"
        Me.submnuStripHeading3.Size = New System.Drawing.Size(155, 22)
        Me.submnuStripHeading3.Text = "Heading 3"
        '
        'submnuStripHeading4
        '
        Me.submnuStripHeading4.Name = "submnuStripHeading4"
        Me.submnuStripHeading4.Size = New System.Drawing.Size(155, 22)
        Me.submnuStripHeading4.Text = "Heading 4"
        '
        'submnuStripHeading5
        '
        Me.submnuStripHeading5.Name = "submnuStripHeading5"
        Me.submnuStripHeading5.Size = New System.Drawing.Size(155, 22)
        Me.submnuStripHeading5.Text = "Heading 5"
        '
        'submnuStripHeading6
        '
        Me.submnuStripHeading6.Name = "submnuStripHeading6"
        Me.submnuStripHeading6.Size = New System.Drawing.Size(155, 22)
        Me.submnuStripHeading6.Text = "Heading 6"
        '
        'submnuStripNumberedList
        '
        Me.submnuStripNumberedList.Name = "submnuStripNumberedList"
        Me.submnuStripNumberedList.Size = New System.Drawing.Size(155, 22)
        Me.submnuStripNumberedList.Text = "Numbered List"
        '
        'submnuStripBulletedList
        '
        Me.submnuStripBulletedList.Name = "submnuStripBulletedList"
        Me.submnuStripBulletedList.Size = New System.Drawing.Size(155, 22)
        Me.submnuStripBulletedList.Text = "Bulleted List"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(155, 22)
        Me.ToolStripMenuItem16.Text = "Menu List"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(155, 22)
        Me.ToolStripMenuItem17.Text = "Paragraph"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(155, 22)
        Me.ToolStripMenuItem18.Text = "Unordered List"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'btnBold
        '
        Me.btnBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBold.Image = CType(resources.GetObject("btnBold.Image"), System.Drawing.Image)
        Me.btnBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Size = New System.Drawing.Size(23, 22)
        Me.btnBold.ToolTipText = "Bold"
        '
        'btnItalic
        '
        Me.btnItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnItalic.Image = CType(resources.GetObject("btnItalic.Image"), System.Drawing.Image)
        Me.btnItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.Size = New System.Drawing.Size(23, 22)
        Me.btnItalic.Text = "ToolStripButton15"
        Me.btnItalic.ToolTipText = "Italic"
        '
        'btnUnderLine
        '
        Me.btnUnderLine.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnderLine.Image = CType(resources.GetObject("btnUnderLine.Image"), System.Drawing.Image)
        Me.btnUnderLine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnderLine.Name = "btnUnderLine"
        Me.btnUnderLine.Size = New System.Drawing.Size(23, 22)
        Me.btnUnderLine.Text = "ToolStripButton13"
        Me.btnUnderLine.ToolTipText = "UnderLine"
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.submnuBlack, Me.submnuMaroon, Me.submnuGreen, Me.submnuNavy, Me.submnuPurple, Me.submnuTeal, Me.submnuGray, Me.submnuSilver, Me.submnuRed, Me.submnuYellow, Me.submnuBlue, Me.submnuWhite})
        Me.ToolStripSplitButton2.Image = CType(resources.GetObject("ToolStripSplitButton2.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripSplitButton2.Text = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.ToolTipText = "Font Color"
        '
        'submnuBlack
        '
        Me.submnuBlack.BackColor = System.Drawing.Color.White
        Me.submnuBlack.Image = CType(resources.GetObject("submnuBlack.Image"), System.Drawing.Image)
        Me.submnuBlack.ImageTransparentColor = System.Drawing.Color.BlueViolet
        Me.submnuBlack.Name = "submnuBlack"
        Me.submnuBlack.Size = New System.Drawing.Size(121, 22)
        Me.submnuBlack.Text = "Black"
        '
        'submnuMaroon
        '
        Me.submnuMaroon.Image = CType(resources.GetObject("submnuMaroon.Image"), System.Drawing.Image)
        Me.submnuMaroon.Name = "submnuMaroon"
        Me.submnuMaroon.Size = New System.Drawing.Size(121, 22)
        Me.submnuMaroon.Text = "Maroon"
        '
        'submnuGreen
        '
        Me.submnuGreen.Image = CType(resources.GetObject("submnuGreen.Image"), System.Drawing.Image)
        Me.submnuGreen.Name = "submnuGreen"
        Me.submnuGreen.Size = New System.Drawing.Size(121, 22)
        Me.submnuGreen.Text = "Green"
        '
        'submnuNavy
        '
        Me.submnuNavy.Image = CType(resources.GetObject("submnuNavy.Image"), System.Drawing.Image)
        Me.submnuNavy.Name = "submnuNavy"
        Me.submnuNavy.Size = New System.Drawing.Size(121, 22)
        Me.submnuNavy.Text = "Navy"
        '
        'submnuPurple
        '
        Me.submnuPurple.Image = CType(resources.GetObject("submnuPurple.Image"), System.Drawing.Image)
        Me.submnuPurple.Name = "submnuPurple"
        Me.submnuPurple.Size = New System.Drawing.Size(121, 22)
        Me.submnuPurple.Text = "Purple"
        '
        'submnuTeal
        '
        Me.submnuTeal.Image = CType(resources.GetObject("submnuTeal.Image"), System.Drawing.Image)
        Me.submnuTeal.Name = "submnuTeal"
        Me.submnuTeal.Size = New System.Drawing.Size(121, 22)
        Me.submnuTeal.Text = "Teal"
        '
        'submnuGray
        '
        Me.submnuGray.Image = CType(resources.GetObject("submnuGray.Image"), System.Drawing.Image)
        Me.submnuGray.Name = "submnuGray"
        Me.submnuGray.Size = New System.Drawing.Size(121, 22)
        Me.submnuGray.Text = "Gray"
        '
        'submnuSilver
        '
        Me.submnuSilver.Image = CType(resources.GetObject("submnuSilver.Image"), System.Drawing.Image)
        Me.submnuSilver.Name = "submnuSilver"
        Me.submnuSilver.Size = New System.Drawing.Size(121, 22)
        Me.submnuSilver.Text = "Sliver"
        '
        'submnuRed
        '
        Me.submnuRed.Image = CType(resources.GetObject("submnuRed.Image"), System.Drawing.Image)
        Me.submnuRed.Name = "submnuRed"
        Me.submnuRed.Size = New System.Drawing.Size(121, 22)
        Me.submnuRed.Text = "Red"
        '
        'submnuYellow
        '
        Me.submnuYellow.Image = CType(resources.GetObject("submnuYellow.Image"), System.Drawing.Image)
        Me.submnuYellow.Name = "submnuYellow"
        Me.submnuYellow.Size = New System.Drawing.Size(121, 22)
        Me.submnuYellow.Text = "Yellow"
        '
        'submnuBlue
        '
        Me.submnuBlue.Image = CType(resources.GetObject("submnuBlue.Image"), System.Drawing.Image)
        Me.submnuBlue.Name = "submnuBlue"
        Me.submnuBlue.Size = New System.Drawing.Size(121, 22)
        Me.submnuBlue.Text = "Blue"
        '
        'submnuWhite
        '
        Me.submnuWhite.Image = CType(resources.GetObject("submnuWhite.Image"), System.Drawing.Image)
        Me.submnuWhite.Name = "submnuWhite"
        Me.submnuWhite.Size = New System.Drawing.Size(121, 22)
        Me.submnuWhite.Text = "White"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'btnNumberBullet
        '
        Me.btnNumberBullet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNumberBullet.Image = CType(resources.GetObject("btnNumberBullet.Image"), System.Drawing.Image)
        Me.btnNumberBullet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNumberBullet.Name = "btnNumberBullet"
        Me.btnNumberBullet.Size = New System.Drawing.Size(23, 22)
        Me.btnNumberBullet.Text = "ToolStripButton3"
        Me.btnNumberBullet.ToolTipText = "Number Bullet"
        '
        'btnDotBullet
        '
        Me.btnDotBullet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDotBullet.Image = CType(resources.GetObject("btnDotBullet.Image"), System.Drawing.Image)
        Me.btnDotBullet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDotBullet.Name = "btnDotBullet"
        Me.btnDotBullet.Size = New System.Drawing.Size(23, 22)
        Me.btnDotBullet.Text = "ToolStripButton4"
        Me.btnDotBullet.ToolTipText = "Dot Bullet"
        '
        'btnDecreaseIndent
        '
        Me.btnDecreaseIndent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDecreaseIndent.Image = CType(resources.GetObject("btnDecreaseIndent.Image"), System.Drawing.Image)
        Me.btnDecreaseIndent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDecreaseIndent.Name = "btnDecreaseIndent"
        Me.btnDecreaseIndent.Size = New System.Drawing.Size(23, 22)
        Me.btnDecreaseIndent.Text = "987"
        Me.btnDecreaseIndent.ToolTipText = "Left"
        '
        'btnIncreaseIndent
        '
        Me.btnIncreaseIndent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnIncreaseIndent.Image = CType(resources.GetObject("btnIncreaseIndent.Image"), System.Drawing.Image)
        Me.btnIncreaseIndent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnIncreaseIndent.Name = "btnIncreaseIndent"
        Me.btnIncreaseIndent.Size = New System.Drawing.Size(23, 22)
        Me.btnIncreaseIndent.Text = "ToolStripButton5"
        Me.btnIncreaseIndent.ToolTipText = "Right"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'btnLeftAlign
        '
        Me.btnLeftAlign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnLeftAlign.Image = CType(resources.GetObject("btnLeftAlign.Image"), System.Drawing.Image)
        Me.btnLeftAlign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLeftAlign.Name = "btnLeftAlign"
        Me.btnLeftAlign.Size = New System.Drawing.Size(23, 22)
        Me.btnLeftAlign.Text = "ToolStripButton2"
        Me.btnLeftAlign.ToolTipText = " Align Left"
        '
        'btnCenterAlign
        '
        Me.btnCenterAlign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCenterAlign.Image = CType(resources.GetObject("btnCenterAlign.Image"), System.Drawing.Image)
        Me.btnCenterAlign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCenterAlign.Name = "btnCenterAlign"
        Me.btnCenterAlign.Size = New System.Drawing.Size(23, 22)
        Me.btnCenterAlign.Text = "ToolStripButton6"
        Me.btnCenterAlign.ToolTipText = "Center"
        '
        'btnRightAlign
        '
        Me.btnRightAlign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRightAlign.Image = CType(resources.GetObject("btnRightAlign.Image"), System.Drawing.Image)
        Me.btnRightAlign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRightAlign.Name = "btnRightAlign"
        Me.btnRightAlign.Size = New System.Drawing.Size(23, 22)
        Me.btnRightAlign.Text = "ToolStripButton7"
        Me.btnRightAlign.ToolTipText = "Align Right"
        '
        'btnJustified
        '
        Me.btnJustified.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnJustified.Image = CType(resources.GetObject("btnJustified.Image"), System.Drawing.Image)
        Me.btnJustified.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnJustified.Name = "btnJustified"
        Me.btnJustified.Size = New System.Drawing.Size(23, 22)
        Me.btnJustified.Text = "ToolStripButton8"
        Me.btnJustified.ToolTipText = "Justify"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'BTN_InsertLine
        '
        Me.BTN_InsertLine.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BTN_InsertLine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_InsertLine.LinkVisited = True
        Me.BTN_InsertLine.Name = "BTN_InsertLine"
        Me.BTN_InsertLine.Size = New System.Drawing.Size(20, 22)
        Me.BTN_InsertLine.Text = " _ "
        Me.BTN_InsertLine.ToolTipText = "Insert Horizontal Line"
        '
        'BTN_InsertPicture
        '
        Me.BTN_InsertPicture.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTN_InsertPicture.Image = CType(resources.GetObject("BTN_InsertPicture.Image"), System.Drawing.Image)
        Me.BTN_InsertPicture.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTN_InsertPicture.Name = "BTN_InsertPicture"
        Me.BTN_InsertPicture.Size = New System.Drawing.Size(23, 22)
        Me.BTN_InsertPicture.Text = "ToolStripButton2"
        Me.BTN_InsertPicture.ToolTipText = "Picture"
        '
        'BTN_Bc
        '
        Me.BTN_Bc.FlatAppearance.BorderSize = 0
        Me.BTN_Bc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.BTN_Bc.Location = New System.Drawing.Point(13, 62)
        Me.BTN_Bc.Name = "BTN_Bc"
        Me.BTN_Bc.Size = New System.Drawing.Size(41, 22)
        Me.BTN_Bc.TabIndex = 58
        Me.BTN_Bc.Text = "Bc...."
        Me.BTN_Bc.UseVisualStyleBackColor = True
        '
        'BTN_CC
        '
        Me.BTN_CC.FlatAppearance.BorderSize = 0
        Me.BTN_CC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.BTN_CC.Location = New System.Drawing.Point(13, 40)
        Me.BTN_CC.Name = "BTN_CC"
        Me.BTN_CC.Size = New System.Drawing.Size(41, 22)
        Me.BTN_CC.TabIndex = 57
        Me.BTN_CC.Text = "Cc...."
        Me.BTN_CC.UseVisualStyleBackColor = True
        '
        'txtSendCC
        '
        Me.txtSendCC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSendCC.Location = New System.Drawing.Point(60, 42)
        Me.txtSendCC.Name = "txtSendCC"
        Me.txtSendCC.Size = New System.Drawing.Size(672, 20)
        Me.txtSendCC.TabIndex = 1
        '
        'txtSendTo
        '
        Me.txtSendTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSendTo.Location = New System.Drawing.Point(60, 21)
        Me.txtSendTo.Name = "txtSendTo"
        Me.txtSendTo.Size = New System.Drawing.Size(672, 20)
        Me.txtSendTo.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "Subject:"
        '
        'txtSendSubject
        '
        Me.txtSendSubject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSendSubject.Location = New System.Drawing.Point(59, 87)
        Me.txtSendSubject.MaxLength = 50
        Me.txtSendSubject.Name = "txtSendSubject"
        Me.txtSendSubject.Size = New System.Drawing.Size(672, 20)
        Me.txtSendSubject.TabIndex = 3
        '
        'txtSendBc
        '
        Me.txtSendBc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSendBc.Location = New System.Drawing.Point(60, 64)
        Me.txtSendBc.Name = "txtSendBc"
        Me.txtSendBc.Size = New System.Drawing.Size(672, 20)
        Me.txtSendBc.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(11, 262)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(741, 288)
        Me.TabControl1.TabIndex = 51
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.HtmlEditor1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(733, 262)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "View"
        Me.TabPage2.ToolTipText = "Edit"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'HtmlEditor1
        '
        Me.HtmlEditor1.AutoScroll = True
        Me.HtmlEditor1.BackColor = System.Drawing.Color.White
        Me.HtmlEditor1.BlockDefault = Comzept.Genesis.NetRix.BlockDefaultType.Paragraph
        Me.HtmlEditor1.Border3d = True
        Me.HtmlEditor1.ChangeManager = Nothing
        Me.HtmlEditor1.IsFileBasedDocument = True
        Me.HtmlEditor1.Location = New System.Drawing.Point(0, -1)
        Me.HtmlEditor1.Name = "HtmlEditor1"
        Me.HtmlEditor1.Proxy = Nothing
        Me.HtmlEditor1.Site = Nothing
        Me.HtmlEditor1.Size = New System.Drawing.Size(737, 263)
        Me.HtmlEditor1.SnapEnabled = True
        Me.HtmlEditor1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.HtmlEditor2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(733, 262)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Edit"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'HtmlEditor2
        '
        Me.HtmlEditor2.AutoScroll = True
        Me.HtmlEditor2.BackColor = System.Drawing.Color.White
        Me.HtmlEditor2.BlockDefault = Comzept.Genesis.NetRix.BlockDefaultType.Paragraph
        Me.HtmlEditor2.Border3d = True
        Me.HtmlEditor2.ChangeManager = Nothing
        Me.HtmlEditor2.IsFileBasedDocument = True
        Me.HtmlEditor2.Location = New System.Drawing.Point(-2, 0)
        Me.HtmlEditor2.Name = "HtmlEditor2"
        Me.HtmlEditor2.Proxy = Nothing
        Me.HtmlEditor2.ScriptEnabled = True
        Me.HtmlEditor2.Site = Nothing
        Me.HtmlEditor2.Size = New System.Drawing.Size(737, 263)
        Me.HtmlEditor2.SnapEnabled = True
        Me.HtmlEditor2.TabIndex = 53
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
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Cut"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Copy"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Paste"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "Delete"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "-"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "Refresh"
        '
        'NewMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 550)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "NewMessage"
        Me.Text = "New Message"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

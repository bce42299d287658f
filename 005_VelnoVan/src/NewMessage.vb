' Declares the designer-side half of a message-composing Windows Forms window: its menu items,
' toolbar controls, dialogs, context menus, a tab control holding two HTML editors, and a few
' layout and message fields. The constructor builds the base Form and then calls
' InitializeComponent, which is the step that puts controls into these fields. Because the fields
' are WithEvents, any method with a Handles clause on them starts receiving events once a control
' is assigned. The public string fields carry send type, priority and attachment name for other
' code to read or set. An AddressList is created with each form.
Imports Microsoft.VisualBasic


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NewMessage
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' The order matters: MyBase.New must come first in a VB constructor, and InitializeComponent
    ''' follows so that controls exist before anything else in the form touches its WithEvents
    ''' fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

	''' <summary>
	''' A plain Private field, unlike the controls below, so no Handles clause can attach to it and
	''' it stays Nothing until assigned.
	''' </summary>
	Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each Friend WithEvents field lets handlers declared with Handles bind to the control's
    ''' events, and they stay bound to whatever object the field currently holds. Assigning a new
    ''' control moves the handlers to it. Friend makes every control reachable from anywhere in the
    ''' same assembly.
    ''' </summary>
    Friend WithEvents FontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParagraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncreaseIndentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttachmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextFromFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HorizontalLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormattedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddressToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Heading1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Heading2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Heading3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Heading4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Heading5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Heading6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumberedListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BulletedListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParagraphToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnorderedListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSplitButton3 As System.Windows.Forms.ToolStripSplitButton
    ''' <summary>
    ''' Twelve background colour items follow. VB names are case-insensitive, so odd casing such as
    ''' submnuNavyBAckGround or SubMnuBlackBackGround still matches a Handles clause written in
    ''' other casing.
    ''' </summary>
    Friend WithEvents submnuRedBackGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuYellowBackGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuGreenBackGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuBlueBackGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuTealBackGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubMnuBlackBackGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuMaroonBackGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuPurpleBackGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuNavyBAckGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuSilverBackGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuGrayBackGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuWhiteBackGround As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BTN_To As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents submnuStripHeading6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuStripNumberedList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submnuStripBulletedList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FindToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblAttach As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Two separate HTML editor instances, each a distinct field, so a Handles clause naming one
    ''' does not fire for the other.
    ''' </summary>
    Friend WithEvents HtmlEditor1 As Comzept.Genesis.NetRix.HtmlEditor
    Friend WithEvents HtmlEditor2 As Comzept.Genesis.NetRix.HtmlEditor
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButtonUndo As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' These menus use the older MenuItem-based ContextMenu, not the ToolStrip classes used above.
    ''' Names contextMenu1 and ContextMenu2 differ only in their digit, since case is ignored.
    ''' </summary>
    Friend WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents menuItemCut As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemCopy As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemPaste As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDelete As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemRefresh As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
#End Region 

    ''' <summary>
    ''' Integer field, so it starts at 0 for each new form.
    ''' </summary>
    Private fileCounts As Integer

    ''' <summary>
    ''' In VB.NET one As clause applies to every name in the list, so both v_TabControlTop and
    ''' V_GroupBoxTop are Integer and start at 0.
    ''' </summary>
    Private v_TabControlTop, V_GroupBoxTop As Integer
    ''' <summary>
    ''' Starts at 0 like the two top fields declared with it.
    ''' </summary>
    Private v_TabControlHeight As Integer
    ''' <summary>
    ''' Short holds only -32768 to 32767, and Control heights are Integer. Assigning a height above
    ''' 32767, for example 40000, raises an OverflowException under VB's default overflow checking.
    ''' </summary>
    Private HtmlEditor1Height, HtmlEditor2Height As Short
    ''' <summary>
    ''' Both start False for every new form instance.
    ''' </summary>
    Private ToolStripFlag, TabControlFlag As Boolean
    ''' <summary>
    ''' A Public String starts as Nothing until code outside or inside the form assigns it.
    ''' </summary>
    Public flag_SendType As String
    Public MailPriority As String 'for whether the mail priority
    Public AttachFileName As String 'for the Attach FileName

    ''' <summary>
    ''' VB runs field initializers after MyBase.New and before the rest of the constructor body.
    ''' That means this AddressList is built before InitializeComponent runs, once per NewMessage
    ''' instance.
    ''' </summary>
    Private frm As AddressList = New AddressList()

End Class

''' <summary>
''' The compose window's events that its other files leave without a handler: the load and
''' resize of the window, the priority items and Select All.
''' </summary>
Partial Public Class NewMessage
    Inherits System.Windows.Forms.Form

    '*****************************
    'Keeps the designer's layout for proSetting, empties the window and fits it
    '*****************************
    Private Sub NewMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        V_GroupBoxTop = GroupBox1.Top
        v_TabControlTop = TabControl1.Top
        v_TabControlHeight = TabControl1.Height
        HtmlEditor1Height = HtmlEditor1.Height
        HtmlEditor2Height = HtmlEditor2.Height

        proInitialization()
        proSetResize()

        HtmlEditor1.ContextMenu = contextMenu1
        HtmlEditor2.ContextMenu = ContextMenu2
    End Sub

    Private Sub NewMessage_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        proSetResize()
    End Sub

    '*****************************
    'The priority that fn_SendMail passes on to proSetPriority
    '*****************************
    Private Sub HighToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighToolStripMenuItem.Click
        MailPriority = "High"
    End Sub

    Private Sub NormalToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalToolStripMenuItem1.Click
        MailPriority = "Normal"
    End Sub

    Private Sub LowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LowToolStripMenuItem.Click
        MailPriority = "Low"
    End Sub

    Private Sub SelectAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAToolStripMenuItem.Click
        HtmlEditor1.TextFormatting.SelectAll()
    End Sub

End Class

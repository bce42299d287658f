''' <summary>
''' The compose window's reset, layout and Enter-key members that its other files call.
''' </summary>
Partial Public Class NewMessage
    Inherits System.Windows.Forms.Form

    '*****************************
    'Empties the window for a new message
    '*****************************
    Sub proInitialization()
        txtSendTo.Text = ""
        txtSendCC.Text = ""
        txtSendBc.Text = ""
        txtSendSubject.Text = ""
        HtmlEditor1.InnerHtml = ""
        HtmlEditor2.InnerHtml = ""
        lblAttach.Text = ""
        AttachFileName = ""
        MailPriority = ""
        SaveAttachmentToolStripMenuItem.Enabled = False
    End Sub

    '*****************************
    'Fits the header group, the tab control and both editors to the window
    '*****************************
    Sub proSetResize()
        If Me.ClientSize.Width <= GroupBox1.Left Or Me.ClientSize.Height <= TabControl1.Top Then Exit Sub
        GroupBox1.Width = Me.ClientSize.Width - GroupBox1.Left
        TabControl1.Width = Me.ClientSize.Width - TabControl1.Left
        TabControl1.Height = Me.ClientSize.Height - TabControl1.Top
        HtmlEditor1.Size = TabPage2.ClientSize
        HtmlEditor2.Size = TabPage1.ClientSize
    End Sub

    ' Enter moves to the next field, as in NewAccounts.
    Private Sub pro_sendKey(ByVal Str_chr As String)
        If Asc(Str_chr) = Keys.Enter Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

End Class

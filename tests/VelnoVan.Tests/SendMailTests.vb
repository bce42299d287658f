Imports System.IO
Imports System.Text
Imports System.Xml
Imports Xunit
Imports VelnoVan

''' <summary>
''' The shared window thread comes through the collection fixture, as in the receive tests.
''' </summary>
<Collection("VelnoVan windows")>
Public Class SendMailTests

    Private ReadOnly ui As UIThread

    Public Sub New(ByVal ui As UIThread)
        Me.ui = ui
    End Sub

    <Fact>
    Public Sub SendMessageReachesTheSmtpServerIsKeptInSentItemsAndComesBackOnReceive()
        ' The file is written before sending so that the path put in AttachFileName exists when
        ' the send reads it.
        Dim attachment As String = Path.Combine(Application.StartupPath, "send-test.txt")
        File.WriteAllText(attachment, "attached words")
        Using servers As New MailServers(True)
            ' This test receives later, so the account gets the POP3 port of the servers started
            ' with True.
            proNewAccount(servers.Pop3Port)

            Dim compose As NewMessage = ui.Run(Function()
                                                   Dim frm As New outLookExpress
                                                   frm.Show()
                                                   frm.StripDpDownButtonCreateMail.PerformClick()
                                                   ' The click opens a compose window, found as the
                                                   ' last visible NewMessage among the open forms.
                                                   Dim msg As NewMessage = Application.OpenForms.OfType(Of NewMessage)().Last(Function(m) m.Visible)
                                                   msg.txtSendTo.Text = Address
                                                   msg.txtSendSubject.Text = "Send test"
                                                   msg.HtmlEditor1.InnerHtml = "<b>Hello</b>"
                                                   ' Choosing high priority must put "Importance: high"
                                                   ' into the delivered text.
                                                   msg.HighToolStripMenuItem.PerformClick()
                                                   ' A picked file, listed as proAttachment lists it.
                                                   msg.AttachFileName = attachment & ","
                                                   ' The answer is set before the click so the box
                                                   ' shown during the send is pressed OK; Done ends it
                                                   ' afterwards.
                                                   Answer(Press("OK"))
                                                   msg.SendMessageToolStripMenuItem.PerformClick()
                                                   Done()
                                                   frm.Hide()
                                                   Return msg
                                               End Function)

            ' Exactly one message reached the SMTP side.
            Dim delivered As String = Assert.Single(servers.fnDelivered())
            Assert.Contains("Subject: Send test", delivered)
            Assert.Contains("Importance: high", delivered)
            Assert.Contains("<b>Hello</b>", delivered)
            Assert.Contains("filename=""send-test.txt""", delivered)
            ' The attachment travels base64-encoded, so its ASCII bytes are encoded the same way
            ' to match.
            Assert.Contains(Convert.ToBase64String(Encoding.ASCII.GetBytes("attached words")), delivered)
            ' The only stored mail is the sent copy, whose subject has no leading space, unlike a
            ' received one.
            Dim sent As XmlNode = Assert.Single(fnStoredMails().Cast(Of XmlNode)())
            Assert.Equal("Sent", sent.Attributes("folder").Value)
            Assert.Equal("Send test", sent("Subject").InnerText)
            Assert.Equal(Address, sent("SendTO").InnerText)
            ' After sending, the compose window's recipient, subject and body are cleared and the
            ' window is hidden.
            Assert.Equal("", ui.Run(Function() compose.txtSendTo.Text & compose.txtSendSubject.Text & compose.HtmlEditor1.InnerHtml))
            Assert.False(ui.Run(Function() compose.Visible))

            ' Sent to oneself: a receive stores it in the Inbox once.
            ReceiveProgress.proReceive()
            ' The second receive sees the same server message and must not store it again.
            ReceiveProgress.proReceive()
            Dim received As XmlNode = Assert.Single(fnStoredMails().Cast(Of XmlNode)().Where(Function(m) m.Attributes("folder").Value = "Receive"))
            ' Contains is used here because the received subject keeps the header's leading space.
            Assert.Contains("Send test", received("Subject").InnerText)
        End Using
    End Sub

    <Fact>
    Public Sub DraftsOutBoxAndSendRecvSendingTheChosenOutBoxMail()
        ' With False and an account on port 1 there is no POP3 server, so the receive half of
        ' Send/Recv fails and its error box is answered below.
        Using servers As New MailServers(False)
            proNewAccount(1)

            Dim lists As String()() = ui.Run(Function()
                                                 Dim frm As New outLookExpress
                                                 frm.Show()
                                                 Dim msg As New NewMessage
                                                 msg.Show()
                                                 ' The three answers are set up for the boxes the two
                                                 ' saves show, and Done clears them before Send Later
                                                 ' runs.
                                                 Answer(Press("Yes"), Press("Yes"), Press("OK"))
                                                 proCompose(msg, "Saved draft")
                                                 msg.SaveToolStripMenuItem.PerformClick()
                                                 proCompose(msg, "Saved as draft")
                                                 ' Save and then Save As on the same window leave two
                                                 ' drafts, checked as two subjects.
                                                 msg.SaveAsToolStripMenuItem.PerformClick()
                                                 Done()
                                                 proCompose(msg, "Later")
                                                 ' Send Later only queues the mail in the OutBox;
                                                 ' nothing is delivered yet.
                                                 msg.SendLaterToolStripMenuItem.PerformClick()
                                                 msg.Close()

                                                 Dim drafts As String() = fnListedSubjects(frm, "ndDraft")
                                                 Dim outBox As String() = fnListedSubjects(frm, "ndOutBox")
                                                 ' The first row is chosen right after the OutBox
                                                 ' listing, whose only mail is "Later".
                                                 proChooseMail(frm, 0)
                                                 ' No POP3 server here: the receive's error is answered.
                                                 Answer(Press("OK"))
                                                 frm.ToolStripButton1.PerformClick()
                                                 ' The list view's third column is read as it stands
                                                 ' after Send/Recv, without reselecting a folder, to
                                                 ' see the OutBox emptied.
                                                 Dim outBoxAfter As String() = frm.lvwMailDetail.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text).ToArray()
                                                 Dim sentItems As String() = fnListedSubjects(frm, "ndSentItem")
                                                 frm.Hide()
                                                 Return {drafts, outBox, outBoxAfter, sentItems}
                                             End Function)

            Assert.Equal({"Saved draft", "Saved as draft"}, lists(0))
            Assert.Equal({"Later"}, lists(1))
            ' The chosen mail leaves the OutBox, appears in Sent Items and is delivered exactly
            ' once.
            Assert.Empty(lists(2))
            Assert.Equal({"Later"}, lists(3))
            Dim delivered As String = Assert.Single(servers.fnDelivered())
            Assert.Contains("Subject: Later", delivered)
            Assert.Contains("<i>Later</i>", delivered)
            ' The failed receive's progress window can close after the click returns, so the test
            ' waits for it before Done.
            Assert.True(ui.WaitFor(Function() Not Application.OpenForms.OfType(Of ReceiveProgress)().Any(), 30))
            ui.Run(Sub() Done())
        End Using
    End Sub

    <Fact>
    Public Sub EachSendCarriesOnlyItsOwnAttachments()
        Dim attachment As String = Path.Combine(Application.StartupPath, "send-test.txt")
        File.WriteAllText(attachment, "attached words")
        Using servers As New MailServers(False)
            proNewAccount(1)
            ui.Run(Sub()
                       Dim frm As New outLookExpress
                       frm.Show()
                       ' The three lists are a path with a trailing comma, an empty list and a
                       ' bare path. The subject picked for each lets its delivered text be told
                       ' apart.
                       For Each attached As String In {attachment & ",", "", attachment}
                           frm.StripDpDownButtonCreateMail.PerformClick()
                           Dim msg As NewMessage = Application.OpenForms.OfType(Of NewMessage)().Last(Function(m) m.Visible)
                           proCompose(msg, If(attached = "", "Second", If(attached = attachment, "Third", "First")))
                           ' AttachFileName is set on each new window, so each delivered message
                           ' must carry only its own list.
                           msg.AttachFileName = attached
                           Answer(Press("OK"))
                           msg.SendMessageToolStripMenuItem.PerformClick()
                           Done()
                       Next
                       frm.Hide()
                   End Sub)

            Dim delivered As String() = servers.fnDelivered()
            Assert.Equal(3, delivered.Length)
            Assert.Contains("filename=""send-test.txt""", delivered.Single(Function(m) m.Contains("Subject: First")))
            Assert.DoesNotContain("filename=", delivered.Single(Function(m) m.Contains("Subject: Second")))
            ' A list whose only path has no comma after it still attaches that file.
            Assert.Contains("filename=""send-test.txt""", delivered.Single(Function(m) m.Contains("Subject: Third")))
        End Using
    End Sub

    ''' <summary>
    ''' The italic body repeats the subject, so delivered text can be matched by both "Subject: X"
    ''' and "&lt;i&gt;X&lt;/i&gt;".
    ''' </summary>
    Private Shared Sub proCompose(ByVal msg As NewMessage, ByVal Subject As String)
        msg.txtSendTo.Text = Address
        msg.txtSendSubject.Text = Subject
        msg.HtmlEditor1.InnerHtml = "<i>" & Subject & "</i>"
    End Sub

End Class

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Xml
Imports Xunit
Imports VelnoVan

''' <summary>
''' The collection attribute gives this class the shared UIThread fixture through its constructor,
''' and xUnit runs its tests one after another with the other classes of that collection.
''' </summary>
<Collection("VelnoVan windows")>
Public Class ReceiveMailTests

    ''' <summary>
    ''' This is the window thread shared by every test of the collection; each form and control is
    ''' created and touched only through its Run.
    ''' </summary>
    Private ReadOnly ui As UIThread

    Public Sub New(ByVal ui As UIThread)
        Me.ui = ui
    End Sub

    ''' <summary>
    ''' The message is built from CRLF-separated headers with a space after each colon, and its HTML
    ''' body repeats the subject. That space is why stored header values start with one: Subject
    ''' "First" comes back as " First".
    ''' </summary>
    Private Shared Function fnMessage(ByVal Id As String, ByVal Subject As String) As String
        Return "Message-Id: <" & Id & "@example.org>" & vbCrLf & "From: ann@example.org" & vbCrLf & _
            "To: " & Address & vbCrLf & "Date: Mon, 05 Jan 2026 10:00:00 +0000" & vbCrLf & _
            "Subject: " & Subject & vbCrLf & "Content-Type: text/html" & vbCrLf & vbCrLf & _
            "<html><body><p>" & Subject & " body</p></body></html>" & vbCrLf
    End Function

    <Fact>
    Public Sub SendRecvAndTheTimerStoreEachServerMessageOnce()
        Using servers As New MailServers(True)
            proNewAccount(servers.Pop3Port)
            ' The mail sits in a maildir layout, with one unread message under new and one under
            ' cur carrying the seen flag. Both must be received, whatever their flags.
            servers.proDeliver("new/1.first", fnMessage("one", "First"))
            servers.proDeliver("cur/2.second:2,S", fnMessage("two", "Second"))

            ' The form is made, shown and its Send/Recv toolbar button clicked on the window
            ' thread, and the finished form is handed back for later steps.
            Dim frm As outLookExpress = ui.Run(Function()
                                                   Dim main As New outLookExpress
                                                   main.Show()
                                                   main.ToolStripButton1.PerformClick()
                                                   Return main
                                               End Function)
            ' The receive counts as finished once no ReceiveProgress window is open; this is
            ' polled for up to 30 seconds.
            Assert.True(ui.WaitFor(Function() Not Application.OpenForms.OfType(Of ReceiveProgress)().Any(), 30))
            ' The listed subjects keep the leading space taken from the header line.
            Assert.Equal({" First", " Second"}, ui.Run(Function() fnListedSubjects(frm, "ndInbox")))

            ' The timer's tick receives again. Nothing in the program starts Timer2: the test starts it
            ' and stops it after one tick.
            ui.Run(Sub()
                       AddHandler frm.Timer2.Tick, Sub() frm.Timer2.Stop()
                       frm.Timer2.Start()
                   End Sub)
            ' The wait needs both conditions: the timer disabled shows its tick ran, and no
            ' progress window shows the receive it started has ended.
            Assert.True(ui.WaitFor(Function() Not frm.Timer2.Enabled AndAlso Not Application.OpenForms.OfType(Of ReceiveProgress)().Any(), 30))
            ui.Run(Sub() frm.Hide())

            ' Both receives saw the same two server messages, so exactly two stored mails prove
            ' the second receive skipped each one as already stored.
            Dim mails As XmlNode() = fnStoredMails().Cast(Of XmlNode)().ToArray()
            Assert.Equal(2, mails.Length)
            Assert.Equal("Receive", mails(0).Attributes("folder").Value)
            Assert.Equal(" <one@example.org>", mails(0)("Message-Id").InnerText)
            Assert.Equal(" ann@example.org", mails(0)("From").InnerText)
            Assert.Equal(" Mon, 05 Jan 2026 10:00:00 +0000", mails(0)("Date").InnerText)
            ' The body is stored without the trailing CRLF that ends the message text.
            Assert.Equal("<html><body><p>First body</p></body></html>", mails(0)("msgBody").InnerText)
            Assert.Equal(" Second", mails(1)("Subject").InnerText)
        End Using
    End Sub

    <Fact>
    Public Sub ReceivedBodyKeepsItsLineBreaks()
        Using servers As New MailServers(True)
            proNewAccount(servers.Pop3Port)
            ' This body has a CRLF inside it, and the assertion below expects it stored as a bare
            ' LF.
            servers.proDeliver("new/1.lines", "Message-Id: <lines@example.org>" & vbCrLf & "Subject: Lines" & vbCrLf & _
                "Content-Type: text/html" & vbCrLf & vbCrLf & "<html><body>line one" & vbCrLf & "and line two</body></html>" & vbCrLf)
            ' Headers after Content-Type, and a body line starting with a dot (the server doubles it).
            servers.proDeliver("new/2.dots", "Content-Type: text/html" & vbCrLf & "Message-Id: <dots@example.org>" & vbCrLf & _
                "Subject: Dots" & vbCrLf & vbCrLf & "<html><body>up" & vbCrLf & ".5 percent</body></html>" & vbCrLf)
            ' An ordinary message after the dot case checks that the next message is still parsed
            ' from its own headers.
            servers.proDeliver("new/3.after", fnMessage("after", "After"))
            ' The receive is called directly on the test thread and runs to its end before the
            ' stored mails are read.
            ReceiveProgress.proReceive()

            Dim mails As XmlNode() = fnStoredMails().Cast(Of XmlNode)().ToArray()
            Assert.Equal(3, mails.Length)
            Assert.Equal("<html><body>line one" & vbLf & "and line two</body></html>", mails(0)("msgBody").InnerText)
            Assert.Equal(" Dots", mails(1)("Subject").InnerText)
            Assert.Equal(" <dots@example.org>", mails(1)("Message-Id").InnerText)
            ' The line the server sent dot-stuffed comes back with a single dot, and its line
            ' break is a bare LF.
            Assert.Equal("<html><body>up" & vbLf & ".5 percent</body></html>", mails(1)("msgBody").InnerText)
            Assert.Equal(" After", mails(2)("Subject").InnerText)
        End Using
    End Sub

    <Fact>
    Public Sub HeaderLinesFillTheMessageSlotCaseSensitively()
        ' Slots are sized so that index 1 is usable; slot 0 is never written and stays Nothing.
        proRedimArray(1)
        Dim receiver As New clsRetrieveMail
        ' The first line is a RETR status reply that must be ignored. "message-id" and "SUBJECT"
        ' differ only in case and must not overwrite the earlier values, and X-Other fills
        ' nothing.
        For Each line As String In {"+OK 200 octets", "Message-Id: <id@x>", "From: Ann <ann@x>", "Date: Mon, 5 Jan 2026", _
                                    "To: tester@example.org", "Subject: Hi", "message-id: <low@x>", "SUBJECT: Low", "X-Other: y"}
            receiver.proAppendReceiveMailTag(line, 1)
        Next

        ' The Message-Id goes both into the slot and into the single G_Message_Id value.
        Assert.Equal(" <id@x>", G_ArrMailID(1))
        Assert.Equal(" <id@x>", G_Message_Id)
        Assert.Equal(" Ann <ann@x>", G_ArrFrom(1))
        Assert.Equal(" Mon, 5 Jan 2026", G_ArrDate(1))
        Assert.Equal(" tester@example.org", G_ArrSendTO(1))
        Assert.Equal(" Hi", G_ArrSubject(1))
        Assert.Null(G_ArrMailID(0))
    End Sub

    <Fact>
    Public Sub BodyIsTheHtmlPartOrNothing()
        proRedimArray(2)
        Dim receiver As New clsRetrieveMail
        ' The body is whatever follows the text/html type on the same line. A text/plain part
        ' leaves the slot as an empty string, not Nothing.
        receiver.proAppendReceiveMailTag("Content-Type: text/html<html><b>x</b></html>", 1)
        receiver.proAppendReceiveMailTag("Content-Type: text/plainplain words", 2)

        Assert.Equal("<html><b>x</b></html>", G_ArrmsgBody(1))
        Assert.Equal("", G_ArrmsgBody(2))
    End Sub

    ' A POP3 server on a free port of 127.0.0.1, made the current account's, for one session: it
    ' greets, answers each command it reads with the next reply, and closes after the last one.
    Private Shared Function fnOneSession(ByVal commands As List(Of String), ByVal ParamArray replies() As String) As Thread
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint for the
        ' account before any client connects.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        proNewAccount(CType(listener.LocalEndpoint, IPEndPoint).Port)
        ' Exactly one client is served. Each reply consumes one command line first, so the number
        ' of replies fixes how many commands are recorded.
        Dim server As New Thread(Sub()
                                     Try
                                         Using client As TcpClient = listener.AcceptTcpClient()
                                             Dim stream As NetworkStream = client.GetStream()
                                             ' With the two-second read timeout, a client that
                                             ' stops sending ends the session through the Catch
                                             ' instead of blocking the thread.
                                             stream.ReadTimeout = 2000
                                             Dim reader As New StreamReader(stream)
                                             Dim writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                                             ' The greeting goes out before any command is read,
                                             ' since a POP3 client waits for it first.
                                             writer.WriteLine("+OK ready")
                                             For Each reply As String In replies
                                                 commands.Add(reader.ReadLine())
                                                 writer.WriteLine(reply)
                                             Next
                                         End Using
                                     Catch ex As Exception
                                         ' The client went away.
                                     Finally
                                         ' The listener stops whether the session ends or fails,
                                         ' so its port is released.
                                         listener.Stop()
                                     End Try
                                 End Sub) With {.IsBackground = True}
        server.Start()
        Return server
    End Function

    ' Receives on a thread of its own, as Send/Recv does, answering its message boxes; False when
    ' the receive has not ended within 20 s.
    Private Function fnReceive(ByVal shown As List(Of String)) As Boolean
        ' The answer is set up on the window thread before the receive starts, and each box it
        ' answers adds to shown, which the tests assert on.
        ui.Run(Sub() Dialogs.Answer(Dialogs.Note(shown)))
        Dim receive As New Thread(AddressOf ReceiveProgress.proReceive) With {.IsBackground = True}
        receive.Start()
        ' Join returns False if 20 s pass first, and Done runs in either case.
        Dim ended As Boolean = receive.Join(20000)
        ui.Run(Sub() Dialogs.Done())
        Return ended
    End Function

    ' A server whose PASS reply carries no count: STAT gives it, and the mail is fetched.
    <Fact>
    Public Sub PassReplyWithoutACountGoesOnToStat()
        Dim commands As New List(Of String), shown As New List(Of String)
        ' The replies go in order to USER, PASS (no message count), STAT (one message of 10
        ' octets), RETR 1 (the message ended by a lone dot) and QUIT.
        Dim server As Thread = fnOneSession(commands, "+OK", "+OK logged in", "+OK 1 10", _
            "+OK 10 octets" & vbCrLf & fnMessage("plain", "Plain") & ".", "+OK bye")

        Assert.True(fnReceive(shown))
        ' Joining the server makes the commands list complete before it is compared.
        server.Join(10000)

        Assert.Equal({"USER " & Address, "PASS " & Secret, "STAT", "RETR 1", "QUIT"}, commands)
        Assert.Empty(shown)
        Assert.Equal(" Plain", Assert.Single(fnStoredMails().Cast(Of XmlNode)())("Subject").InnerText)
    End Sub

    ' A receive that fails is reported to the user and stores nothing.
    <Fact>
    Public Sub FailuresDuringAReceiveAreShownAndStoreNothing()
        ' The connection closes in the middle of a message.
        Dim shown As New List(Of String)
        ' The fourth reply stops inside the body with no terminating dot, and the server then
        ' closes the connection.
        Dim server As Thread = fnOneSession(New List(Of String), "+OK", "+OK Mailbox open, 1 messages", "+OK 1 10", _
            "+OK 10 octets" & vbCrLf & "Subject: Cut" & vbCrLf & "Content-Type: text/html" & vbCrLf & vbCrLf & "<html>")
        ' The receive still ends in time on failure; only its message box reports the cut.
        Assert.True(fnReceive(shown))
        server.Join(10000)
        Assert.Contains("closed", Assert.Single(shown))
        Assert.Empty(fnStoredMails())

        ' The current account has no mail box in MailReader.xml.
        shown.Clear()
        server = fnOneSession(New List(Of String), "+OK", "+OK Mailbox open, 1 messages", "+OK 1 10", _
            "+OK 10 octets" & vbCrLf & fnMessage("lost", "Lost") & ".", "+OK bye")
        Dim doc As New XmlDocument
        doc.Load(Path.Combine(Application.StartupPath, "MailReader.xml"))
        ' SelectSingleNode takes the first MailBox in document order, and removing it leaves the
        ' account without a box to store into.
        Dim box As XmlNode = doc.SelectSingleNode("//MailBox")
        box.ParentNode.RemoveChild(box)
        doc.Save(Path.Combine(Application.StartupPath, "MailReader.xml"))
        Assert.True(fnReceive(shown))
        server.Join(10000)
        Assert.Single(shown)
        ' Exactly one box was shown, and the message text never reached the file.
        Assert.DoesNotContain("Lost", File.ReadAllText(Path.Combine(Application.StartupPath, "MailReader.xml")))
    End Sub

    <Fact>
    Public Sub DuplicateCheckSeesEveryStoredMailUpToTheNewest()
        ' Port 1 is enough because no server is contacted; only the stored XML is checked.
        proNewAccount(1)
        ' Both ids are stored with a leading space, as received headers are.
        clsFunction.proAppendMail(Address, "ann@example.org", "", "", " <a@x>", "A", "", "d", "Receive")
        clsFunction.proAppendMail(Address, "ann@example.org", "", "", " <b@x>", "B", "", "d", "Receive")

        ' The lookup must match with or without that leading space and must see both the first and
        ' the newest stored mail. An id never stored gives False.
        Assert.True(clsFunction.fncheckMessageID("<a@x>"))
        Assert.True(clsFunction.fncheckMessageID(" <b@x>"))
        Assert.False(clsFunction.fncheckMessageID("<c@x>"))
    End Sub

End Class

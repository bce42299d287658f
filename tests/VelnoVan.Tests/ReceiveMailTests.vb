Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Xml
Imports Xunit
Imports VelnoVan

<Collection("VelnoVan windows")>
Public Class ReceiveMailTests

    Private ReadOnly ui As UIThread

    Public Sub New(ByVal ui As UIThread)
        Me.ui = ui
    End Sub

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
            servers.proDeliver("new/1.first", fnMessage("one", "First"))
            servers.proDeliver("cur/2.second:2,S", fnMessage("two", "Second"))

            Dim frm As outLookExpress = ui.Run(Function()
                                                   Dim main As New outLookExpress
                                                   main.Show()
                                                   main.ToolStripButton1.PerformClick()
                                                   Return main
                                               End Function)
            Assert.True(ui.WaitFor(Function() Not Application.OpenForms.OfType(Of ReceiveProgress)().Any(), 30))
            Assert.Equal({" First", " Second"}, ui.Run(Function() fnListedSubjects(frm, "ndInbox")))

            ' The timer's tick receives again. Nothing in the program starts Timer2: the test starts it
            ' and stops it after one tick.
            ui.Run(Sub()
                       AddHandler frm.Timer2.Tick, Sub() frm.Timer2.Stop()
                       frm.Timer2.Start()
                   End Sub)
            Assert.True(ui.WaitFor(Function() Not frm.Timer2.Enabled AndAlso Not Application.OpenForms.OfType(Of ReceiveProgress)().Any(), 30))
            ui.Run(Sub() frm.Hide())

            Dim mails As XmlNode() = fnStoredMails().Cast(Of XmlNode)().ToArray()
            Assert.Equal(2, mails.Length)
            Assert.Equal("Receive", mails(0).Attributes("folder").Value)
            Assert.Equal(" <one@example.org>", mails(0)("Message-Id").InnerText)
            Assert.Equal(" ann@example.org", mails(0)("From").InnerText)
            Assert.Equal(" Mon, 05 Jan 2026 10:00:00 +0000", mails(0)("Date").InnerText)
            Assert.Equal("<html><body><p>First body</p></body></html>", mails(0)("msgBody").InnerText)
            Assert.Equal(" Second", mails(1)("Subject").InnerText)
        End Using
    End Sub

    <Fact>
    Public Sub ReceivedBodyKeepsItsLineBreaks()
        Using servers As New MailServers(True)
            proNewAccount(servers.Pop3Port)
            servers.proDeliver("new/1.lines", "Message-Id: <lines@example.org>" & vbCrLf & "Subject: Lines" & vbCrLf & _
                "Content-Type: text/html" & vbCrLf & vbCrLf & "<html><body>line one" & vbCrLf & "and line two</body></html>" & vbCrLf)
            ReceiveProgress.proReceive()

            Dim mail As XmlNode = Assert.Single(fnStoredMails().Cast(Of XmlNode)())
            Assert.Equal("<html><body>line one" & vbLf & "and line two</body></html>", mail("msgBody").InnerText)
        End Using
    End Sub

    <Fact>
    Public Sub HeaderLinesFillTheMessageSlotCaseSensitively()
        proRedimArray(1)
        Dim receiver As New clsRetriveMail
        For Each line As String In {"+OK 200 octets", "Message-Id: <id@x>", "From: Ann <ann@x>", "Date: Mon, 5 Jan 2026", _
                                    "To: tester@example.org", "Subject: Hi", "message-id: <low@x>", "SUBJECT: Low", "X-Other: y"}
            receiver.proAppendReceiveMailTag(line, 1)
        Next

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
        Dim receiver As New clsRetriveMail
        receiver.proAppendReceiveMailTag("Content-Type: text/html<html><b>x</b></html>", 1)
        receiver.proAppendReceiveMailTag("Content-Type: text/plainplain words", 2)

        Assert.Equal("<html><b>x</b></html>", G_ArrmsgBody(1))
        Assert.Equal("", G_ArrmsgBody(2))
    End Sub

    ' A server whose PASS reply carries no count: the session ends there, nothing is stored.
    <Fact>
    Public Sub PassReplyWithoutACountEndsTheSession()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        proNewAccount(CType(listener.LocalEndpoint, IPEndPoint).Port)
        Dim commands As New List(Of String)
        ' The replies to USER, PASS and (were it sent) STAT; a read waits 2 s at most.
        Dim server As New Thread(Sub()
                                     Try
                                         Using client As TcpClient = listener.AcceptTcpClient()
                                             Dim stream As NetworkStream = client.GetStream()
                                             stream.ReadTimeout = 2000
                                             Dim reader As New StreamReader(stream)
                                             Dim writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                                             writer.WriteLine("+OK ready")
                                             For Each reply As String In {"+OK", "+OK logged in", "+OK 1 10"}
                                                 commands.Add(reader.ReadLine())
                                                 writer.WriteLine(reply)
                                             Next
                                         End Using
                                     Catch ex As Exception
                                         ' No client came, or it sent nothing more.
                                     End Try
                                 End Sub) With {.IsBackground = True}
        server.Start()

        clsRetriveMail.proReceiveMail()
        server.Join(10000)
        listener.Stop()

        Assert.Equal({"USER " & Address, "PASS " & Secret}, commands)
        Assert.Empty(fnStoredMails())
    End Sub

    <Fact>
    Public Sub DuplicateCheckSeesEveryStoredMailUpToTheNewest()
        proNewAccount(1)
        clsFunction.proAppendMail(Address, "ann@example.org", "", "", " <a@x>", "A", "", "d", "Receive")
        clsFunction.proAppendMail(Address, "ann@example.org", "", "", " <b@x>", "B", "", "d", "Receive")

        Assert.True(clsFunction.fncheckMessageID("<a@x>"))
        Assert.True(clsFunction.fncheckMessageID(" <b@x>"))
        Assert.False(clsFunction.fncheckMessageID("<c@x>"))
    End Sub

End Class

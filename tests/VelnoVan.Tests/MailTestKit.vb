Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Xml
Imports VelnoVan

''' <summary>
''' What the mail tests share: an account stored as Tools > New Account stores it, the mail servers
''' on 127.0.0.1 and MailReader.xml read back (Dialogs answers the message boxes).
''' </summary>
Public Module MailTestKit

    Public Const Address As String = "tester@example.org"
    Public Const Secret As String = "secret"

    ' A fresh MailReader.xml holding one account, made current (NewAccounts' two calls), then read
    ' as the main window reads it at start.
    Public Sub proNewAccount(ByVal Pop3Port As Integer)
        File.Delete(Path.Combine(Application.StartupPath, "MailReader.xml"))
        clsFunction.proAppendNEWAccount(Address, "tester", Secret, Address, "127.0.0.1", "127.0.0.1", "25", CStr(Pop3Port))
        clsWriteXml.fnWriteCurrentAccount(Address, "tester", Secret, "127.0.0.1", "127.0.0.1", "25", CStr(Pop3Port), Address)
        clsFunction.fnSelectAccountDetail()
    End Sub

    ' The EMAIL elements of the account's mail box.
    Public Function fnStoredMails() As XmlNodeList
        Dim doc As New XmlDocument
        doc.Load(Path.Combine(Application.StartupPath, "MailReader.xml"))
        Return doc.SelectNodes("/Accounts/ACCOUNT_NAME[@Name='" & Address & "']/MailBox/EMAIL")
    End Function

    ' The subjects a folder's list shows, in order.
    Public Function fnListedSubjects(ByVal frm As outLookExpress, ByVal NodeName As String) As String()
        frm.TreeView2.SelectedNode = frm.TreeView2.Nodes.Find(NodeName, True)(0)
        Return frm.lvwMailDetail.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text).ToArray()
    End Function

    ' Chooses the list's row as a click does (selected and focused).
    Public Sub proChooseMail(ByVal frm As outLookExpress, ByVal Row As Integer)
        frm.lvwMailDetail.Items(Row).Focused = True
        frm.lvwMailDetail.Items(Row).Selected = True
    End Sub

End Module

''' <summary>
''' Debian's aiosmtpd on 127.0.0.1:25 (System.Web.Mail under Mono sends to port 25 only) storing
''' into a new Maildir with the handler of stubs/SmtpServer, and, when asked, the POP3 stand-in serving that Maildir on a free port.
''' Both are ended on Dispose.
''' </summary>
Public NotInheritable Class MailServers
    Implements IDisposable

    Public ReadOnly Maildir As String = Path.Combine(Path.GetTempPath(), "velnovan-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Pop3Port As Integer
    Private ReadOnly smtp As Process
    Private ReadOnly pop3 As Process

    Public Sub New(ByVal WithPop3 As Boolean)
        For Each folder As String In {"tmp", "new", "cur"}
            Directory.CreateDirectory(Path.Combine(Maildir, folder))
        Next
        ' Another run's server may still hold port 25 for a while.
        If Not fnWaitFor(Function() Not fnListening(25), 60) Then
            Throw New InvalidOperationException("127.0.0.1:25 is in use")
        End If
        smtp = fnStart("PYTHONPATH=""" & fnSmtpStandIn() & """ /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c velnovan_mailbox.StampingMailbox " & Maildir)
        If Not fnWaitFor(Function() fnListening(25), 30) Then
            Throw New InvalidOperationException("aiosmtpd did not start on 127.0.0.1:25")
        End If
        If WithPop3 Then
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Pop3Port = CType(probe.LocalEndpoint, IPEndPoint).Port
            probe.Stop()
            Dim exe As String = Path.Combine(Application.StartupPath, "Pop3Server.exe")
            pop3 = fnStart("mono """ & exe & """ 127.0.0.1 " & Pop3Port & " " & Address & " " & Secret & " " & Maildir)
            If Not fnWaitFor(Function() fnListening(Pop3Port), 30) Then
                Throw New InvalidOperationException("the POP3 stand-in did not start")
            End If
        End If
    End Sub

    ' The folder of stubs/SmtpServer, found upwards from the test's folder.
    Private Shared Function fnSmtpStandIn() As String
        Dim folder As DirectoryInfo = New DirectoryInfo(Application.StartupPath)
        Do Until Directory.Exists(Path.Combine(folder.FullName, "stubs", "SmtpServer"))
            folder = folder.Parent
        Loop
        Return Path.Combine(folder.FullName, "stubs", "SmtpServer")
    End Function

    ' The messages the SMTP server has stored, as text.
    Public Function fnDelivered() As String()
        Return Directory.GetFiles(Path.Combine(Maildir, "new")).Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    ' Stores a message in the Maildir, as the SMTP server would.
    Public Sub proDeliver(ByVal Name As String, ByVal Message As String)
        File.WriteAllText(Path.Combine(Maildir, Name), Message.Replace(vbCrLf, vbLf))
    End Sub

    ' The server runs under a shell that stops it when the shell's input closes: on Dispose, or when
    ' the test run ends in any way.
    Private Shared Function fnStart(ByVal Command As String) As Process
        Return Process.Start(New ProcessStartInfo("/bin/sh", "-c '" & Command & " & cat >/dev/null; kill $!'") With {.UseShellExecute = False, .RedirectStandardInput = True})
    End Function

    Private Shared Function fnListening(ByVal Port As Integer) As Boolean
        Try
            Using client As New TcpClient("127.0.0.1", Port)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function

    Private Shared Function fnWaitFor(ByVal condition As Func(Of Boolean), ByVal seconds As Integer) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do
            If condition() Then Return True
            Thread.Sleep(100)
        Loop While Date.Now < deadline
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each server As Process In {pop3, smtp}
            If server IsNot Nothing Then
                server.StandardInput.Close()
                server.WaitForExit()
            End If
        Next
        Directory.Delete(Maildir, True)
    End Sub

End Class

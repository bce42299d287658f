Imports System.IO
Imports System.Xml
Imports Xunit
Imports VelnoVan

''' <summary>
''' Checks three things the main window and its dialogs do. At start, the window reads the current
''' account into its label and the global settings. During a receive against a port with no server,
''' it shows the receive progress window. From the address book dialog, it stores a new contact and
''' its addresses in AddressBook.xml. Each test writes the file it depends on before showing a
''' window.
''' </summary>
<Collection("VelnoVan windows")>
Public Class MainWindowTests

    Private ReadOnly ui As UIThread

    Public Sub New(ByVal ui As UIThread)
        Me.ui = ui
    End Sub

    ' The current account, written as New Account writes it. The servers are a closed port on this machine.
    Private Shared Sub proWriteCurrentAccount(ByVal AccountName As String)
        ' Both ports are 1, the closed port the receive test relies on for its refused connection.
        clsWriteXml.fnWriteCurrentAccount(AccountName, "tester", "secret", "127.0.0.1", "127.0.0.1", "1", "1", AccountName)
    End Sub

    <Fact>
    Public Sub StartShowsTheCurrentAccount()
        proWriteCurrentAccount("tester@example.org")

        Dim shown As String = ui.Run(Function()
                                         Dim frm As New outLookExpress
                                         frm.Show()
                                         Dim text As String = frm.lblAccountOpen.Text
                                         frm.Hide()
                                         Return text
                                     End Function)

        Assert.Equal("tester@example.org", shown)
        ' Showing the window is also expected to set the globals the mail code reads.
        Assert.Equal("tester@example.org", G_EmailAddress)
        Assert.Equal("127.0.0.1", G_POP3_Server)
    End Sub

    <Fact>
    Public Sub SendRecvShowsTheReceiveWindowUntilTheReceiveEnds()
        proWriteCurrentAccount("tester@example.org")
        Dim messages As New List(Of String)

        Dim shown As Boolean = ui.Run(Function()
                                          Dim frm As New outLookExpress
                                          frm.Show()
                                          ' The one message box expected after the receive fails
                                          ' has its text added to messages and is answered OK.
                                          Dialogs.Answer(Dialogs.Note(messages))
                                          frm.ToolStripButton1.PerformClick()
                                          frm.Hide()
                                          ' This is checked right after the click: the progress
                                          ' window is still up, because the receive goes on after
                                          ' the click returns.
                                          Return Application.OpenForms.OfType(Of ReceiveProgress)().Any(Function(r) r.Visible)
                                      End Function)

        Assert.True(shown)
        ' The window is then expected to leave the open forms within 30 seconds, once the receive
        ' ends.
        Assert.True(ui.WaitFor(Function() Not Application.OpenForms.OfType(Of ReceiveProgress)().Any(), 30))
        ' Done is called only after the progress window has gone, so the answered message box is
        ' among the closed forms it disposes.
        ui.Run(Sub() Dialogs.Done())
        ' No server answers on the POP3 port: the user is told why nothing came.
        Assert.Contains("refused", Assert.Single(messages))
    End Sub

    <Fact>
    Public Sub NewContactIsStoredWithItsAddresses()
        Dim book As String = Path.Combine(Application.StartupPath, "AddressBook.xml")

        Dim result As DialogResult = ui.Run(Function()
                                                ' Deleting the book first makes the new contact the
                                                ' one with PersonId 1.
                                                If File.Exists(book) Then File.Delete(book)
                                                Using frm As New AddressBook
                                                    ' ShowDialog does not return until the form closes,
                                                    ' so the fields are filled from the Shown handler;
                                                    ' BTN_OK is expected to close the form with
                                                    ' DialogResult.OK.
                                                    AddHandler frm.Shown, Sub()
                                                                              frm.txtFname.Text = "Ada"
                                                                              frm.txtLname.Text = "Lovelace"
                                                                              frm.txtSname.Text = "Byron"
                                                                              frm.txtTitle.Text = "Countess"
                                                                              frm.txtEmail.Text = "ada@example.org"
                                                                              ' The address added with BTN_AddEmail is expected
                                                                              ' first with default 1, and the one still in the box
                                                                              ' at OK second with default 0.
                                                                              frm.BTN_AddEmail.PerformClick()
                                                                              frm.txtEmail.Text = "ada@example.net"
                                                                              frm.BTN_OK.PerformClick()
                                                                          End Sub
                                                    Return frm.ShowDialog()
                                                End Using
                                            End Function)

        Assert.Equal(DialogResult.OK, result)
        Dim doc As New XmlDocument
        doc.Load(book)
        Dim person As XmlNode = doc.SelectSingleNode("/ADDRESSES/PERSON[@PersonId='1']")
        Assert.Equal("Ada", person.Attributes("PersonName").Value)
        Assert.Equal("Lovelace", person("Lname").InnerText)
        Assert.Equal("Byron", person("Sname").InnerText)
        Assert.Equal("Countess", person("Title").InnerText)
        Dim emails As XmlNodeList = person.SelectNodes("EmailID/Email")
        Assert.Equal(2, emails.Count)
        Assert.Equal("ada@example.org", emails(0).InnerText)
        Assert.Equal("1", emails(0).Attributes("default").Value)
        Assert.Equal("ada@example.net", emails(1).InnerText)
        Assert.Equal("0", emails(1).Attributes("default").Value)
    End Sub

End Class

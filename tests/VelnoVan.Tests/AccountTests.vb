Imports System.IO
Imports System.Xml
Imports Xunit
Imports VelnoVan

<Collection("VelnoVan windows")>
Public Class AccountTests

    Private ReadOnly ui As UIThread
    ''' <summary>
    ''' The account store the application reads and writes; every test here starts without it.
    ''' </summary>
    Private Shared ReadOnly MailReader As String = Path.Combine(Application.StartupPath, "MailReader.xml")

    Public Sub New(ByVal ui As UIThread)
        Me.ui = ui
        ' xUnit builds a new instance for each test, so deleting the store here gives each test an
        ' empty start, which the single-child count in DuplicateAddressIsRefused depends on.
        If File.Exists(MailReader) Then File.Delete(MailReader)
    End Sub

    ' Fills every field of the account window as a user types them.
    Private Shared Sub proFill(ByVal frm As NewAccounts, ByVal Email As String)
        ' The passwords match and are seven characters long, so in most tests the address passed
        ' in decides whether the account is accepted.
        frm.txtAccountName.Text = "Work"
        frm.txtUserName.Text = "tester"
        frm.txtPassword.Text = "secret1"
        frm.txtRETypePassword.Text = "secret1"
        frm.txtEmail.Text = Email
        frm.txtSmtpServer.Text = "127.0.0.1"
        frm.txtPOP3.Text = "127.0.0.1"
        frm.txtSmtpPort.Text = "25"
        frm.txtPop3Port.Text = "1110"
    End Sub

    Private Shared Function fnAccount(ByVal Email As String) As XmlNode
        Dim doc As New XmlDocument
        doc.Load(MailReader)
        ' Accounts are keyed by a Name attribute that holds the address; Nothing comes back when
        ' no account has that address.
        Return doc.SelectSingleNode("/Accounts/ACCOUNT_NAME[@Name='" & Email & "']")
    End Function

    ' Opens Tools > New Account in a main window and lets the steps answer it; True when the main
    ' window takes input again afterwards and the closed account window is disposed (on Mono the
    ' finalizer of an undisposed one fails and ends the program).
    Private Function fnAnswerNewAccount(ByVal ParamArray steps() As Action(Of Form)) As Boolean
        Return ui.Run(Function()
            Dim frm As New outLookExpress
            frm.Show()
            Dim account As Form = Nothing
            ' The first step is wrapped so the dialog it receives is kept, and its IsDisposed can
            ' be checked once the click has returned.
            Dim fill As Action(Of Form) = steps(0)
            steps(0) = Sub(dlg)
                           account = dlg
                           fill(dlg)
                       End Sub
            ' The steps are registered before the click, because they answer windows that the
            ' click opens and the click returns only after they have been handled.
            Dialogs.Answer(steps)
            frm.NewAccountToolStripMenuItem.PerformClick()
            ' Both must hold: the main window is enabled again and the account window has been
            ' disposed.
            Dim enabled As Boolean = frm.Enabled AndAlso account.IsDisposed
            frm.Hide()
            Dialogs.Done()
            Return enabled
        End Function)
    End Function

    <Fact>
    Public Sub NewAccountIsStoredUnderItsAddressAndMadeCurrent()
        ' The main window's label and the current account hold something else before.
        G_EmailAddress = Nothing
        ' The label is emptied first, so the check further down proves that creating the account
        ' set it.
        ui.Run(Sub() VelnoVan.My.MyProject.Forms.outLookExpress.lblAccountOpen.Text = "")
        Dim shown As New List(Of String)
        ' The first step fills the window and presses OK; the second records the text of the
        ' message that follows.
        Assert.True(fnAnswerNewAccount(Sub(dlg)
            proFill(DirectCast(dlg, NewAccounts), "work@example.org")
            Dialogs.Press("BTN_OK")(dlg)
        End Sub, Dialogs.Note(shown)))

        Assert.Equal({"Newly Created Current Account is Activated"}, shown)

        Dim account As XmlNode = fnAccount("work@example.org")
        Assert.Equal("tester", account("USER").InnerText)
        Assert.Equal("1110", account("POP_PORT").InnerText)
        Assert.NotNull(account("MailBox"))
        ' The label and the current account follow at once.
        Assert.Equal("work@example.org", ui.Run(Function() VelnoVan.My.MyProject.Forms.outLookExpress.lblAccountOpen.Text))
        Assert.Equal("work@example.org", G_EmailAddress)
        ' The current account is written under the key the account is stored under.
        Dim current As New XmlDocument
        current.Load(Path.Combine(Application.StartupPath, "CurrentAccount.xml"))
        ' The current account's address is held as the namespace URI of the first child of that
        ' file's document element.
        Assert.Equal("work@example.org", current.DocumentElement.FirstChild.NamespaceURI)
        Assert.Equal("work@example.org", clsFunction.fnSelectAccountDetail())
    End Sub

    <Fact>
    Public Sub FieldChecksRefuseShortOrUnequalPasswordsBadAddressesAndBlankFields()
        Dim email As String = Nothing, afterShort As String = Nothing, afterMismatch As String = Nothing
        Dim shown As New List(Of String), openAfterOk As Boolean
        fnAnswerNewAccount(Sub(dlg)
            Dim frm As NewAccounts = DirectCast(dlg, NewAccounts)
            proFill(frm, "nowhere")
            ' Moving focus off a field runs its check; "nowhere" is not accepted as an address, so
            ' the field is emptied.
            frm.txtEmail.Focus()
            frm.txtSmtpServer.Focus()
            email = frm.txtEmail.Text
            frm.txtPassword.Text = "abc"
            ' Leaving the retype field with the three-character password keeps "abc" but returns
            ' focus to txtPassword.
            frm.txtRETypePassword.Focus()
            frm.txtSmtpServer.Focus()
            ' The short password is kept and the caret sent back to it.
            afterShort = frm.txtPassword.Text & " " & frm.ActiveControl.Name
            frm.txtPassword.Text = "secret1"
            ' Unequal passwords empty both fields, so afterMismatch ends up as "".
            frm.txtRETypePassword.Text = "secret2"
            frm.txtRETypePassword.Focus()
            frm.txtSmtpServer.Focus()
            afterMismatch = frm.txtPassword.Text & frm.txtRETypePassword.Text
            ' The address was emptied, so OK says so, stores nothing and keeps the window open.
            frm.txtPassword.Text = "secret1"
            frm.txtRETypePassword.Text = "secret1"
            ' The address is still empty from the first check, so OK refuses with "Please fill in
            ' every field".
            Dialogs.Press("BTN_OK")(dlg)
            ' Looked at once the click is over, as the user sees it.
            frm.BeginInvoke(New MethodInvoker(Sub()
                                                  openAfterOk = frm.Visible
                                                  Dialogs.Press("BTN_CANCEL")(dlg)
                                              End Sub))
        End Sub, Dialogs.Press("OK"), Dialogs.Press("OK"), Dialogs.Press("OK"), Dialogs.Note(shown))

        Assert.Equal({"Please fill in every field"}, shown)
        Assert.True(openAfterOk)
        Assert.Equal("", email)
        Assert.Equal("abc txtPassword", afterShort)
        Assert.Equal("", afterMismatch)
        Assert.False(File.Exists(MailReader))
    End Sub

    <Fact>
    Public Sub DuplicateAddressIsRefused()
        clsFunction.proAppendNEWAccount("Home", "tester", "secret1", "home@example.org", "127.0.0.1", "127.0.0.1", "25", "1110")
        fnAnswerNewAccount(Sub(dlg)
            ' The same address in capitals is refused, so the comparison ignores case; the store
            ' keeps its single account.
            proFill(DirectCast(dlg, NewAccounts), "HOME@example.org")
            Dialogs.Press("BTN_OK")(dlg)
            ' The window stays open for another address; the user gives up.
            Dialogs.Press("BTN_CANCEL")(dlg)
        End Sub, Dialogs.Press("OK"))

        Dim doc As New XmlDocument
        doc.Load(MailReader)
        Assert.Equal(1, doc.DocumentElement.ChildNodes.Count)
    End Sub

    <Fact>
    Public Sub AccountsListsEditsAndSelectsTheCurrentAccount()
        clsFunction.proAppendNEWAccount("Home", "tester", "secret1", "home@example.org", "127.0.0.1", "127.0.0.1", "25", "1110")
        clsFunction.proAppendNEWAccount("Work", "worker", "secret2", "work@example.org", "127.0.0.1", "127.0.0.1", "25", "1110")
        Dim listed As String = Nothing, label As String = Nothing

        ui.Run(Sub()
            Dim main As outLookExpress = VelnoVan.My.MyProject.Forms.outLookExpress
            main.Show()
            Dialogs.Answer(Sub(dlg)
                Dialogs.Press("BTN_ADD")(dlg)
                Dim lvw As ListView = Dialogs.Find(Of ListView)(dlg, "lvwAccountName")
                listed = String.Join(" ", lvw.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                lvw.Items(1).Selected = True
                lvw.Items(1).Focused = True
                Dialogs.Press("BTN_EDIT")(dlg)
                ' The edit window is the last NewAccounts in OpenForms.
                Dim edit As NewAccounts = Application.OpenForms.OfType(Of NewAccounts)().Last()
                edit.txtSmtpServer.Text = "localhost"
                Dialogs.Press("BTN_OK")(edit)
                Dialogs.Press("BTN_OK")(dlg)
            End Sub, Dialogs.Press("OK"), Dialogs.Press("OK"))
            ' Options opens the accounts window that the answer above handles; pressing OK there
            ' makes the selected account current.
            main.OptionsToolStripMenuItem.PerformClick()
            label = main.lblAccountOpen.Text
            main.Hide()
            Dialogs.Done()
        End Sub)

        Assert.Equal("home@example.org work@example.org", listed)
        Assert.Equal("localhost", fnAccount("work@example.org")("SMTP_SERVER").InnerText)
        Assert.Equal("work@example.org", label)
        ' The globals take the edited account's values, so editing and selecting reached the
        ' current account.
        Assert.Equal("worker", G_UserName)
        Assert.Equal("localhost", G_SMTP_Server)
    End Sub

End Class

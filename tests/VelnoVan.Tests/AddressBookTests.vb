Imports System.IO
Imports System.Xml
Imports Xunit
Imports VelnoVan

<Collection("VelnoVan windows")>
Public Class AddressBookTests

    Private ReadOnly ui As UIThread
    Private Shared ReadOnly Book As String = Path.Combine(Application.StartupPath, "AddressBook.xml")

    Public Sub New(ByVal ui As UIThread)
        Me.ui = ui
        If File.Exists(Book) Then File.Delete(Book)
    End Sub

    ' A contact as the AddressBook window stores it.
    Private Shared Sub proAddContact(ByVal Name As String, ByVal ParamArray Emails() As String)
        ' Creates the file with an ADDRESSES root when it is missing; each address is then added
        ' under the new person's id, with "0" as its default flag.
        If Not File.Exists(Book) Then clsWriteXml.fnWriteXmlFile("AddressBook", "", "OutLook", "ADDRESSES")
        Dim id As String = clsAddressBook.fnAppendDetail(Name, "", "", "")
        For Each email As String In Emails
            clsAddressBook.fnAppendEmailID(id, email, "0")
        Next
    End Sub

    Private Shared Function fnTree(ByVal tree As TreeView) As String
        Return String.Join(" ", tree.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text & "(" & String.Join(",", n.Nodes.Cast(Of TreeNode)().Select(Function(a) a.Text)) & ")"))
    End Function

    <Fact>
    Public Sub PaneListsContactsAddsThemAndOpensAMessageToAnAddress()
        ' The main window puts its address book pane in place when it paints.
        Dim main As outLookExpress = ui.Run(Function()
            Dim frm As New outLookExpress
            frm.Show()
            Return frm
        End Function)
        ' The pane appears only after the window paints, so the test waits outside ui.Run, giving
        ' the UI thread time to paint, with a limit of 10.
        Assert.True(ui.WaitFor(Function() main.SplitContainer2.Panel2.Controls.OfType(Of AddressBookControl)().Any(), 10))
        Dim r = ui.Run(Function()
            Dim pane As AddressBookControl = main.SplitContainer2.Panel2.Controls.OfType(Of AddressBookControl)().First()
            Dialogs.Answer(Sub(dlg)
                Dim frm As AddressBook = DirectCast(dlg, AddressBook)
                frm.txtFname.Text = "Ada"
                frm.txtEmail.Text = "ada@example.org"
                frm.BTN_OK.PerformClick()
            End Sub)
            pane.BTN_NewContact.PerformClick()
            Dialogs.Done()
            Dim added As String = fnTree(pane.TreeViewDisplay)
            ' A contact written straight to the file shows in the pane only after Refresh.
            proAddContact("Bob", "bob@example.org", "bob@example.net")
            pane.BTN_Refresh.PerformClick()
            Dim refreshed As String = fnTree(pane.TreeViewDisplay)
            ' Selecting Bob's second address opens a visible new message addressed to it.
            pane.TreeViewDisplay.SelectedNode = pane.TreeViewDisplay.Nodes(0).Nodes(1).Nodes(1)
            Dim msg As NewMessage = Application.OpenForms.OfType(Of NewMessage)().Last(Function(m) m.Visible)
            Dim sendTo As String = msg.txtSendTo.Text
            msg.Close()
            main.Hide()
            Return Tuple.Create(added, refreshed, sendTo)
        End Function)

        Assert.Equal("Ada(ada@example.org)", r.Item1)
        Assert.Equal("Ada(ada@example.org) Bob(bob@example.org,bob@example.net)", r.Item2)
        Assert.Equal("bob@example.net", r.Item3)
    End Sub

    <Fact>
    Public Sub ToCcAndBccButtonsAddThePickedAddress()
        proAddContact("Ada", "ada@example.org")
        proAddContact("Bob", "bob@example.org", "bob@example.net")
        ' Each step picks the name first and then one of that contact's addresses in the
        ' AddressList window.
        Dim pick As Func(Of String, String, Action(Of Form)) = Function(name, address) Sub(dlg)
            Dim list As AddressList = DirectCast(dlg, AddressList)
            list.lstName.SelectedItem = name
            list.lstEmailAddress.SelectedItem = address
        End Sub

        Dim r = ui.Run(Function()
            Dim frm As New NewMessage
            frm.Show()
            ' The four steps answer the four button clicks in order: two To clicks, then CC, then
            ' Bcc.
            Dialogs.Answer(pick("Bob", "bob@example.net"), pick("Ada", "ada@example.org"), pick("Bob", "bob@example.org"), pick("Ada", "ada@example.org"))
            frm.BTN_To.PerformClick()
            frm.BTN_To.PerformClick()
            frm.BTN_CC.PerformClick()
            frm.BTN_Bc.PerformClick()
            Dialogs.Done()
            Dim result = Tuple.Create(frm.txtSendTo.Text, frm.txtSendCC.Text, frm.txtSendBc.Text)
            frm.Close()
            Return result
        End Function)

        ' Each pick appends its address followed by a comma, so the two To picks add up in one
        ' field.
        Assert.Equal("ada@example.org,bob@example.net,", r.Item1)
        Assert.Equal("bob@example.org,", r.Item2)
        Assert.Equal("ada@example.org,", r.Item3)
    End Sub

    <Fact>
    Public Sub PersonIdsFollowTheContactCountAndAddressesNeedAKnownId()
        proAddContact("Ada")
        proAddContact("Bob")

        ' With two people stored, the next id is "3", one more than the number of contacts.
        Assert.Equal("3", clsAddressBook.fnGetPersonID())
        Assert.True(clsAddressBook.fnAppendEmailID("2", "bob@example.org", "1"))
        ' A blank or unknown id returns False and writes nothing, so the file keeps the single
        ' Email that id 2 received.
        Assert.False(clsAddressBook.fnAppendEmailID(" ", "nobody@example.org", "1"))
        Assert.False(clsAddressBook.fnAppendEmailID("9", "nobody@example.org", "1"))
        Dim doc As New XmlDocument
        doc.Load(Book)
        Assert.Equal("1 2", String.Join(" ", doc.SelectNodes("/ADDRESSES/PERSON/@PersonId").Cast(Of XmlNode)().Select(Function(n) n.Value)))
        Assert.Equal("bob@example.org", doc.SelectSingleNode("/ADDRESSES/PERSON[@PersonId='2']/EmailID/Email[@default='1']").InnerText)
        Assert.Equal(1, doc.SelectNodes("//Email").Count)
    End Sub

End Class

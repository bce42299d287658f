' Builds a tree of address-book names and their email addresses from AddressBook.xml in the
' application folder, and opens a message or contact form when a node is picked. proAddTreeView
' reads the file, writing a new empty one if loading fails, and adds each person under the first
' top-level node with their addresses beneath. The refresh and new-contact buttons clear the tree,
' add the "Address Book" root back, then call proAddTreeView again, because it writes into
' Nodes(0) and needs that root to exist. A selected node that passes the email check starts a new
' message to it; any other node opens the contact dialog.
Imports System.Linq
Imports System.Xml
Public Class AddressBookControl
    Private Sub AddressBookControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        proAddTreeView()

    End Sub
    Sub proAddTreeView()
        Try
            Dim xmlDoc As New Xml.XmlDocument
            Try
                xmlDoc.Load(Application.StartupPath & "\AddressBook.xml")
            Catch ex As Exception
                ' A missing or unreadable book is written anew, empty, and loaded, so only the root
                ' node shows.
                If clsWriteXml.fnWriteXmlFile("AddressBook", "comment : outlook(example software) xml", "OutLook", "ADDRESSES") Then
                    Console.WriteLine("AddressBook.xml write")
                    xmlDoc.Load(Application.StartupPath & "\AddressBook.xml")
                End If
            End Try

            Dim xmlNode As XmlNode
            ' The document element's parent is the document itself, so this selects a root element
            ' named ADDRESSES; under any other root name the result is Nothing and the outer
            ' handler reports the error.
            xmlNode = xmlDoc.DocumentElement.SelectSingleNode("../ADDRESSES")
            Dim i, j, l, m As Integer
            l = xmlNode.ChildNodes.Count()
            For i = 0 To l - 1
                ' Each person's first attribute gives its label, and each entry under its fifth
                ' child element becomes an address node, so a person with two such entries gets
                ' two child nodes.
                Me.TreeViewDisplay.Nodes(0).Nodes.Add(xmlNode.ChildNodes(i).Attributes(0).Value)
                Console.WriteLine(xmlNode.ChildNodes(i).Attributes(0).Value)
                m = xmlNode.ChildNodes(i).ChildNodes(4).ChildNodes.Count()
                For j = 0 To m - 1
                    Console.WriteLine(xmlNode.ChildNodes(i).ChildNodes(4).ChildNodes(j).InnerText)

                    Me.TreeViewDisplay.Nodes(0).Nodes(i).Nodes.Add(xmlNode.ChildNodes(i).ChildNodes(4).ChildNodes(j).InnerText)

                Next

            Next
        Catch ex As Exception
            ' A failure stops the fill part way, and nodes already added stay in the tree.
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub TreeViewDisplay_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewDisplay.AfterSelect

        If clsFunction.fnCheckEmailID(Trim(e.Node.Text)) = True Then
            Dim msg As New NewMessage
            msg.Show()
            msg.txtSendTo.Text = e.Node.Text
        Else
            Dim AB As New AddressBook
            AB.ShowDialog()

        End If

    End Sub

    Private Sub BTN_NewContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_NewContact.Click
        Dim AB As New AddressBook
        AB.ShowDialog()
        TreeViewDisplay.Nodes.Clear()
        TreeViewDisplay.Nodes.Add("Address Book")
        proAddTreeView()
    End Sub
    Private Sub BTN_Refresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Refresh.Click
        TreeViewDisplay.Nodes.Clear()
        TreeViewDisplay.Nodes.Add("Address Book")
        proAddTreeView()


    End Sub

End Class

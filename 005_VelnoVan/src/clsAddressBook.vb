' Keeps an XML address book in the application's startup folder, adding person entries and email
' addresses to them. Each function loads the file fresh, edits the document and saves it back, so
' no state is held between calls. fnAppendDetail builds a PERSON with an empty EmailID container
' and returns the id from fnGetPersonID. fnAppendEmailID needs that id to find the container and
' add an Email under it.
Option Strict Off
Option Explicit On
Imports System

Imports System.Xml
Public Class clsAddressBook

    Public Shared Function fnAppendDetail(ByVal Fname As String, ByVal Lname As String, ByVal Sname As String, ByVal Title As String) As String

        Dim objXmlDocument As XmlDocument
        Dim node As XmlNode
        Dim objXmlElementFname As XmlElement
        Dim objXmlElementLname As XmlElement
        Dim objXmlElementSname As XmlElement
        Dim objXmlElementTitle As XmlElement
        Dim objXmlElementEmail As XmlElement
        Dim objXmlElementPerson As XmlElement
        Dim PersonId As String

        objXmlDocument = New XmlDocument

        objXmlDocument.Load(Application.StartupPath & "\AddressBook.xml")
        ' Going to the parent of the root and back down matches only when the root element is
        ' named ADDRESSES; otherwise node is Nothing and the AppendChild call below throws.
        node = objXmlDocument.DocumentElement.SelectSingleNode("../ADDRESSES")
        objXmlElementPerson = objXmlDocument.CreateElement("PERSON")
        objXmlElementPerson.Attributes.Append(objXmlDocument.CreateAttribute("PersonName"))
        objXmlElementPerson.Attributes.GetNamedItem("PersonName").Value = Fname

        'appending person id
        objXmlElementPerson.Attributes.Append(objXmlDocument.CreateAttribute("PersonId"))
        ' The id is computed from a separate load taken before this person is appended, so with
        ' three children under the root the new person gets "4".
        PersonId = fnGetPersonID()
        objXmlElementPerson.Attributes.GetNamedItem("PersonId").Value = PersonId
        objXmlElementFname = objXmlDocument.CreateElement("Fname")
        objXmlElementFname.InnerText = Fname
        objXmlElementLname = objXmlDocument.CreateElement("Lname")
        objXmlElementLname.InnerText = Lname
        objXmlElementSname = objXmlDocument.CreateElement("Sname")
        objXmlElementSname.InnerText = Sname
        objXmlElementTitle = objXmlDocument.CreateElement("Title")
        objXmlElementTitle.InnerText = Title
        ' EmailID is left empty here; fnAppendEmailID fills it later by PersonId.
        objXmlElementEmail = objXmlDocument.CreateElement("EmailID")

        node.AppendChild(objXmlElementPerson)
        objXmlElementPerson.AppendChild(objXmlElementFname)
        objXmlElementPerson.AppendChild(objXmlElementLname)
        objXmlElementPerson.AppendChild(objXmlElementSname)
        objXmlElementPerson.AppendChild(objXmlElementTitle)
        objXmlElementPerson.AppendChild(objXmlElementEmail)

        ' The whole document is rewritten to the same path it was read from.
        objXmlDocument.Save(Application.StartupPath & "\AddressBook.xml")
        fnAppendDetail = PersonId

    End Function

    Public Shared Function fnGetPersonID() As String


        Dim node As XmlNode
        Dim objXmlDocument As XmlDocument
        Dim chCount As String
        Dim chCount1 As String
        Dim chCountNo As Integer

        objXmlDocument = New XmlDocument

        objXmlDocument.Load(Application.StartupPath & "\AddressBook.xml")

        chCount1 = "ADDRESSES"

        node = objXmlDocument.DocumentElement

        ' Counts every child node of the root, not only PERSON elements; the Integer is stored in
        ' a String and converted back by Val.
        chCount = node.ChildNodes.Count
        chCountNo = Val(chCount)
        ' An empty root yields id 1; five children yield 6.
        If chCountNo <= 0 Then
            chCountNo = "1"
        Else

            chCountNo += 1

        End If
        fnGetPersonID = chCountNo


    End Function

    Public Shared Function fnAppendEmailID(ByVal PersonID As String, ByVal emailId As String, ByVal setDefault As String) As Boolean

        Dim objXmlDocument As XmlDocument
        Dim node As XmlNode
        Dim objXmlElementEmail As XmlElement

        Try
            ' A blank or all-space id skips all work, so the function returns its default False.
            If Trim(PersonID) = "" Then
                GoTo line3
            End If
            objXmlDocument = New XmlDocument
            objXmlDocument.Load(Application.StartupPath & "\AddressBook.xml")

            node = objXmlDocument.DocumentElement.SelectSingleNode("../ADDRESSES/PERSON[@PersonId='" & PersonID & "']/EmailID")
            objXmlElementEmail = objXmlDocument.CreateElement("Email")
            objXmlElementEmail.Attributes.Append(objXmlDocument.CreateAttribute("default"))
            objXmlElementEmail.Attributes.GetNamedItem("default").Value = setDefault
            objXmlElementEmail.InnerText = emailId
            node.AppendChild(objXmlElementEmail)
            objXmlDocument.Save(Application.StartupPath & "\AddressBook.xml")
            fnAppendEmailID = True
        Catch ex As Exception
            Console.WriteLine("eMail not append")
            GoTo line9
        End Try
' Both labels fall through to End Function, so the result is True only when the save succeeded.
line9:
line3:

    End Function
End Class

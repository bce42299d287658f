''' <summary>
''' Lets the user pick a name from AddressBook.xml and then one of that person's email addresses,
''' and hands the choice back through the form's result. Loading lists the first attribute of each
''' child of the root element. Choosing a name reloads the file and lists the text of each child of
''' that person's EmailID element. Picking a non-blank address sets DialogResult to OK, which closes
''' the form when it was shown modally.
''' </summary>
Public Class AddressList
#Region "variables and proprties "
    Dim str_SendTO As String
    Dim str_SendCC As String
    Dim str_SendBc As String

    ''' <summary>
    ''' All three properties read and write the text of the selected address, so they always hold
    ''' the same value.
    ''' </summary>
    Public Property prt_sendTo() As Object
        Get
            Return lstEmailAddress.Text
        End Get
        Set(ByVal value As Object)
            lstEmailAddress.Text = value

        End Set
    End Property
    Public Property prt_sendBC() As Object
        Get
            Return lstEmailAddress.Text
        End Get
        Set(ByVal value As Object)
            lstEmailAddress.Text = value

        End Set
    End Property
    Public Property prt_sendCC() As Object
        Get
            Return lstEmailAddress.Text
        End Get
        Set(ByVal value As Object)
            lstEmailAddress.Text = value

        End Set
    End Property
#End Region
 
    Private Sub AddressList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        proAddList()

    End Sub
   
    Sub proAddList()
        lstName.Items.Clear()
        Dim xmlDoc As New Xml.XmlDocument
        xmlDoc.Load(Application.StartupPath & "\AddressBook.xml")
        Dim xmlNode As Xml.XmlNode
        xmlNode = xmlDoc.DocumentElement
        Dim i, l As Integer
        l = xmlNode.ChildNodes.Count()
        For i = 0 To l - 1
            lstName.Items.Add(xmlNode.ChildNodes(i).Attributes(0).Value)
        Next

    End Sub
    Sub proAddEmailAddress(ByVal strName As String)
        lstEmailAddress.Items.Clear()
        Dim str As String
        ' A name with an apostrophe is put in double quotes in the XPath, so O'Neil gives
        ' PERSON[@PersonName="O'Neil"]/EmailID.
        If InStr(strName, "'") > 0 Then
            str = "PERSON[@PersonName=""" & strName & """]/EmailID"
        Else
            str = "PERSON[@PersonName='" & strName & "']/EmailID"
        End If
        Dim xmlDoc As New Xml.XmlDocument
        xmlDoc.Load(Application.StartupPath & "\AddressBook.xml")
        Dim xmlNode As Xml.XmlNode
        xmlNode = xmlDoc.DocumentElement.SelectSingleNode(str)
        Dim i, l As Integer
        l = xmlNode.ChildNodes.Count()
        For i = 0 To l - 1
            lstEmailAddress.Items.Add(xmlNode.ChildNodes(i).InnerText)

        Next

    End Sub

    Private Sub lstName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstName.SelectedIndexChanged

        proAddEmailAddress(lstName.Text)


    End Sub
    Private Sub proSetMailText(ByVal txt As TextBox)
        ' The chosen address goes in front of the box's current text, so "b@x" with "a@x" selected
        ' becomes "a@x,b@x".
        txt.Text = lstEmailAddress.Text & "," & txt.Text
        BringToFront()
    End Sub

    Private Sub lstEmailAddress_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstEmailAddress.SelectedIndexChanged
        If Not Trim(lstEmailAddress.Text) = "" Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

End Class

Imports VelnoVan.Module1

''' <summary>
''' Keeps the program's mail accounts and stored mail in MailReader.xml next to the executable, and
''' sends mail over SMTP through System.Web.Mail. Most methods load MailReader.xml into an
''' XmlDocument, find an account either by its first attribute (Name) or by an XPath built from
''' G_Account_Name, then read or change nodes by position and save the file back. Account children
''' are written by proAppendNEWAccount in the order USER, PASSWORD, EMAIL, SMTP_SERVER, POP_SERVER,
''' SMTP_PORT, POP_PORT, MailBox, and the read, edit and update methods index them by that order.
''' Mail entries are EMAIL elements with attributes folder, MailId and SetDel in that order,
''' numbered 1 to n by fnGetMailID; fnCountMail and fncheckMessageID walk them by MailId. Shared
''' globals such as mail, G_Account_Name, G_EmailAddress, G_SMTP_Server, G_IndexI and the G_Arr
''' arrays carry state from one call to the next.
''' </summary>
Public Class clsFunction

    ' Process {To send Mail }
    Public Shared Function fn_SendMail(ByVal mail_To As String, _
    ByVal mail_CC As String, _
    ByVal mail_BC As String, _
    ByVal mail_from As String, _
    ByVal mail_subject As String, _
    ByVal mail_Body As String, _
    ByVal Flag_Priority As String, _
    ByVal mail_Attachment As String) As Boolean

        ' Any exception from building or sending the message lands in the Catch below and turns
        ' into a False result.
        Try
            ' With no sender the Accounts form is shown, and Exit Function returns the default
            ' False because no result was assigned.
            If Trim(mail_from) = "" Then
                Dim accounts As New Accounts
                accounts.Show()
                Exit Function
            Else
                ' A blank recipient skips the message and the SMTP call entirely, yet the function
                ' still reaches Return True.
                If Trim(mail_To) <> "" Then

                    ' Each mail starts from a fresh message, so no earlier attachments go with it.
                    mail = New Web.Mail.MailMessage
                    With mail

                        ' The sender address comes from G_EmailAddress, so mail_from only decides
                        ' whether sending goes ahead, not what the From header says.
                        .From = G_EmailAddress
                        .To = mail_To
                        .Cc = mail_CC
                        .Bcc = mail_BC
                        .Subject = mail_subject

                        ' proSetPriority and proAttachment write to the shared mail object, so
                        ' they must run after it has been replaced with the new message above.
                        proSetPriority(Flag_Priority)
                        .Body = mail_Body
                        ' Attachment files
                        If Trim(mail_Attachment) <> "" Then
                            ' proAttachment rethrows when a file cannot be attached, so the whole
                            ' call returns False and nothing is sent.
                            proAttachment(mail_Attachment)
                        End If

                        ' The body is always marked as HTML, so plain text passed in is rendered
                        ' as HTML by the receiving client.
                        .BodyFormat = Web.Mail.MailFormat.Html
                    End With

                    ' Send mail
                    Web.Mail.SmtpMail.SmtpServer = G_SMTP_Server
                    ' SmtpServer is a static setting on SmtpMail, so it is assigned right before
                    ' each send; otherwise a server set by an earlier call would be used.
                    Web.Mail.SmtpMail.Send(mail)

                End If
            End If

            Return True

        Catch ex As Exception

            ' The error goes to standard output; the write to TextWriter.Null below is discarded
            ' by that writer.
            Console.WriteLine("exception: {0}", ex.ToString())
            Console.WriteLine("**********************")
            System.IO.TextWriter.Null.WriteLine("exception: {0}", ex.ToString())
            Return False
        Finally

            ' Finally runs on every path, including the early Exit Function, so each call ends by
            ' reading a line from standard input.
            Console.WriteLine("End routine")
            Console.ReadLine()

        End Try

    End Function
    ' set property of mail(priority High,low, normal)

    Private Shared Sub proSetPriority(ByVal Flag_Priority As String)
        Try

            ' The comparisons ignore case, so "HIGH" and "High" both give High; a blank flag gives
            ' Normal, and any other text leaves the priority as the message already had it.
            If UCase(Flag_Priority) = UCase("High") Then

                mail.Priority = Web.Mail.MailPriority.High

            ElseIf UCase(Flag_Priority) = UCase("low") Then

                mail.Priority = Web.Mail.MailPriority.Low

            ElseIf UCase(Flag_Priority) = UCase("normal") Or Trim(Flag_Priority) = "" Then

                mail.Priority = Web.Mail.MailPriority.Normal

            End If
        Catch ex As Exception
            Console.WriteLine(ex.InnerException)
        End Try
    End Sub
    ' Process {attachment File path set}

    Private Shared Sub proAttachment(ByVal mail_Attachment As String)
        Try

            ' The list is split recursively on commas. For "a.txt,b.txt" the first call attaches
            ' "a.txt" and recurses on "b.txt"; that has no comma, so it is retried as "b.txt,",
            ' which attaches "b.txt" and recurses on an empty string, where the recursion stops.
            If InStr(mail_Attachment, ",") > 0 Then

                ' Paths are not trimmed, so in "a.txt, b.txt" the second file is looked up as "
                ' b.txt" with a leading space.
                Dim FilePath As String = Mid(mail_Attachment, 1, InStr(mail_Attachment, ",") - 1)
                ' Len of the whole string is only an upper bound for the length; Mid stops at the
                ' end of the string, so this yields everything after the first comma.
                mail_Attachment = Mid(mail_Attachment, InStr(mail_Attachment, ",") + 1, Len(mail_Attachment))

                mail.Attachments.Add(New Web.Mail.MailAttachment(FilePath))
                proAttachment(mail_Attachment)
            ElseIf Trim(mail_Attachment) <> "" Then
                ' The last path, when no comma ends it.
                proAttachment(mail_Attachment & ",")
            End If
        Catch ex As Exception
            ' A file that cannot be attached fails the send, so the mail does not go without it.
            Throw
        End Try

    End Sub
    ''  function Get
    Public Shared Function GetNode(ByVal text As String, ByVal parentCollection As TreeNodeCollection) As TreeNode
        ' A depth-first search on node Text. It returns the first node whose Text matches exactly,
        ' or Nothing when no node in the tree matches or the collection is empty.
        Dim foundNode As TreeNode
        For Each childNode As TreeNode In parentCollection
            If childNode.Text = text Then
                ' A message box appears for each successful match, so callers that search often
                ' will show it each time.
                MsgBox("Node is Selected=" + text)
                Return childNode
            ElseIf childNode.GetNodeCount(False) > 0 Then
                ' Only nodes with children are searched recursively. For root A with children B
                ' and C, a search for "C" checks A, descends into A.Nodes, skips B and returns C.
                foundNode = GetNode(text, childNode.Nodes)
            End If
            ' A result from a nested search ends the loop at once, so later siblings are never
            ' examined.
            If foundNode IsNot Nothing Then
                Exit For
            End If
        Next
        Return foundNode
    End Function

    '' function{Add ListView ITem i.ee Sub Item(s) }

    Public Shared Sub proAddListViewItems(ByVal litem As ListView, ByVal v_From As String, ByVal v_Subject As String, ByVal v_Received As String)

        ' Adds one row. The item text and tag are fixed strings, so a row can be told apart only
        ' by its sub-items.
        Dim lvi As New ListViewItem
        lvi.Text = "ValuePrincipal"
        lvi.Tag = "Your tag"
        ' Two " $ " placeholders fill the second and third columns, which places from, subject and
        ' received in the fourth to sixth columns of the list.
        lvi.SubItems.Add(New ListViewItem.ListViewSubItem(lvi, " $ "))
        lvi.SubItems.Add(New ListViewItem.ListViewSubItem(lvi, " $ "))
        lvi.SubItems.Add(New ListViewItem.ListViewSubItem(lvi, v_From))
        lvi.SubItems.Add(New ListViewItem.ListViewSubItem(lvi, v_Subject))
        lvi.SubItems.Add(New ListViewItem.ListViewSubItem(lvi, v_Received))
        litem.Items.Add(lvi)

    End Sub

    ' Reaad XMLFile (if FileChange During developer)
    Public Shared Sub ReadXML1()
        ' Streams MailReader.xml and echoes element names, attributes, text and end tags to the
        ' console. It changes nothing.
        Dim reader As System.Xml.XmlTextReader = Nothing
        Console.WriteLine("This is before the loop.")
        Try

            reader = New System.Xml.XmlTextReader(Application.StartupPath & "\MailReader.xml")
            reader.WhitespaceHandling = System.Xml.WhitespaceHandling.None
            ' MoveToContent leaves the reader on the root element, and the first Read moves past
            ' it, so the root itself is never printed.
            reader.MoveToContent()

            While (reader.Read())

                Select Case reader.NodeType
                    ' The node is an element.
                    Case Xml.XmlNodeType.Element
                        Console.WriteLine("iiii   " & reader.Name)
                        If reader.HasAttributes Then

                            ' MoveToNextAttribute leaves the reader on an attribute; the next Read
                            ' continues with the node that follows the element.
                            While reader.MoveToNextAttribute()

                                Console.Write("  {0}='{1}'", reader.Name, reader.Value)

                                '' Display Account of MailAccount
                            End While
                        End If
                        Console.WriteLine(">")

                        ' Display the text in each element.
                    Case Xml.XmlNodeType.Text
                        Console.WriteLine(reader.Value)

                        ' Display the end tag of the element.
                    Case Xml.XmlNodeType.EndElement
                        Console.WriteLine("<" + reader.Name)
                        ' Reaching the end tag of Accounts returns at once; Finally still closes
                        ' the reader.
                        If reader.Name = "Accounts" Then
                            Return
                        End If

                        Console.WriteLine(">")
                    ' With WhitespaceHandling None, whitespace is not reported. Any other node
                    ' type, such as a comment or CDATA, ends the loop.
                    Case Else
                        Exit While
                End Select
            End While

            Console.ReadLine()

        Catch ex As Exception
            Console.WriteLine("exception: {0}", ex.ToString())
            Console.WriteLine("**********************")
            System.IO.TextWriter.Null.WriteLine("exception: {0}", ex.ToString())

        Finally
            Console.WriteLine("End routine")
            Console.ReadLine()
            ' Closing here releases the file on every exit path, including the early Return.
            If Not reader Is Nothing Then reader.Close()

        End Try

    End Sub

    ' Function (set the details of an existing account as current)
    Public Shared Function fnSetExistAccountCurrent(ByVal emailAccount As String) As Boolean

        ' The matching account's fields are copied into a clsSetEmailAccount through its setters.
        ' The result is True once the loop finishes and False by default when anything throws.
        Try

            Dim clsSetAccount As New clsSetEmailAccount
            Dim XDocInput As New System.Xml.XmlDocument

            Try
                ' When the file cannot be loaded, fnWriteXmlFile is asked to create it and the
                ' load is tried once more; if creation fails, DocumentElement stays Nothing and
                ' the outer Catch is reached.
                XDocInput.Load(Application.StartupPath & "\MailReader.xml") 'Load XML file from disc
                Console.WriteLine("+++++++STart Function fnSetExistAccountCurrent+")

            Catch ex As Exception
                If clsWriteXml.fnWriteXmlFile("MailReader", "comment : Store all mails and all accounts", "Velvolio-OutLook", "Accounts") Then

                    XDocInput.Load(Application.StartupPath & "\MailReader.xml") 'Load XML file from disc
                End If

            End Try

            ' loop selectNodes Account (totalAccount count)
            Dim xEmail_Accounts As Xml.XmlNode = XDocInput.DocumentElement
            ' Each child of the root element is treated as one account, and Attributes.Item(0) is
            ' its Name.
            Dim xCount_Total_Accounts As Integer = xEmail_Accounts.ChildNodes.Count
            Dim i As Integer
            Console.WriteLine(xCount_Total_Accounts.ToString + " Total Account ")
            For i = 0 To xCount_Total_Accounts - 1
                Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).Attributes.Item(0).Value)
                ' Check Account Name and Retrive information from xml
                If UCase(Trim(xEmail_Accounts.ChildNodes.Item(i).Attributes.Item(0).Value)) = UCase(Trim(emailAccount)) Then

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).InnerText)
                    ' Field positions follow the order proAppendNEWAccount writes: 0 USER, 1
                    ' PASSWORD, 2 EMAIL, 3 SMTP_SERVER, 4 POP_SERVER, 5 SMTP_PORT, 6 POP_PORT.
                    ' Reordering children in the file shifts every value.
                    clsSetAccount.Set_Account_Name(xEmail_Accounts.ChildNodes.Item(i).Attributes.Item(0).Value)

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(0).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(0).InnerText)

                    clsSetAccount.Set_UserName(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(0).InnerText)


                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(1).Name)
                    ' Only the element name is echoed for the password, never its text.
                    Console.WriteLine("********")

                    clsSetAccount.Set_Password(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(1).InnerText)

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).InnerText)

                    clsSetAccount.Set_EmailAddress(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).InnerText)

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(3).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(3).InnerText)

                    clsSetAccount.Set_SMTP_Server(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(3).InnerText)


                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(4).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(4).InnerText)

                    clsSetAccount.Set_POP3_Server(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(4).InnerText)

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(5).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(5).InnerText)
                    clsSetAccount.Set_SMTP_Port(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(5).InnerText)

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(6).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(6).InnerText)

                    clsSetAccount.Set_POP3_Port(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(6).InnerText)
                    ' EXIST account set currect Value

                End If
            Next
            ' True is returned even when no account matched, so it shows only that the file was
            ' read.
            Return True

        Catch ex As Exception

            Console.WriteLine("exception: {0}", ex.ToString())
            Console.WriteLine("**********************")
            System.IO.TextWriter.Null.WriteLine("exception: {0}", ex.ToString())

        End Try

    End Function
    ' Function (on check mail id shoul not be Repeat while create new mail account
    Public Shared Function fnIsExistAccount(ByVal emailAccount As String) As Boolean

        ' Returns True on the first trimmed, case-insensitive Name match. A file that cannot be
        ' loaded logs the inner exception and returns the default False, which reads as "no such
        ' account".
        Try

            Dim XDocInput As New System.Xml.XmlDocument
            XDocInput.Load(Application.StartupPath & "\MailReader.xml")

            Dim xEmail_Accounts As Xml.XmlNode = XDocInput.DocumentElement
            Dim xCount_Total_Accounts As Integer = xEmail_Accounts.ChildNodes.Count
            Dim i As Integer
            Console.WriteLine(xCount_Total_Accounts.ToString + " Toatal Account ")
            For i = 0 To xCount_Total_Accounts - 1
                Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).Attributes.Item(0).Value)

                If UCase(Trim(xEmail_Accounts.ChildNodes.Item(i).Attributes.Item(0).Value)) = UCase(Trim(emailAccount)) Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Console.WriteLine(ex.InnerException)

        End Try

    End Function
    ' Function {Count Mail}


    Public Shared Function fnCountMail(ByVal RequiredMailTagValue As String, ByVal sentReceiveType As String, ByVal FlagDeleted As Integer) As Integer


        ' No Try here, so a missing file or missing mailbox throws to the caller.
        Dim XDocInput As New System.Xml.XmlDocument
        XDocInput.Load(Application.StartupPath & "\MailReader.xml")
        Dim clsAccount As New clsSetEmailAccount
        clsAccount.Get_EmailAddress()
        ' Unlike the loops above, this XPath match on Name is exact and case-sensitive, so
        ' G_Account_Name must equal the stored Name character for character.
        Dim xPath As String = "ACCOUNT_NAME[@Name='" & Trim(G_Account_Name) & "']/MailBox"
        Dim xEmail_Accounts As Xml.XmlNode = XDocInput.DocumentElement.SelectSingleNode(xPath)
        ' The count is held as a string and converted back to a number implicitly for the
        ' comparison and the loop bound.
        Dim totalMail As String = xEmail_Accounts.ChildNodes.Count

        If totalMail <= 0 Then Return 0
        Dim mailCount As Integer
        ' Mails are looked up by MailId 1 to n, which relies on the contiguous numbering from
        ' fnGetMailID.
        For mailCount = 1 To totalMail
            Dim selectedmail As Xml.XmlNode = xEmail_Accounts.SelectSingleNode("EMAIL[@MailId='" & mailCount & "']")
            ' Attribute 0 is folder and attribute 2 is SetDel, as proAppendMail writes them; the
            ' string "0" equals FlagDeleted 0 after conversion.
            If selectedmail.Attributes.Item(0).Value = sentReceiveType And selectedmail.Attributes.Item(2).Value = FlagDeleted Then

                Console.WriteLine(selectedmail.Attributes.Item(0).Value)
                Console.WriteLine(selectedmail.Attributes.Item(2).Value)
                Dim MailTagValue As String = selectedmail.SelectSingleNode(RequiredMailTagValue).InnerText
                ' G_IndexI is the next free slot in the result arrays. With three mails in folders
                ' Inbox, OutBox and Inbox, all with SetDel 0, a call with ("Subject", "Inbox", 0)
                ' fills G_ArrSubject(0) and (1), sets G_ArrMailID(0)="1" and (1)="3", and returns
                ' 2.
                proSetArrayValue(RequiredMailTagValue, MailTagValue, G_IndexI)

                G_ArrMailID(G_IndexI) = mailCount.ToString
                G_IndexI = G_IndexI + 1
            End If
        Next
        ' The count is returned and G_IndexI is reset, so the next call starts filling at slot 0;
        ' it must be 0 on entry.
        fnCountMail = G_IndexI
        G_IndexI = 0
    End Function
    ''' <summary>
    ''' Maps a tag name to the global array that receives its text at index ii. A blank or unlisted
    ''' tag stores nothing, and errors such as an index out of range are only logged.
    ''' </summary>
    Private Shared Sub proSetArrayValue(ByVal tagValue As String, ByVal tagInnerText As String, ByVal ii As Integer)
        Try

            If tagValue = "" Then
                Exit Sub
            ElseIf tagValue = "UserName" Then
                G_ArrUser(ii) = tagInnerText
            ElseIf tagValue = "SendTO" Then
                G_ArrSendTO(ii) = tagInnerText
            ElseIf tagValue = "SendBC" Then
                G_ArrSendBC(ii) = tagInnerText
            ElseIf tagValue = "SendCC" Then
                G_ArrSendCC(ii) = tagInnerText
            ElseIf tagValue = "Subject" Then
                G_ArrSubject(ii) = tagInnerText
            ElseIf tagValue = "Date" Then
                G_ArrDate(ii) = tagInnerText
            ElseIf tagValue = "msgBody" Then
                G_ArrmsgBody(ii) = tagInnerText
            ElseIf tagValue = "From" Then
                G_ArrFrom(ii) = tagInnerText
            End If
        Catch ex As Exception
            Console.WriteLine(ex.InnerException)

        End Try
    End Sub
    ' Process Read  Current Account XMLFile 
    Public Shared Sub proReadCurrentAccountXML(ByVal lvw As System.Windows.Forms.ListView)
        ' Makes the same walk as ReadXML1, but each element name and each attribute value is also
        ' added as a separate ListView item; an account element therefore adds "ACCOUNT_NAME"
        ' followed by its Name.
        Dim reader As System.Xml.XmlTextReader = Nothing
        Console.WriteLine("This is before the loop.")
        Try

            reader = New System.Xml.XmlTextReader(Application.StartupPath & "\MailReader.xml")
            reader.WhitespaceHandling = Xml.WhitespaceHandling.None
            reader.MoveToContent()

            While (reader.Read())

                Select Case reader.NodeType
                    ' The node is an element.
                    Case Xml.XmlNodeType.Element

                        Console.WriteLine("reader.Name   " & reader.Name)
                        ' An element node has an empty Value, so this line prints only the label.
                        Console.WriteLine("reader.value   " & reader.Value)
                        lvw.Items.Add(reader.Name)
                        ' With no attributes MoveToNextAttribute returns False at once, so no
                        ' HasAttributes check is needed.
                        While reader.MoveToNextAttribute()
                            Console.Write("  {0}='{1}'", reader.Name, reader.Value)
                            lvw.Items.Add(reader.Value)
                            '' Display Account of MailAccount
                        End While
                        Console.WriteLine(">")

                        ' Display the text in each element.
                    Case Xml.XmlNodeType.Text
                        Console.WriteLine(reader.Value)

                        ' Display the end tag of the element.
                    Case Xml.XmlNodeType.EndElement
                        Console.WriteLine("<" + reader.Name)
                        If reader.Name = "Accounts" Then
                            Return
                        End If
                        Console.WriteLine(">")
                    Case Else
                        Exit While
                End Select
            End While

            Console.ReadLine()

        Catch ex As Exception
            Console.WriteLine("exception: {0}", ex.ToString())
            Console.WriteLine("**********************")
            System.IO.TextWriter.Null.WriteLine("exception: {0}", ex.ToString())

        Finally
            Console.WriteLine("End routine")
            Console.ReadLine()
            If Not reader Is Nothing Then reader.Close()

        End Try

    End Sub
    ' Count Total EmailAccounts
    Public Shared Sub proCountAccount(ByVal lvw As ListView)
        ' Fills the list with one item per account Name. Items are appended to whatever the list
        ' already holds.
        Try

            Dim XDocInput As New System.Xml.XmlDocument
            Try
                XDocInput.Load(Application.StartupPath & "\MailReader.xml")
            Catch ex As Exception
                ' A missing or unreadable file is created through fnWriteXmlFile and then loaded
                ' again.
                If clsWriteXml.fnWriteXmlFile("MailReader", "comment : outlook(Sample Company)  xml", "OutLook", "Accounts") Then

                    XDocInput.Load(Application.StartupPath & "\MailReader.xml") 'Load XML file from disc
                End If
            End Try

            Dim xEmail_Accounts As Xml.XmlNode = XDocInput.DocumentElement
            Dim xCount_Total_Accounts As Integer = xEmail_Accounts.ChildNodes.Count

            ' With no accounts the NewAccounts form is opened and the list is left untouched.
            If xCount_Total_Accounts <= 0 Then
                Dim newAccount As New NewAccounts
                newAccount.Show()
                Exit Sub
            End If

            Dim i As Integer
            For i = 0 To xCount_Total_Accounts - 1
                lvw.Items.Add(xEmail_Accounts.ChildNodes.Item(i).Attributes(0).Value)
            Next

        Catch ex As Exception

            Console.WriteLine("exception: {0}", ex.ToString())
            Console.WriteLine("**********************")
            System.IO.TextWriter.Null.WriteLine("exception: {0}", ex.ToString())

        Finally
            Console.WriteLine("End routine")
            Console.ReadLine()

        End Try

    End Sub
    ''' <summary>
    ''' The form is shown and G_flagUpdate set before the file is read, so the form opens even when
    ''' loading fails, and the function then returns the default False.
    ''' </summary>
    Public Shared Function fnEditAccountDetail(ByVal selAccount As String) As Boolean

        Try


            Dim newAccount As New NewAccounts
            newAccount.Show()
            G_flagUpdate = "True"

            Dim clsSetAccount As New clsSetEmailAccount
            Dim XDocInput As New System.Xml.XmlDocument

            XDocInput.Load(Application.StartupPath & "\MailReader.xml") 'Load XML file from disc
            Console.WriteLine("++++++++++++++STart Function fnSetExistAccountCurrent++++++++++++++++")

            ' loop selectNodes Account (totalAccount count)
            Dim xEmail_Accounts As Xml.XmlNode = XDocInput.DocumentElement
            Dim xCount_Total_Accounts As Integer = xEmail_Accounts.ChildNodes.Count
            Dim i As Integer
            Console.WriteLine(xCount_Total_Accounts.ToString + " Toatal Account ")
            For i = 0 To xCount_Total_Accounts - 1

                If UCase(Trim(xEmail_Accounts.ChildNodes.Item(i).Attributes.Item(0).Value)) = UCase(Trim(selAccount)) Then

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).InnerText)

                    ' Both the account name box and the email box take the EMAIL text at index 2;
                    ' proAppendNEWAccount stores the same value as the Name attribute, so they
                    ' agree for accounts it created.
                    newAccount.txtAccountName.Text = (xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).InnerText)
                    newAccount.txtEmail.Text = (xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).InnerText)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(0).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(0).InnerText)

                    newAccount.txtUserName.Text = (xEmail_Accounts.ChildNodes.Item(i).ChildNodes(0).InnerText)


                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(1).Name)
                    Console.WriteLine("********")

                    newAccount.txtPassword.Text = (xEmail_Accounts.ChildNodes.Item(i).ChildNodes(1).InnerText)

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(3).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(3).InnerText)

                    newAccount.txtSmtpServer.Text = (xEmail_Accounts.ChildNodes.Item(i).ChildNodes(3).InnerText)


                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(4).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(4).InnerText)

                    newAccount.txtPOP3.Text = (xEmail_Accounts.ChildNodes.Item(i).ChildNodes(4).InnerText)

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(5).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(5).InnerText)
                    newAccount.txtSmtpPort.Text = (xEmail_Accounts.ChildNodes.Item(i).ChildNodes(5).InnerText)

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(6).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(6).InnerText)

                    newAccount.txtPop3Port.Text = xEmail_Accounts.ChildNodes.Item(i).ChildNodes(6).InnerText

                    ' EXIST account set currect Value
                End If


            Next
            Return True

        Catch ex As Exception

            Console.WriteLine("exception: {0}", ex.ToString())
            Console.WriteLine("**********************")
            System.IO.TextWriter.Null.WriteLine("exception: {0}", ex.ToString())

        End Try
    End Function


    '  Function (Retrive xml account des)
    Public Shared Function fnSelectAccountDetail() As String

        ' The result is the account name held by the clsSetEmailAccount filled from
        ' CurrentAccount.xml, or Nothing when an exception is caught.
        Dim clscurrentAccount As New clsSetEmailAccount

        Dim reader As System.Xml.XmlTextReader = Nothing
        Console.WriteLine("This is before the loop.")
        Try

            Try
                ' The XmlDocument load only checks that the file parses. On failure fnWriteXmlFile
                ' is asked to create it and a reader is opened on the new file.
                reader = New System.Xml.XmlTextReader(Application.StartupPath & "\CurrentAccount.xml")

                Dim XDocInput As New System.Xml.XmlDocument
                XDocInput.Load(Application.StartupPath & "\CurrentAccount.xml")
            Catch ex As Exception
                If clsWriteXml.fnWriteXmlFile("CurrentAccount", "comment : Store all mails and all accounts", "Velvolio-OutLook", "Accounts") Then
                    reader = New System.Xml.XmlTextReader(Application.StartupPath & "\CurrentAccount.xml")

                End If
            End Try

            reader.WhitespaceHandling = System.Xml.WhitespaceHandling.None
            ' nextel holds the name of the previous node. For <USER>bob</USER> the reader gives
            ' the element USER (blank value, so nextel becomes "USER") and then the text "bob",
            ' which goes to Set_UserName; a text node's name is empty, so nextel is then cleared.
            Dim nextel As String = " "
            reader.MoveToContent()

            While (reader.Read())
                If reader.Name = "ACCOUNT_NAME" Then
                    ' For ACCOUNT_NAME the node's NamespaceURI is passed to Set_Account_Name, not
                    ' a text value.
                    clscurrentAccount.Set_Account_Name(reader.NamespaceURI)
                End If
                If Trim(reader.Value) <> "" Then
                    Select Case nextel

                        Case "ACCOUNT_NAME"
                            clscurrentAccount.Set_Account_Name(reader.NamespaceURI)
                        Case "USER"
                            clscurrentAccount.Set_UserName(reader.Value)
                        Case "PASSWORD"
                            clscurrentAccount.Set_Password(reader.Value)
                        Case "EMAIL"
                            clscurrentAccount.Set_EmailAddress(reader.Value)
                        Case "SMTP_SERVER"
                            clscurrentAccount.Set_SMTP_Server(reader.Value)
                        Case "POP_SERVER"
                            clscurrentAccount.Set_POP3_Server(reader.Value)
                        Case "SMTP_PORT"
                            clscurrentAccount.Set_SMTP_Port(reader.Value)
                        Case "POP_PORT"
                            clscurrentAccount.Set_POP3_Port(reader.Value)
                    End Select

                    ' The password value is never echoed to the console.
                    If nextel <> "PASSWORD" Then
                        Console.WriteLine(" reader.Value= " & reader.Value)
                    End If

                End If

                nextel = reader.Name

            End While

            Console.ReadLine()
            Return clscurrentAccount.Get_Account_Name

        Catch ex As Exception
            Console.WriteLine("exception: {0}", ex.ToString())
            Console.WriteLine("**********************")
            System.IO.TextWriter.Null.WriteLine("exception: {0}", ex.ToString())

        Finally
            Console.WriteLine("End routine")
            Console.ReadLine()
            ' The reader keeps CurrentAccount.xml open until closed, and an open file cannot be
            ' rewritten (New Account, Accounts).
            If Not reader Is Nothing Then reader.Close()

        End Try

    End Function
    ''' <summary>
    ''' Builds a new ACCOUNT_NAME element with its eight children and saves MailReader.xml. Errors
    ''' are shown in a message box and the file is not saved.
    ''' </summary>
    Public Shared Sub proAppendNEWAccount(ByVal ACCOUNT_NAME As String, _
                                ByVal USER As String, _
                                ByVal PASSWORD As String, _
                                ByVal EMAIL As String, _
                                ByVal SMTP_SERVER As String, _
                                ByVal POP_SERVER As String, _
                                ByVal SMTP_PORT As String, _
                                ByVal POP_PORT As String)

        Try

            Dim xmlDoc As System.Xml.XmlDocument = New System.Xml.XmlDocument
            Try

                xmlDoc.Load(Application.StartupPath & "\MailReader.xml")

            Catch ex As Exception
                ' A file that cannot be loaded is created through fnWriteXmlFile and then loaded
                ' again.
                If clsWriteXml.fnWriteXmlFile("MailReader", "comment : outlook(Sample Company) xml", "OutLook", "Accounts") Then
                    xmlDoc.Load(Application.StartupPath & "\MailReader.xml")
                End If
            End Try

            Dim RootNode As System.Xml.XmlNode
            ' From the root element ".." is the document node, so this selects the root only when
            ' it is named Accounts; otherwise RootNode is Nothing, AppendChild throws, and a
            ' message box shows the error.
            RootNode = xmlDoc.DocumentElement.SelectSingleNode("../Accounts")

            Dim elemAccount_name As System.Xml.XmlElement
            elemAccount_name = xmlDoc.CreateElement("ACCOUNT_NAME")
            elemAccount_name.Attributes.Append(xmlDoc.CreateAttribute("Name"))
            ' The Name attribute is set from EMAIL, so every Name lookup elsewhere matches on the
            ' email address. No duplicate check happens here; fnIsExistAccount provides that test.
            elemAccount_name.Attributes.GetNamedItem("Name").Value = EMAIL


            Dim elemUSER As System.Xml.XmlElement
            elemUSER = xmlDoc.CreateElement("USER")
            elemUSER.InnerText = USER

            Dim elemPASSWORD As System.Xml.XmlElement
            elemPASSWORD = xmlDoc.CreateElement("PASSWORD")
            elemPASSWORD.InnerText = PASSWORD

            Dim elemEMAIL As System.Xml.XmlElement
            elemEMAIL = xmlDoc.CreateElement("EMAIL")
            elemEMAIL.InnerText = EMAIL

            Dim elemSMTP_SERVER As System.Xml.XmlElement
            elemSMTP_SERVER = xmlDoc.CreateElement("SMTP_SERVER")
            elemSMTP_SERVER.InnerText = SMTP_SERVER

            Dim elemPOP_SERVER As System.Xml.XmlElement
            elemPOP_SERVER = xmlDoc.CreateElement("POP_SERVER")
            elemPOP_SERVER.InnerText = POP_SERVER

            Dim elemSMTP_PORT As System.Xml.XmlElement
            elemSMTP_PORT = xmlDoc.CreateElement("SMTP_PORT")
            elemSMTP_PORT.InnerText = SMTP_PORT

            Dim elemPOP_PORT As System.Xml.XmlElement
            elemPOP_PORT = xmlDoc.CreateElement("POP_PORT")
            elemPOP_PORT.InnerText = POP_PORT

            Dim elemMailBox As System.Xml.XmlElement
            elemMailBox = xmlDoc.CreateElement("MailBox")
            ' The empty MailBox is where proAppendMail later adds EMAIL entries for this account.
            elemMailBox.InnerText = ""

            ' The children are appended in a fixed order because the other methods read them by
            ' index, 0 USER through 6 POP_PORT.
            RootNode.AppendChild(elemAccount_name)
            elemAccount_name.AppendChild(elemUSER)
            elemAccount_name.AppendChild(elemPASSWORD)
            elemAccount_name.AppendChild(elemEMAIL)
            elemAccount_name.AppendChild(elemSMTP_SERVER)
            elemAccount_name.AppendChild(elemPOP_SERVER)
            elemAccount_name.AppendChild(elemSMTP_PORT)
            elemAccount_name.AppendChild(elemPOP_PORT)
            elemAccount_name.AppendChild(elemMailBox)

            xmlDoc.Save(Application.StartupPath & "\MailReader.xml")


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ' Process .. send mail or recevice mail  or outbox mail
    Public Shared Sub proAppendMail(ByVal SENDTO As String, _
                                    ByVal MailFrom As String, _
                                    ByVal MailCC As String, _
                                    ByVal MailBC As String, _
                                    ByVal MessageID As String, _
                                    ByVal MailSubject As String, _
                                    ByVal MailBody As String, _
                                    ByVal MailDate As String, _
                                    ByVal FolderType As String)

        ' Adds one EMAIL entry to the current account's MailBox and saves the file. Errors are
        ' written to the console, and nothing is saved in that case.
        Try
            If Trim(MailFrom) = "" And Trim(SENDTO) = "" Then Return
            ' Mail with a blank recipient is never stored.
            If Trim(SENDTO) = "" Then Return

            Dim XDocInput As New System.Xml.XmlDocument
            Try
                XDocInput.Load(Application.StartupPath & "\MailReader.xml") 'Load XML file from disc
                Console.WriteLine("+++++++STart Function fnSetExistAccountCurrent+")

            Catch ex As Exception
                If clsWriteXml.fnWriteXmlFile("MailReader", "comment : Store all mails and all accounts", "Velvolio-OutLook", "Accounts") Then
                    XDocInput.Load(Application.StartupPath & "\MailReader.xml") 'Load XML file from disc
                End If

            End Try


            Dim clsAccount As New clsSetEmailAccount
            clsAccount.Get_EmailAddress()
            ' The mailbox is found by exact Name equal to G_Account_Name; if none matches, the
            ' AppendChild below throws and the Catch prints the message.
            Dim xPath As String = "ACCOUNT_NAME[@Name='" & Trim(G_Account_Name) & "']/MailBox"

            Dim xEmail_Accounts As Xml.XmlNode = XDocInput.DocumentElement.SelectSingleNode(xPath)

            Dim xmlMailBox As System.Xml.XmlElement = XDocInput.CreateElement("EMAIL")

            xmlMailBox.Attributes.Append(XDocInput.CreateAttribute("folder"))
            xmlMailBox.Attributes.Append(XDocInput.CreateAttribute("MailId"))
            xmlMailBox.Attributes.Append(XDocInput.CreateAttribute("SetDel"))

            xmlMailBox.Attributes.GetNamedItem("folder").Value = FolderType
            ' fnGetMailID reloads the file from disk, where the new entry is not yet saved. With 4
            ' stored mails it returns "5".
            xmlMailBox.Attributes.GetNamedItem("MailId").Value = fnGetMailID()
            ' SetDel starts at "0", meaning not deleted. fnCountMail filters on it and
            ' proSetDeleted changes it.
            xmlMailBox.Attributes.GetNamedItem("SetDel").Value = "0"

            Dim messageIdElement As System.Xml.XmlElement
            messageIdElement = XDocInput.CreateElement("MessageID")
            ' MessageID must stay the first child, because fncheckMessageID reads ChildNodes(0).
            messageIdElement.InnerText = MessageID

            Dim From As System.Xml.XmlElement
            From = XDocInput.CreateElement("From")
            From.InnerText = MailFrom

            Dim sendToElement As System.Xml.XmlElement
            sendToElement = XDocInput.CreateElement("SendTO")
            sendToElement.InnerText = SENDTO

            Dim bc As System.Xml.XmlElement
            bc = XDocInput.CreateElement("SendBC")
            bc.InnerText = MailBC

            Dim cc As System.Xml.XmlElement
            cc = XDocInput.CreateElement("SendCC")
            cc.InnerText = MailCC

            Dim subject As System.Xml.XmlElement
            subject = XDocInput.CreateElement("Subject")
            subject.InnerText = MailSubject

            Dim flagRead As System.Xml.XmlElement
            flagRead = XDocInput.CreateElement("FlagRead")
            flagRead.InnerText = "False"

            Dim bdate As System.Xml.XmlElement
            bdate = XDocInput.CreateElement("Date")
            bdate.InnerText = MailDate

            Dim body As System.Xml.XmlElement
            body = XDocInput.CreateElement("msgBody")
            body.InnerText = MailBody

            ' The entry is attached before its children are added; all of it is written by the
            ' single Save below.
            xEmail_Accounts.AppendChild(xmlMailBox)

            xmlMailBox.AppendChild(messageIdElement)
            xmlMailBox.AppendChild(From)
            xmlMailBox.AppendChild(sendToElement)
            xmlMailBox.AppendChild(bc)
            xmlMailBox.AppendChild(cc)
            xmlMailBox.AppendChild(subject)
            xmlMailBox.AppendChild(flagRead)
            xmlMailBox.AppendChild(bdate)
            xmlMailBox.AppendChild(body)

            XDocInput.Save(Application.StartupPath & "\MailReader.xml")

        Catch ex As Exception
            Console.WriteLine(ex.Message)

        End Try
    End Sub
    ' Get Mail ID
    Public Shared Function fnGetMailID() As String
        ' Returns the mailbox count plus one: 0 mails gives "1" and 7 gives "8". IDs stay unique
        ' only while no EMAIL element is removed from the file; proSetDeleted only flags them.
        Dim XDocInput As New System.Xml.XmlDocument
        XDocInput.Load(Application.StartupPath & "\MailReader.xml")

        Dim clsAccount As New clsSetEmailAccount
        clsAccount.Get_EmailAddress()
        Dim xPath As String = "ACCOUNT_NAME[@Name='" & Trim(G_Account_Name) & "']/MailBox"

        ' No Try here, so a missing file or mailbox throws to the caller.
        Dim xEmail_Accounts As Xml.XmlNode = XDocInput.DocumentElement.SelectSingleNode(xPath)
        Dim totalMail As String = xEmail_Accounts.ChildNodes.Count
        Dim nextId As Integer = Val(totalMail)
        If nextId <= 0 Then
            nextId = "1"
        Else
            nextId = nextId + 1

        End If
        Return nextId.ToString()
    End Function

    ' Set DeleteFlag as (0) before  else (1) after delete mail
    Public Shared Sub proSetDeleted(ByVal mailID As String, ByVal deleteFlag As String)
        ' Finds the mail by account Name and MailId and writes deleteFlag into attribute 2,
        ' SetDel. The entry stays in the file. An unknown ID leaves selaccount as Nothing, and the
        ' exception goes to the caller.
        Dim clsAcc As New clsAccount

        Dim XDocInput As New System.Xml.XmlDocument
        Dim account As String = G_Account_Name
        mailID = Trim(mailID)
        XDocInput.Load(Application.StartupPath & "\MailReader.xml") 'Load XML file from disc
        Dim xEmail_Accounts As Xml.XmlElement = XDocInput.DocumentElement

        Dim xPath_account As String = "ACCOUNT_NAME[@Name='" & Trim(account) & "']/MailBox/EMAIL[@MailId='" & mailID & "']"
        Dim selaccount As Xml.XmlNode = xEmail_Accounts.SelectSingleNode(xPath_account)

        selaccount.Attributes.Item(2).Value = deleteFlag
        XDocInput.Save(Application.StartupPath & "\MailReader.xml")

    End Sub
    ' Set Send flag after Send Mail  

    Public Shared Sub proSetSent(ByVal mailID As String, ByVal SetSent As String)
        ' Overwrites attribute 0, the folder, with SetSent. pro_OutMailSend passes "Sent", so
        ' fnCountMail then counts the mail under that folder.
        Dim clsAcc As New clsAccount

        Dim XDocInput As New System.Xml.XmlDocument
        Dim account As String = G_Account_Name
        mailID = Trim(mailID)
        XDocInput.Load(Application.StartupPath & "\MailReader.xml") 'Load XML file from disc
        Dim xEmail_Accounts As Xml.XmlElement = XDocInput.DocumentElement

        Dim xPath_account As String = "ACCOUNT_NAME[@Name='" & Trim(account) & "']/MailBox/EMAIL[@MailId='" & mailID & "']"
        Dim selaccount As Xml.XmlNode = xEmail_Accounts.SelectSingleNode(xPath_account)

        selaccount.Attributes.Item(0).Value = SetSent
        XDocInput.Save(Application.StartupPath & "\MailReader.xml")

    End Sub
    ' Function (on Update Account of xml file
    Public Shared Function proUpdateSelectedAccount(ByVal selAccount As String, _
    ByVal UserName As String, _
    ByVal Password As String, _
    ByVal Email As String, _
    ByVal SmtpServer As String, _
    ByVal POP3Server As String, _
    ByVal SmtpPort As String, _
    ByVal Pop3Port As String) As Boolean


        ' Overwrites seven account fields by position and saves after each match. The Name
        ' attribute is not touched, so a changed email keeps the old Name. Returns True even
        ' without a match, and False by default when loading or saving throws.
        Try

            Dim clsSetAccount As New clsSetEmailAccount

            Dim XDocInput As New System.Xml.XmlDocument
            Dim UrlXMLFile As String = Application.StartupPath & "\MailReader.xml"
            XDocInput.Load(UrlXMLFile) 'Load XML file from disc
            Console.WriteLine("++++++++++++++STart Function fnSetExistAccountCurrent++++++++++++++++")

            Dim xEmail_Accounts As Xml.XmlNode = XDocInput.DocumentElement
            Dim xCount_Total_Accounts As Integer = xEmail_Accounts.ChildNodes.Count
            Dim i As Integer
            Console.WriteLine(xCount_Total_Accounts.ToString + " Toatal Account ")
            For i = 0 To xCount_Total_Accounts - 1

                If UCase(Trim(xEmail_Accounts.ChildNodes.Item(i).Attributes.Item(0).Value)) = UCase(Trim(selAccount)) Then

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).InnerText)

                    xEmail_Accounts.ChildNodes.Item(i).ChildNodes(2).InnerText = Email

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(0).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(0).InnerText)

                    xEmail_Accounts.ChildNodes.Item(i).ChildNodes(0).InnerText = UserName


                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(1).Name)
                    Console.WriteLine("********")

                    xEmail_Accounts.ChildNodes.Item(i).ChildNodes(1).InnerText = Password

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(3).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(3).InnerText)

                    xEmail_Accounts.ChildNodes.Item(i).ChildNodes(3).InnerText = SmtpServer


                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(4).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(4).InnerText)

                    xEmail_Accounts.ChildNodes.Item(i).ChildNodes(4).InnerText = POP3Server

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(5).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(5).InnerText)
                    xEmail_Accounts.ChildNodes.Item(i).ChildNodes(5).InnerText = SmtpPort

                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(6).Name)
                    Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).ChildNodes(6).InnerText)

                    xEmail_Accounts.ChildNodes.Item(i).ChildNodes(6).InnerText = Pop3Port

                    XDocInput.Save(Application.StartupPath & "\MailReader.xml")

                    ' EXIST account set currect Value
                End If


            Next
            Return True
        Catch ex As Exception

            Console.WriteLine("exception: {0}", ex.ToString())
            Console.WriteLine("**********************")
            System.IO.TextWriter.Null.WriteLine("exception: {0}", ex.ToString())

        End Try


    End Function

    ' Function {Check Valid emailID format}

    Public Shared Function fnCheckEmailID(ByVal emailID As String) As Boolean

        ' A blank address counts as valid, so optional fields such as CC pass. Otherwise it only
        ' requires an "@" and a "." anywhere: "a.b@c" passes and "user@host" fails.
        If Trim(emailID) <> "" Then
            If InStr(emailID, "@") > 0 And InStr(emailID, ".") > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return True
        End If
    End Function
    'Process 
    'When press toolbutton 'Sendout'

    ' Function {Send OutBox Mail


    Public Shared Sub pro_OutMailSend(ByVal mail_id As String, ByVal mail_MessageBody As String)


        ' Reads the recipients and subject of one stored mail, sends it, and marks it Sent when
        ' the send reports success.
        Try

            Dim XDocInput As New System.Xml.XmlDocument
            XDocInput.Load(Application.StartupPath & "\MailReader.xml")
            Console.WriteLine("++++++++++++++STart Function fnSetExistAccountCurrent++++++++++++++++")

            ' Val turns " 12 " into 12 before it is placed in the XPath. A missing mail leaves
            ' xEmail_Accounts as Nothing and the Catch is reached.
            Dim xEmail_Accounts As Xml.XmlNode = XDocInput.DocumentElement.SelectSingleNode("ACCOUNT_NAME[@Name='" & Trim(G_Account_Name) & "']/MailBox/EMAIL[@MailId='" & Val(mail_id) & "']")
            ' This counts the child fields of the one mail, not accounts.
            Dim xCount_Total_Accounts As Integer = xEmail_Accounts.ChildNodes.Count
            Dim SendBC As String, SendCC As String, SendTo As String, Subject As String, MailBody As String

            ' Mail outside the OutBox folder needs a Yes in the confirmation box before it is
            ' sent.
            If xEmail_Accounts.Attributes.Item(0).Value <> "OutBox" Then
                If MsgBox("Do You Want to Send Selected mail", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            Dim i As Integer
            Console.WriteLine(xCount_Total_Accounts.ToString + " Toatal Account ")
            For i = 0 To xCount_Total_Accounts - 1

                Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).Name)
                Console.WriteLine(xEmail_Accounts.ChildNodes.Item(i).InnerText)
                If xEmail_Accounts.ChildNodes.Item(i).Name = "SendTO" Then
                    SendTo = xEmail_Accounts.ChildNodes.Item(i).InnerText
                ElseIf xEmail_Accounts.ChildNodes.Item(i).Name = "SendBC" Then
                    SendBC = xEmail_Accounts.ChildNodes.Item(i).InnerText
                ElseIf xEmail_Accounts.ChildNodes.Item(i).Name = "SendCC" Then
                    SendCC = xEmail_Accounts.ChildNodes.Item(i).InnerText
                ElseIf xEmail_Accounts.ChildNodes.Item(i).Name = "Subject" Then
                    Subject = xEmail_Accounts.ChildNodes.Item(i).InnerText
                ElseIf xEmail_Accounts.ChildNodes.Item(i).Name = "msgBody" Then
                    ' The body comes from the parameter rather than the stored msgBody text; it is
                    ' set only when the mail has a msgBody child.
                    MailBody = mail_MessageBody
                End If

            Next

            ' fn_SendMail puts G_EmailAddress in From, and the " " attachment trims to blank, so
            ' nothing is attached. It also returns True when SendTo is blank, and then the mail is
            ' marked Sent without an SMTP call.
            If fn_SendMail(SendTo, SendCC, SendBC, G_EmailAddress, Subject, MailBody, "Normal", " ") Then
                proSetSent(mail_id, "Sent")
            End If

        Catch ex As Exception

            Console.WriteLine("exception: {0}", ex.ToString())
            Console.WriteLine("**********************")
            System.IO.TextWriter.Null.WriteLine("exception: {0}", ex.ToString())

        End Try

    End Sub
    ' Function (on check mail id shoul not be Repeat beforeAdd to SelectedFolder file

    Public Shared Function fncheckMessageID(ByVal messageID As String) As Boolean
        ' Compares the trimmed text of each stored mail's first child (MessageID) with messageID,
        ' case-sensitively, walking MailIds 1 to n.
        Dim RequiredMailTagValue As String = "MessageID"
        Dim XDocInput As New System.Xml.XmlDocument
        XDocInput.Load(Application.StartupPath & "\MailReader.xml")
        Dim clsAccount As New clsSetEmailAccount
        clsAccount.Get_EmailAddress()
        Dim xPath As String = "ACCOUNT_NAME[@Name='" & Trim(G_Account_Name) & "']/MailBox"
        Dim xEmail_Accounts As Xml.XmlNode = XDocInput.DocumentElement.SelectSingleNode(xPath)
        Dim totalMail As String = xEmail_Accounts.ChildNodes.Count

        ' An empty mailbox leaves the function without assigning a result, so it returns False.
        If totalMail <= 0 Then Exit Function
        Dim mailCount As Integer
        For mailCount = 1 To totalMail
            ' A gap in MailId numbering leaves selectedmail as Nothing, and the exception goes to
            ' the caller.
            Dim selectedmail As Xml.XmlNode = xEmail_Accounts.SelectSingleNode("EMAIL[@MailId='" & mailCount & "']")
            Console.WriteLine(selectedmail.ChildNodes(0).InnerText)
            If Trim(selectedmail.ChildNodes(0).InnerText) = Trim(messageID) Then
                Return True
            End If

        Next
        Return False
    End Function
End Class

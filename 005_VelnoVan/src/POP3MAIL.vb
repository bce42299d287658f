Option Strict Off
Option Explicit On 

Imports System
Imports System.IO
Imports System.Windows.Forms
Imports System.Data
Imports System.Net.Sockets
Imports System.Text
Imports System.Xml
''' <summary>
''' Passes only a message string on to ApplicationException; no inner exception is kept.
''' </summary>
Public Class Pop3Exception
    Inherits ApplicationException
    Sub New(ByVal str1 As String)
        MyBase.New(str1)
    End Sub
End Class

Public Class Pop3Message
    Public number As Long
    Public bytes As Long
    Public retrieved As Boolean
    Public message As String
End Class

Public Class POP3MAIL
End Class

Public Class clsRetrieveMail
    Inherits System.Net.Sockets.TcpClient

    Public attDir As String = "./messages/attachments/"
    Public clsSEtReceive As New clsSetEmailAccount()
    Public xDocReceive As New XmlDocument()
    Public getMailID As String
    Dim postReceive As XmlElement
    ''' <summary>
    ''' Runs one whole session in order: greeting, USER, PASS, STAT, one RETR per message, then
    ''' QUIT. Any exception ends it, and its message is shown to the user.
    ''' </summary>
    Public Shared Sub proReceiveMail()
        Dim obj_TcpClient As System.Net.Sockets.TcpClient = Nothing
        Try

            Dim clsRetrieveMail As New clsRetrieveMail()
            Dim stOutWrite As String
            Dim clsAccount As New clsAccount()
            Dim msgData As String
            Dim stIn As String

            ' Server and port come from the globals set through clsSetEmailAccount; CInt throws
            ' here if the port text is not numeric.
            obj_TcpClient = New System.Net.Sockets.TcpClient(G_POP3_Server, CInt(G_POP3_Port))

            '*******************************
            'Show the Outward Write Command
            '*******************************
            Dim st As System.IO.Stream = obj_TcpClient.GetStream()
            Dim sr As New System.IO.StreamReader(obj_TcpClient.GetStream())
            ' The greeting line must be read before USER is sent, or it would be taken as the USER
            ' reply.
            Console.WriteLine(sr.ReadLine() + " +Out Write+")

            '******************** 
            ' USER 
            '********************    
            stOutWrite = "USER " + G_EmailAddress + vbCrLf

            ' ASCII turns any non-ASCII character in the user name or password into '?'.
            Dim sendBytes As [Byte]() = System.Text.Encoding.ASCII.GetBytes(stOutWrite.ToCharArray())
            st.Write(sendBytes, 0, sendBytes.Length)
            Console.WriteLine(sr.ReadLine() + " +Out Write+")

            '********************
            ' PASSWORD
            '********************
            stOutWrite = "PASS " + G_Password + vbCrLf

            sendBytes = System.Text.Encoding.ASCII.GetBytes(stOutWrite.ToCharArray())
            st.Write(sendBytes, 0, sendBytes.Length)


            stIn = sr.ReadLine()
            Console.WriteLine(stIn)

            ' Reads the three characters after the first comma, e.g. "+OK Mailbox open, 3
            ' messages" gives " 3 " and so 3. With no comma, Mid starts at 1 and Val gives 0, so a
            ' reply such as "+OK Logged in" goes on to STAT, which gives the count.
            Console.WriteLine(Val(Mid(stIn, InStr(stIn, ",") + 1, 3)))
            Console.WriteLine(Mid(stIn, InStr(stIn, ",") + 1, 3))

            ' And does not short-circuit, so the count is parsed even when the reply does not
            ' start with "+OK Mailbox".
            If ((Mid(stIn, 1, 11) = "+OK Mailbox") And (Val(Mid(stIn, InStr(stIn, ",") + 1, 3)) <= 0)) Then
                Exit Sub
            End If

            '*****************
            ' STAT
            '*****************
            stOutWrite = "STAT" + vbCrLf

            sendBytes = System.Text.Encoding.ASCII.GetBytes(stOutWrite.ToCharArray())
            st.Write(sendBytes, 0, sendBytes.Length)


            stIn = sr.ReadLine()

            ' A STAT reply of "+OK 5 1234" leaves "5 1234", and the text before the first space
            ' gives 5. With no space after the count, Mid gets length -1 and throws.
            If (stIn.Substring(0, 3) = "+OK") Then
                Dim stCount As String
                stCount = Mid(stIn, 5, Len(stIn))
                Dim pas As Long
                pas = InStr(stCount, " ")
                stCount = Mid(stCount, 1, CInt(pas) - 1)
                If (Trim(stCount) = "") Then
                    Exit Sub
                End If
                Dim totalMail As Integer
                totalMail = Convert.ToInt32(stCount)

                '********************************************************
                'Draggging the count into Class where it redim the array
                '********************************************************
                proRedimArray(totalMail)
                '
                '********************
                ' RETR 
                '********************

                '
                '***********************
                ' READ ALL EMAILS
                '***********************

                Dim i As Integer
                ' The POP3 message number is also the array index, so this loop never fills slot
                ' 0.
                For i = 1 To totalMail

                    stOutWrite = "RETR " + CStr(i) + vbCrLf

                    sendBytes = System.Text.Encoding.ASCII.GetBytes(stOutWrite.ToCharArray())
                    st.Write(sendBytes, 0, sendBytes.Length)
                    Console.WriteLine(stIn + " +In Write+")

                    stIn = sr.ReadLine()
                    msgData = msgData + stIn + " "

                    ' A message ends at the line "." (or where the connection closes); the +OK
                    ' status line goes through the header matcher and is ignored there.
                    While (stIn IsNot Nothing AndAlso stIn <> ".")
                        Console.WriteLine(stIn + "+In Write+")
                        ' From the first Content-Type line on, every remaining line is joined with
                        ' a line feed after it and stored as one value; the header lines among them
                        ' (up to the first empty line) also go through the header matcher. A line
                        ' that the server dot-stuffed loses its first dot. stIn is already on the
                        ' terminator, so the outer loop is left.
                        If (Mid(Trim(stIn), 1, 13) = "Content-Type:") Then
                            msgData = ""
                            Dim inHeader As Boolean = True
                            While (stIn IsNot Nothing AndAlso stIn <> ".")
                                If (stIn = "") Then inHeader = False
                                If (inHeader) Then clsRetrieveMail.proAppendReceiveMailTag(stIn, i)
                                If (Mid(stIn, 1, 1) = ".") Then stIn = Mid(stIn, 2)
                                msgData = msgData + stIn + vbLf
                                stIn = sr.ReadLine()
                            End While
                            Console.WriteLine(msgData)
                            clsRetrieveMail.proAppendReceiveMailTag(msgData, i)

                            Exit While
                        End If
                        clsRetrieveMail.proAppendReceiveMailTag(stIn, i)
                        stIn = sr.ReadLine()

                    End While
                    If (stIn Is Nothing) Then Throw New Pop3Exception("The server closed the connection")

                    msgData = " "
                Next

                '***************************************************
                ' Passing the parameter to XML Write Method
                '****************************************************
                clsRetrieveMail.proAppendReceiveMailXML(totalMail)
                ' dragging onto Xml Data
                '**************************
                ' Quit the Mail port
                '**************************
                stOutWrite = "QUIT" + vbCrLf

                sendBytes = System.Text.Encoding.ASCII.GetBytes(stOutWrite.ToCharArray())
                st.Write(sendBytes, 0, sendBytes.Length)
                Console.WriteLine(stIn + " +In Write+")
                proRedimArray(1)
            Else
                Throw New Pop3Exception(stIn)
            End If


        Catch myErr As Exception
            MsgBox(myErr.Message)

        Finally
            If obj_TcpClient IsNot Nothing Then obj_TcpClient.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Reloads MailReader.xml, which drops unsaved changes in xDocReceive, and adds a new empty
    ''' EMAIL under the current account's MailBox. If the file or that node is missing, the error
    ''' goes on to the caller, so that nothing is appended to a detached EMAIL.
    ''' </summary>
    Sub proOpenMailXML()
        Try
            '*****************
            ' Open Xml File
            '*****************
            xDocReceive.XmlResolver = Nothing
            xDocReceive.Load(Application.StartupPath + "\MailReader.xml")
            getMailID = clsSEtReceive.Get_EmailAddress
            Dim nodeSub As XmlNode
            ' The account name goes through fnXPathLiteral so quotes in it cannot break the XPath.
            Dim mailBoxPath As String = "ACCOUNT_NAME[@Name=" + fnXPathLiteral(Trim(G_Account_Name)) + "]/MailBox"
            nodeSub = xDocReceive.DocumentElement.SelectSingleNode(mailBoxPath)
            postReceive = xDocReceive.CreateElement("EMAIL")
            postReceive.Attributes.Append(xDocReceive.CreateAttribute("folder"))
            postReceive.Attributes.GetNamedItem("folder").Value = "Receive"
            postReceive.Attributes.Append(xDocReceive.CreateAttribute("MailId"))
            postReceive.Attributes.GetNamedItem("MailId").Value = clsFunction.fnGetMailID()
            postReceive.Attributes.Append(xDocReceive.CreateAttribute("SetDel"))
            postReceive.Attributes.GetNamedItem("SetDel").Value = "0"
            nodeSub.AppendChild(postReceive)

        Catch ExceptErr As Exception
            Console.WriteLine(ExceptErr.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' XPath 1.0 literals have no escapes, so the quote that is absent is used as the delimiter.
    ''' With both present, O'Brien "x" becomes concat('O',"'",'Brien "x"').
    ''' </summary>
    Private Shared Function fnXPathLiteral(ByVal value As String) As String
        If (InStr(value, "'") <= 0) Then
            Return "'" + value + "'"
        End If
        If (InStr(value, """") <= 0) Then
            Return """" + value + """"
        End If
        Return "concat('" + Replace(value, "'", "',""'"",'") + "')"
    End Function

    ''' <summary>
    ''' Prefixes match case-sensitively on the trimmed line. The value keeps the text after the
    ''' colon, e.g. "Subject: Hi" stores " Hi".
    ''' </summary>
    Sub proAppendReceiveMailTag(ByVal stValue As String, ByVal ArrayIndex As Integer)
        Try
            If (Mid(Trim(stValue), 1, 11) = "Message-Id:") Then
                stValue = Mid(Trim(stValue), 12, Len(stValue))
                G_ArrMailID(ArrayIndex) = stValue
                ' Also kept as the last Message-Id seen in the session.
                G_Message_Id = stValue
            ElseIf (Mid(Trim(stValue), 1, 5) = "From:") Then
                stValue = Mid(Trim(stValue), 6, Len(stValue))
                G_ArrFrom(ArrayIndex) = stValue

            ElseIf (Mid(Trim(stValue), 1, 5) = "Date:") Then
                stValue = Mid(Trim(stValue), 6, Len(stValue))
                G_ArrDate(ArrayIndex) = stValue
            ElseIf (Mid(Trim(stValue), 1, 3) = "To:") Then
                stValue = Mid(Trim(stValue), 4, Len(stValue) - 1)
                G_ArrSendTO(ArrayIndex) = stValue

            ElseIf (Mid(Trim(stValue), 1, 8) = "Subject:") Then
                stValue = Mid(Trim(stValue), 9, Len(stValue))
                G_ArrSubject(ArrayIndex) = stValue
            ElseIf (Len(stValue) >= 13) Then

                If (Mid(Trim(stValue), 1, 13) = "Content-Type:") Then

                    ' The body is kept only when both "<html" and "</html>" occur; otherwise the
                    ' slot is set to empty text.
                    If ((InStr(stValue, "<html") <= 0) Or (InStr(stValue, "</html>") <= 0)) Then

                        stValue = ""
                    Else

                        ' For "Content-Type: text/html<html><b>x</b></html>", "<html" is at 24 and
                        ' "</html>" at 38, so 14 characters give "<html><b>x</b>", and "</html>" is
                        ' put back after them.
                        stValue = Mid(stValue, InStr(stValue, "<html"), InStr(stValue, "</html>") - InStr(stValue, "<html"))
                        stValue = stValue + "</html>"
                    End If


                    G_ArrmsgBody(ArrayIndex) = stValue

                End If
            End If
        Catch excepErr As Exception
            Console.WriteLine(excepErr.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Covers slots 1 to totalMail and adds only ids for which fncheckMessageID returns False. Each
    ''' new message gets a fresh EMAIL and its own save, so the reload in proOpenMailXML keeps the
    ''' earlier ones.
    ''' </summary>
    Sub proAppendReceiveMailXML(ByVal totalMail As Integer)
        Dim iCount As Integer

        For iCount = 1 To totalMail
        Try

                If (clsFunction.fncheckMessageID(G_ArrMailID(iCount)) = False) Then
                    proOpenMailXML()
                    Dim mailId As XmlElement
                    mailId = xDocReceive.CreateElement("Message-Id")
                    mailId.InnerText = G_ArrMailID(iCount)
                    Dim [from] As XmlElement
                    [from] = xDocReceive.CreateElement("From")
                    [from].InnerText = G_ArrFrom(iCount)
                    Dim sendTO As XmlElement
                    sendTO = xDocReceive.CreateElement("SendTO")
                    sendTO.InnerText = G_ArrSendTO(iCount)
                    Dim sendBC As XmlElement
                    sendBC = xDocReceive.CreateElement("SendBC")
                    sendBC.InnerText = G_ArrSendBC(iCount)
                    Dim sendCC As XmlElement
                    sendCC = xDocReceive.CreateElement("SendCC")
                    sendCC.InnerText = G_ArrSendCC(iCount)
                    Dim subject As XmlElement
                    subject = xDocReceive.CreateElement("Subject")
                    subject.InnerText = G_ArrSubject(iCount)
                    Dim flag As XmlElement
                    flag = xDocReceive.CreateElement("FlagRead")
                    flag.InnerText = "false"
                    Dim Dates As XmlElement
                    Dates = xDocReceive.CreateElement("Date")
                    Dates.InnerText = G_ArrDate(iCount)
                    Dim msgBody As XmlElement
                    msgBody = xDocReceive.CreateElement("msgBody")
                    msgBody.InnerText = G_ArrmsgBody(iCount)


                    ' Fixes the child order of each EMAIL element.
                    postReceive.AppendChild(mailId)
                    postReceive.AppendChild([from])
                    postReceive.AppendChild(sendTO)
                    postReceive.AppendChild(sendBC)
                    postReceive.AppendChild(sendCC)
                    postReceive.AppendChild(subject)
                    postReceive.AppendChild(flag)
                    postReceive.AppendChild(Dates)
                    postReceive.AppendChild(msgBody)
                    xDocReceive.Save(Application.StartupPath + "\MailReader.xml")



                End If

        Catch errX As Exception
            Console.WriteLine(errX.Message)
            ' The message is stored once more from a fresh load, then the loop goes on with the
            ' next one. An error here goes on to the caller.
            proOpenMailXML()
            Dim mailId As XmlElement
            mailId = xDocReceive.CreateElement("Message-Id")
            mailId.InnerText = G_ArrMailID(iCount)
            Dim [from] As XmlElement
            [from] = xDocReceive.CreateElement("From")
            [from].InnerText = G_ArrFrom(iCount)
            Dim sendTO As XmlElement
            sendTO = xDocReceive.CreateElement("SendTO")
            sendTO.InnerText = G_ArrSendTO(iCount)
            Dim sendBC As XmlElement
            sendBC = xDocReceive.CreateElement("SendBC")
            sendBC.InnerText = G_ArrSendBC(iCount)
            Dim sendCC As XmlElement
            sendCC = xDocReceive.CreateElement("SendCC")
            sendCC.InnerText = G_ArrSendCC(iCount)
            Dim subject As XmlElement
            subject = xDocReceive.CreateElement("Subject")
            subject.InnerText = G_ArrSubject(iCount)
            Dim flag As XmlElement
            flag = xDocReceive.CreateElement("FlagRead")
            flag.InnerText = "false"
            Dim Dates As XmlElement
            Dates = xDocReceive.CreateElement("Date")
            Dates.InnerText = G_ArrDate(iCount)
            Dim msgBody As XmlElement
            msgBody = xDocReceive.CreateElement("msgBody")
            msgBody.InnerText = G_ArrmsgBody(iCount)
            postReceive.AppendChild(mailId)
            postReceive.AppendChild([from])
            postReceive.AppendChild(sendTO)
            postReceive.AppendChild(sendBC)
            postReceive.AppendChild(sendCC)
            postReceive.AppendChild(subject)
            postReceive.AppendChild(flag)
            postReceive.AppendChild(Dates)
            postReceive.AppendChild(msgBody)
            xDocReceive.Save(Application.StartupPath + "\MailReader.xml")
            xDocReceive.Save(Application.StartupPath + "\MailReader.xml")
        End Try
        Next
    End Sub

End Class

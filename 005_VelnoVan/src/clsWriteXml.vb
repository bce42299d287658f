' Builds the application's XML files in the startup folder with XmlTextWriter, replacing any file
' already at that path. One function writes the current account's settings as child elements of an
' ACCOUNT_NAME element under an Accounts root. The other writes an empty document whose single
' root element is named by the caller. Each closes its writer before returning True.
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Public Class clsWriteXml
    '*******************************************************
    'This class file contain the method to write the xml
    '*******************************************************

    Sub clswritexml()

    End Sub

    ''' <summary>
    ''' Overwrites CurrentAccount.xml on each call and writes the password as plain element text.
    ''' Returns True once the file is written.
    ''' </summary>
    Shared Function fnWriteCurrentAccount(ByVal ACCOUNT_NAME As String, ByVal USER As String, ByVal PASSWORD As String, ByVal SMTP_SERVER As String, ByVal POP_SERVER As String, ByVal SMTP_PORT As String, ByVal POP_PORT As String, ByVal EMAIL As String) As Boolean

        ' Passing Nothing as the encoding writes UTF-8 and leaves the encoding attribute out of
        ' the XML declaration.
        Dim xslX As New XmlTextWriter(Application.StartupPath + "\CurrentAccount.xml", Nothing)
        Console.WriteLine(Application.StartupPath)
        xslX.WriteStartDocument()
        'build the xsl as a formatted xml
        xslX.Formatting = Formatting.Indented
        xslX.WriteComment("Commentss: Xml Current Account details")
        xslX.WriteProcessingInstruction("Instruction", "store Current Account")
        xslX.WriteStartElement("Accounts")

        ' The two-argument overload takes the account name as the element's namespace URI, not as
        ' text, so the name appears as an xmlns attribute on ACCOUNT_NAME.
        xslX.WriteStartElement("ACCOUNT_NAME", ACCOUNT_NAME)

        xslX.WriteStartElement("USER")
        xslX.WriteString(USER)
        xslX.WriteEndElement()
        xslX.WriteStartElement("PASSWORD")
        xslX.WriteString(PASSWORD)
        xslX.WriteEndElement()
        xslX.WriteStartElement("EMAIL")
        xslX.WriteString(EMAIL)
        xslX.WriteEndElement()
        xslX.WriteStartElement("SMTP_SERVER")
        xslX.WriteString(SMTP_SERVER)
        xslX.WriteEndElement()
        xslX.WriteStartElement("POP_SERVER")
        xslX.WriteString(POP_SERVER)
        xslX.WriteEndElement()
        xslX.WriteStartElement("SMTP_PORT")
        xslX.WriteString(SMTP_PORT)
        xslX.WriteEndElement()
        xslX.WriteStartElement("POP_PORT")
        xslX.WriteString(POP_PORT)
        xslX.WriteEndElement()

        ' WriteEndDocument closes the still-open ACCOUNT_NAME and Accounts elements, so no
        ' WriteEndElement is needed for them.
        xslX.WriteEndDocument()

        xslX.Close()
        Return True


    End Function
    Shared Function fnWriteXmlFile(ByVal FileName As String, ByVal WriteComment As String, ByVal WriteProcessingInstruction As String, ByVal PrincipalTag As String) As Boolean

        Try


            ' ".xml" is appended to FileName, so callers pass the bare name.
            Dim xslX As New XmlTextWriter(Application.StartupPath + "\" + FileName + ".xml", Nothing)
            Console.WriteLine(Application.StartupPath)
            xslX.WriteStartDocument()
            'build the xsl as a formatted xml
            xslX.Formatting = Formatting.Indented
            xslX.WriteComment(WriteComment)
            xslX.WriteProcessingInstruction("Instruction", WriteProcessingInstruction)
            xslX.WriteStartElement(PrincipalTag)
            xslX.WriteEndElement()
            xslX.WriteEndDocument()

            xslX.Close()
            Return True
        Catch ExceptionErr As Exception
            Console.WriteLine(ExceptionErr.Message)
            ' Exit Function sets no value, so on any error the function returns False, the Boolean
            ' default, after the message goes to the console.
            Exit Function
        End Try

    End Function


End Class

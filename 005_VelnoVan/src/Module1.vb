''' <summary>
''' The program's shared state: the current account (set and read through clsSetEmailAccount),
''' the mail arrays that a folder list or a receive fills, the outgoing MailMessage and the
''' one preview pane that the main window shows.
''' </summary>
Module Module1

    '*****************************
    'Current account
    '*****************************
    Public G_Account_Name As String
    Public G_UserName As String
    Public G_Password As String
    Public G_EmailAddress As String
    Public G_SMTP_Server As String
    Public G_POP3_Server As String
    Public G_SMTP_Port As String
    Public G_POP3_Port As String
    Public G_Message_Id As String
    ' "True" while NewAccounts edits an existing account, "False" when it adds one.
    Public G_flagUpdate As String

    '*****************************
    'Mails of a folder or of a receive, one slot per mail
    '*****************************
    Public G_IndexI As Integer
    Public G_ArrMailID() As String
    Public G_ArrFrom() As String
    Public G_ArrDate() As String
    Public G_ArrSendTO() As String
    Public G_ArrSendBC() As String
    Public G_ArrSendCC() As String
    Public G_ArrSubject() As String
    Public G_ArrmsgBody() As String
    Public G_ArrUser() As String

    ' The message that fn_SendMail makes anew, fills and sends.
    Public mail As System.Web.Mail.MailMessage

    ' The preview pane of the main window.
    Public objDisplayLayOut As New DisplayLayOut

    '*****************************
    'Gives every mail array the upper bound Count (the values are dropped)
    '*****************************
    Public Sub proRedimArray(ByVal Count As Integer)
        ReDim G_ArrMailID(Count)
        ReDim G_ArrFrom(Count)
        ReDim G_ArrDate(Count)
        ReDim G_ArrSendTO(Count)
        ReDim G_ArrSendBC(Count)
        ReDim G_ArrSendCC(Count)
        ReDim G_ArrSubject(Count)
        ReDim G_ArrmsgBody(Count)
        ReDim G_ArrUser(Count)
    End Sub

End Module

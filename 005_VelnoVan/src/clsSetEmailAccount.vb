''' <summary>
''' Keeps account settings in module-level globals rather than in instance fields, so every instance
''' reads and changes the same values. A value set through any instance is what the mail retrieval
''' code reads when it opens the POP3 connection and builds the USER and PASS commands.
''' </summary>
Public Class clsSetEmailAccount

    Private NodeName As String
    Private lvw As System.Windows.Forms.ListView

    ''' <summary>
    ''' Typed as Object but stored in a String field, so a value set here comes back converted to a
    ''' String.
    ''' </summary>
    Public Property prt_NodeName() As Object
        Get
            Return NodeName
        End Get
        Set(ByVal Value As Object)
            NodeName = Value
        End Set
    End Property
    ''' <summary>
    ''' Stores the caller's ListView reference itself, not a copy, so later use of lvw acts on that
    ''' same control.
    ''' </summary>
    Public Sub prt_lvw(ByRef lvw1 As System.Windows.Forms.ListView)
        lvw = lvw1
    End Sub
    '*****************************
    'Assigning the parameter value to global variable
    '*****************************
    Public Sub Set_Account_Name(ByVal AccountName As String)
        G_Account_Name = AccountName
    End Sub
    Public Sub Set_UserName(ByVal UserName As String)
        G_UserName = UserName
    End Sub
    Public Sub Set_Password(ByVal pwd As String)
        G_Password = pwd
    End Sub
    Public Sub Set_EmailAddress(ByVal emailAddress As String)
        G_EmailAddress = emailAddress
    End Sub
    Public Sub Set_SMTP_Server(ByVal SMTP_Server As String)
        G_SMTP_Server = SMTP_Server
    End Sub
    Public Sub Set_POP3_Server(ByVal pop3_Server As String)
        G_POP3_Server = pop3_Server
    End Sub
    Public Sub Set_SMTP_Port(ByVal smtp_Port As String)
        G_SMTP_Port = smtp_Port
    End Sub
    ''' <summary>
    ''' The port is kept as text. The receive code turns it into a number with CInt when it
    ''' connects, so a non-numeric value fails only at that point.
    ''' </summary>
    Public Sub Set_POP3_Port(ByVal pop3Port As String)
        G_POP3_Port = pop3Port
    End Sub
    '*****************************
    'Return the global variable
    '*****************************
    Public Function Get_Account_Name() As String
        Return G_Account_Name
    End Function
    Public Function Get_UserName() As String
        Return G_UserName
    End Function
    Public Function Get_Password() As String
        Return G_Password
    End Function
    Public Function Get_EmailAddress() As String
        Return G_EmailAddress
    End Function
    Public Function Get_SMTP_Server() As String
        Return G_SMTP_Server
    End Function
    Public Function Get_POP3_Server() As String
        Return G_POP3_Server
    End Function
    Public Function Get_SMTP_Port() As String
        Return G_SMTP_Port
    End Function
    Public Function Get_POP3_Port() As String
        Return G_POP3_Port
    End Function

End Class

Option Strict Off
Option Explicit On
''' <summary>
''' Holds one mail account's settings behind Get_/Set_ pairs. Until Clear runs, the string fields
''' are Nothing and both ports are 0.
''' </summary>
Public Class clsAccount

    ''' <summary>
    ''' The fields are private, so other code can read or change an account only through the methods
    ''' below, and Clear is the only method that resets them together.
    ''' </summary>
    Dim Account_Name As String
    Dim Account_User As String
    Dim Account_Pass As String
    Dim Account_Email As String
    Dim Account_SMTP_Server As String
    Dim Account_POP_Server As String
    ''' <summary>
    ''' Ports are plain Integers with no range check, so any value a caller passes, including 0 or
    ''' negatives, is kept as given.
    ''' </summary>
    Dim Account_SMTP_Port As Integer
    Dim Account_POP_Port As Integer
    Dim Account_MailDumpFile As String
    Dim Account_Default As String
    ''' <summary>
    ''' Account_Delete reads False both before and after Clear, since a new Boolean starts False.
    ''' </summary>
    Dim Account_Delete As Boolean

    ''' <summary>
    ''' Calling Clear after any Set_ call discards every value set so far, including the Default
    ''' text and the Delete flag.
    ''' </summary>
    Sub Clear()
        Account_Name = ""
        Account_User = ""
        Account_Pass = ""
        Account_Email = ""
        Account_SMTP_Server = ""
        Account_POP_Server = ""
        ' Cleared ports read -1, not 0, until a Set_ call replaces them.
        Account_SMTP_Port = -1
        Account_POP_Port = -1
        Account_MailDumpFile = ""
        ' Account_Default holds text rather than a flag, either "Default" or "".
        Account_Default = ""
        Account_Delete = False

    End Sub

    ''' <summary>
    ''' Each setter stores its argument unchanged, so passing Nothing puts a string field back to
    ''' Nothing even after Clear.
    ''' </summary>
    Sub Set_Account_Name(ByVal name As String)
        Account_Name = name

    End Sub

    Function Get_Account_Name() As String
        Get_Account_Name = Account_Name

    End Function

    Sub Set_Account_User(ByVal user As String)
        Account_User = user

    End Sub

    Function Get_Account_User() As String
        Get_Account_User = Account_User

    End Function

    Sub Set_Account_Pass(ByVal pass As String)
        Account_Pass = pass

    End Sub

    Function Get_Account_Pass() As String
        Get_Account_Pass = Account_Pass

    End Function

    Sub Set_Account_Email(ByVal email As String)
        Account_Email = email

    End Sub

    Function Get_Account_Email() As String
        Get_Account_Email = Account_Email

    End Function

    ''' <summary>
    ''' Returns Nothing on a new object, "" after Clear or Set_Account_Default(False), and "Default"
    ''' only after Set_Account_Default(True).
    ''' </summary>
    Function Get_Account_Default() As String
        Get_Account_Default = Account_Default

    End Function

    Sub Set_Account_SMTP_Server(ByVal server As String)
        Account_SMTP_Server = server

    End Sub

    Function Get_Account_SMTP_Server() As String
        Get_Account_SMTP_Server = Account_SMTP_Server

    End Function

    Sub Set_Account_POP_Server(ByVal server As String)
        Account_POP_Server = server

    End Sub

    Function Get_Account_POP_Server() As String
        Get_Account_POP_Server = Account_POP_Server

    End Function

    ''' <summary>
    ''' After Clear this port reads -1 until this setter runs, so a caller can use -1 to tell that
    ''' no port has been set since the last Clear.
    ''' </summary>
    Sub Set_Account_SMTP_Port(ByVal port As Integer)
        Account_SMTP_Port = port

    End Sub

    Function Get_Account_SMTP_Port() As Integer
        Get_Account_SMTP_Port = Account_SMTP_Port

    End Function

    Sub Set_Account_POP_Port(ByVal port As Integer)
        Account_POP_Port = port

    End Sub

    Function Get_Account_Delete() As Boolean
        Get_Account_Delete = Account_Delete

    End Function

    ''' <summary>
    ''' Returns 0 on a new object and -1 after Clear until Set_Account_POP_Port stores a value.
    ''' </summary>
    Function Get_Account_POP_Port() As Integer
        Get_Account_POP_Port = Account_POP_Port

    End Function

    ''' <summary>
    ''' The file name is stored as text only; nothing here opens it or checks that it exists.
    ''' </summary>
    Sub Set_Account_MailDumpFile(ByVal file As String)
        Account_MailDumpFile = file

    End Sub

    Function Get_Account_MailDumpFile() As String
        Get_Account_MailDumpFile = Account_MailDumpFile

    End Function

    ''' <summary>
    ''' Takes a Boolean but stores text, so Get_Account_Default returns "Default" for True and ""
    ''' for False.
    ''' </summary>
    Sub Set_Account_Default(ByVal def As Boolean)
        If def = True Then
            Account_Default = "Default"
        Else
            Account_Default = ""
        End If

    End Sub

    ''' <summary>
    ''' Unlike Set_Account_Default, this keeps the Boolean as it is, so Get_Account_Delete returns
    ''' exactly the last value passed.
    ''' </summary>
    Sub Set_Account_Delete(ByVal def As Boolean)
        Account_Delete = def

    End Sub
End Class

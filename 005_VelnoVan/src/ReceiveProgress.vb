''' <summary>
''' Shown while mail is received. The main window shows it, then starts proReceive on a thread of
''' its own; when the receive ends, every open ReceiveProgress window closes.
''' </summary>
Public Class ReceiveProgress

    ' Raised on the receive thread when proReceiveMail has returned.
    Private Shared Event ReceiveComplete()

    '*****************************
    'Receives the current account's mail (the main window runs this on a new thread)
    '*****************************
    Public Shared Sub proReceive()
        clsRetrieveMail.proReceiveMail()
        RaiseEvent ReceiveComplete()
    End Sub

    Private Sub ReceiveProgress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblReceive.Text = "Receiving mail from " & G_POP3_Server & " ..."
        AddHandler ReceiveComplete, AddressOf proReceiveComplete
    End Sub

    Private Sub ReceiveProgress_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler ReceiveComplete, AddressOf proReceiveComplete
    End Sub

    ' Called on the receive thread: the window is closed on its own thread (unless the user has
    ' closed it already).
    Private Sub proReceiveComplete()
        Try
            Me.BeginInvoke(New MethodInvoker(AddressOf proClose))
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ' A message box that is up leaves the window disabled, and a disabled window ignores Close:
    ' it is enabled first, so it closes whatever else is open.
    Private Sub proClose()
        Me.Enabled = True
        Close()
    End Sub

End Class

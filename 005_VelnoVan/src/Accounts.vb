''' <summary>
''' Lists email accounts and lets the user edit one or make one the current account. The OK handler
''' asks for confirmation, marks the focused account current through clsFunction, writes the values
''' read from a new clsSetEmailAccount to XML with clsWriteXml, and then refreshes the account label
''' on the outLookExpress form.
''' </summary>
Public Class Accounts
    Private Sub BTN_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_ADD.Click
        ' Clears the list first so that proCountAccount fills it from empty.
        lvwAccountName.Items.Clear()
        Call clsFunction.proCountAccount(lvwAccountName)
    End Sub

    Private Sub BTN_EDIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_EDIT.Click
        Try
            ' FocusedItem is Nothing when no row has focus; that exception is caught below like
            ' any other, and its message shown.
            If clsFunction.fnEditAccountDetail(lvwAccountName.FocusedItem.Text) Then
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        ' Only Ok proceeds; Cancel leaves the current account unchanged.
        If MsgBox("Do you want to Reset Current Account", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            ' Unlike the edit handler, a missing focus or blank row is checked here rather than
            ' caught.
            If lvwAccountName.FocusedItem IsNot Nothing AndAlso Trim(lvwAccountName.FocusedItem.Text) <> "" Then
                Dim objEmailClass As New clsSetEmailAccount
                ' This runs before the getters below are read, so the XML write follows the change
                ' of account.
                clsFunction.fnSetExistAccountCurrent(lvwAccountName.FocusedItem.Text)
                clsWriteXml.fnWriteCurrentAccount(objEmailClass.Get_Account_Name, objEmailClass.Get_UserName, _
                                                  objEmailClass.Get_Password, objEmailClass.Get_SMTP_Server, _
                                                  objEmailClass.Get_POP3_Server, objEmailClass.Get_SMTP_Port, _
                                                  objEmailClass.Get_POP3_Port, objEmailClass.Get_EmailAddress)
                outLookExpress.lblAccountOpen.Text = clsFunction.fnSelectAccountDetail()
                MsgBox("New account is set on : " & lvwAccountName.FocusedItem.Text)
            End If
        End If
    End Sub
    Private Sub BTN_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CANCEL.Click
        ' Dispose runs after hiding, so this form instance cannot be shown again.
        Me.Hide()
        Dispose()
    End Sub
    Private Sub Accounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class

''' <summary>
''' Dialog that either adds a mail account or saves edits to one, depending on whether the shared
''' G_flagUpdate value reads as "True" or "False". OK runs fn_Validation, then passes the fields to
''' clsFunction to append or update the stored account. A new account is also written as the current
''' account through clsWriteXml and shown on the main form's label. Enter in a text box moves focus
''' onward, and leaving the e-mail or retyped-password box checks that field at once. The form is
''' hidden rather than closed, so typed values persist between showings unless proClear empties
''' them.
''' </summary>
Public Class NewAccounts

    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click

        Dim x As New clsWriteXml
        ' The duplicate check applies only when adding, so an edited account may keep its own
        ' address; with And, not AndAlso, the lookup still runs in update mode.
        If ((clsFunction.fnIsExistAccount(Trim(Me.txtEmail.Text)) = True) And (G_flagUpdate = "False")) Then
            MsgBox("Account Mail ID is  Already Exist")
            Exit Sub
        ElseIf G_flagUpdate = "False" Then

            If fn_Validation() = True Then

                ' The account is stored first and then made current, so the main form's label at
                ' the next step reflects the new entry.
                clsFunction.proAppendNEWAccount(Me.txtAccountName.Text, Me.txtUserName.Text, Me.txtPassword.Text, Me.txtEmail.Text, Me.txtSmtpServer.Text, Me.txtPOP3.Text, Me.txtSmtpPort.Text, Me.txtPop3Port.Text)
                'update the current account config
                If clsWriteXml.fnWriteCurrentAccount(Me.txtEmail.Text, Me.txtUserName.Text, Me.txtPassword.Text, Me.txtSmtpServer.Text, Me.txtPOP3.Text, Me.txtSmtpPort.Text, Me.txtPop3Port.Text, Me.txtEmail.Text) = True Then
                    MsgBox("Newly Created Current Account is Activated")
                End If
                ' Refreshes the main form's label from clsFunction after the current account has
                ' changed.
                outLookExpress.lblAccountOpen.Text = clsFunction.fnSelectAccountDetail()
                ' Empties the fields so the hidden form opens blank the next time it is shown.
                proClear()
            Else : Exit Sub
            End If

        ElseIf G_flagUpdate = "True" Then 'to update an account
            ' Update mode skips the retyped-password check in fn_Validation, so an edit needs only
            ' the main password.
            If fn_Validation() = True Then
                clsFunction.proUpdateSelectedAccount(Me.txtAccountName.Text, Me.txtUserName.Text, Me.txtPassword.Text, Me.txtEmail.Text, Me.txtSmtpServer.Text, Me.txtPOP3.Text, Me.txtSmtpPort.Text, Me.txtPop3Port.Text)
                ' Returns the dialog to adding mode for later openings; it then falls through to
                ' set DialogResult below.
                G_flagUpdate = False
                Me.Hide()
            Else : Exit Sub
            End If

        End If
        ' Every path except a duplicate address or a refused field ends by hiding the dialog. OK
        ' closes it only here, so that a refused field leaves it open.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub
    Private Sub proClear()
        Me.txtAccountName.Text = ""
        Me.txtEmail.Text = ""
        Me.txtPassword.Text = ""
        Me.txtPOP3.Text = ""
        Me.txtPop3Port.Text = ""
        Me.txtSmtpServer.Text = ""
        Me.txtSmtpPort.Text = ""
        Me.txtUserName.Text = ""
        Me.txtRETypePassword.Text = ""

    End Sub
    ''' <summary>
    ''' Returns False, after saying why, if any required field is empty or only spaces, the password
    ''' is shorter than five characters or, for a new account, the retyped password differs.
    ''' </summary>
    Private Function fn_Validation() As Boolean
        ' The retyped-password box is left out here and is checked only by the later branch in
        ' adding mode.
        If Trim(Me.txtAccountName.Text) = "" Or Trim(Me.txtEmail.Text) = "" Or Trim(Me.txtPassword.Text) = "" Or Trim(Me.txtPOP3.Text) = "" Or Trim(Me.txtPop3Port.Text) = "" Or Trim(Me.txtSmtpServer.Text) = "" Or Trim(Me.txtSmtpPort.Text) = "" Or Trim(Me.txtUserName.Text) = "" Then
            MsgBox("Please fill in every field")
            Return False
        ElseIf Len(Me.txtPassword.Text) < 5 Then
            MsgBox("Password should not be less than 5 character")
            Return False
        ElseIf G_flagUpdate = "False" And Trim(Me.txtRETypePassword.Text) <> Trim(Me.txtPassword.Text) Then
            MsgBox("Please write same password in both text box")
            Return False
        Else : Return True
        End If
    End Function
    ''' <summary>
    ''' Hides without clearing, so unfinished input is still there when the dialog is shown again.
    ''' </summary>
    Private Sub BTN_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CANCEL.Click
        Me.Hide()
    End Sub
    Private Sub txtReTypePassWord_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRETypePassword.KeyPress
        ' Enter arrives as character 13, equal to Keys.Enter. The call moves forward among tab
        ' stops, including nested controls, and wraps from the last to the first.
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub txtReTypePassWord_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRETypePassword.LostFocus
        ' Password length is checked before the match, so a short password is reported even when
        ' both boxes agree.
        If Len(Me.txtPassword.Text) < 5 Then
            MsgBox("Password should not be less than 5 character")
            Me.txtPassword.Focus()
        ElseIf Trim(Me.txtRETypePassword.Text) <> Trim(Me.txtPassword.Text) Then
            MsgBox("Please write same password in both text box")
            ' On a mismatch both boxes are emptied and focus returns to the password, so the user
            ' types the pair again.
            Me.txtRETypePassword.Text = ""
            Me.txtPassword.Text = ""
            Me.txtPassword.Focus()
        End If
    End Sub

    Private Sub txtEmail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEmail.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub txtEmail_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.LostFocus
        ' An address rejected by clsFunction is blanked, and fn_Validation then refuses the empty
        ' field on OK.
        If clsFunction.fnCheckEmailID(Me.txtEmail.Text) = False Then
            MsgBox("Please enter valid email address")
            Me.txtEmail.Text = ""

        End If

    End Sub

    Private Sub txtAccountName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAccountName.KeyPress
        pro_sendKey(e.KeyChar)
    End Sub

    Private Sub txtUserName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserName.KeyPress
        pro_sendKey(e.KeyChar)
    End Sub

    Private Sub txtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        pro_sendKey(e.KeyChar)
    End Sub

    Private Sub txtSmtpServer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSmtpServer.KeyPress
        pro_sendKey(e.KeyChar)
    End Sub
    ''' <summary>
    ''' Shared by the text boxes without their own Enter handling; the Char becomes a one-character
    ''' string, and Asc reads its code.
    ''' </summary>
    Private Sub pro_sendKey(ByVal Str_chr As String)
        If Asc(Str_chr) = Keys.Enter Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub
    Private Sub txtSmtpPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSmtpPort.KeyPress
        pro_sendKey(e.KeyChar)
    End Sub

    Private Sub txtPOP3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPOP3.KeyPress
        pro_sendKey(e.KeyChar)
    End Sub

    Private Sub txtPop3Port_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPop3Port.KeyPress
        pro_sendKey(e.KeyChar)
    End Sub

    Private Sub txtPOP3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPOP3.TextChanged

    End Sub


    Private Sub NewAccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class

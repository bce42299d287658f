''' <summary>
''' The contact editor: OK stores the names and title through clsAddressBook.fnAppendDetail, then
''' each listed address through fnAppendEmailID (the first one as the default address).
''' AddressBook.xml is created first when it is missing.
''' </summary>
Public Class AddressBook

    Private Sub BTN_AddEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_AddEmail.Click
        fnAddEmail()
    End Sub

    Private Sub BTN_RemoveEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_RemoveEmail.Click
        If lstEmail.SelectedIndex >= 0 Then
            lstEmail.Items.RemoveAt(lstEmail.SelectedIndex)
        End If
    End Sub

    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        Dim PersonId As String
        Dim i As Integer

        ' An address typed but not yet added is taken too.
        If Trim(txtEmail.Text) <> "" Then
            If fnAddEmail() = False Then Exit Sub
        End If
        If Trim(txtFname.Text) = "" Then
            MsgBox("Enter the first name")
            txtFname.Focus()
            Exit Sub
        End If

        proCreateAddressBook()
        PersonId = clsAddressBook.fnAppendDetail(Trim(txtFname.Text), Trim(txtLname.Text), Trim(txtSname.Text), Trim(txtTitle.Text))
        For i = 0 To lstEmail.Items.Count - 1
            If i = 0 Then
                clsAddressBook.fnAppendEmailID(PersonId, lstEmail.Items(i), "1")
            Else
                clsAddressBook.fnAppendEmailID(PersonId, lstEmail.Items(i), "0")
            End If
        Next

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    '*****************************
    'Moves the typed address into the list; False when it is not an address
    '*****************************
    Private Function fnAddEmail() As Boolean
        If Trim(txtEmail.Text) = "" Then Return False
        If clsFunction.fnCheckEmailID(Trim(txtEmail.Text)) = False Then
            MsgBox("Enter a valid e-mail address")
            txtEmail.Focus()
            Return False
        End If
        lstEmail.Items.Add(Trim(txtEmail.Text))
        txtEmail.Text = ""
        Return True
    End Function

    '*****************************
    'Creates AddressBook.xml (as AddressBookControl does) when it is missing
    '*****************************
    Private Sub proCreateAddressBook()
        If Not System.IO.File.Exists(Application.StartupPath & "\AddressBook.xml") Then
            clsWriteXml.fnWriteXmlFile("AddressBook", "comment : outlook(example software) xml", "OutLook", "ADDRESSES")
        End If
    End Sub

End Class

Imports Xunit
Imports VelnoVan

''' <summary>
''' Checks the main window's folder tree against mails appended straight to MailReader.xml. Each
''' folder node should list its own mails, split by the deleted flag. Choosing a row should fill the
''' preview labels, and the delete button should move the chosen inbox mail to the inbox's deleted
''' node. The steps hand back the subject arrays and the preview texts, which the assertions check
''' after the run.
''' </summary>
<Collection("VelnoVan windows")>
Public Class FolderTests

    Private ReadOnly ui As UIThread

    Public Sub New(ByVal ui As UIThread)
        Me.ui = ui
    End Sub

    <Fact>
    Public Sub FoldersListTheirMailsPreviewShowsOneAndDeleteMovesItToDeletedItems()
        proNewAccount(1)
        Dim folders As String() = {"Receive", "Receive", "OutBox", "OutBox", "Sent", "Sent", "Draft"}
        Dim subjects As String() = {"In one", "In two", "Out one", "Out two", "Sent one", "Sent two", "Draft one"}
        For i As Integer = 0 To 6
            clsFunction.proAppendMail("bob@example.org", "ann@example.org", "", "", " ", subjects(i), "<p>" & subjects(i) & "</p>", "2026-01-05 10:00", folders(i))
        Next
        ' Mails are numbered from 1 in the order appended, so ID 4 is Out two and ID 6 is Sent
        ' two; these two are expected under the deleted nodes of the outbox and sent items.
        clsFunction.proSetDeleted("4", "1")
        clsFunction.proSetDeleted("6", "1")

        Dim seen As Object() = ui.Run(Function()
                                          Dim frm As New outLookExpress
                                          frm.Show()
                                          Dim lists As New List(Of String())
                                          For Each node As String In {"ndInbox", "ndOutBox", "ndSentItem", "ndDraft", "ndInboxDel", "ndOutBoxDel", "ndSentItemDel"}
                                              lists.Add(fnListedSubjects(frm, node))
                                          Next
                                          ' Selecting the node is what fills lvwMailDetail; the
                                          ' subjects are not needed here, only the rows that
                                          ' proChooseMail indexes into.
                                          fnListedSubjects(frm, "ndSentItem")
                                          proChooseMail(frm, 0)
                                          Dim sentPreview As String = objDisplayLayOut.lblFrom.Text
                                          fnListedSubjects(frm, "ndInbox")
                                          proChooseMail(frm, 1)
                                          Dim inboxPreview As String() = {objDisplayLayOut.lblFrom.Text, objDisplayLayOut.lblTo.Text, _
                                                                          objDisplayLayOut.lblSubject.Text, objDisplayLayOut.HtmlEditor1.InnerHtml}
                                          ' Two OK presses are queued before the delete click;
                                          ' Done then stops the polling and disposes the boxes
                                          ' that were answered.
                                          Answer(Press("OK"), Press("OK"))
                                          frm.ToolStripButton3.PerformClick()
                                          Done()
                                          lists.Add(fnListedSubjects(frm, "ndInboxDel"))
                                          lists.Add(fnListedSubjects(frm, "ndInbox"))
                                          frm.Hide()
                                          Return New Object() {lists, sentPreview, inboxPreview}
                                      End Function)

        Dim listed As List(Of String()) = seen(0)
        Assert.Equal({"In one", "In two"}, listed(0))
        Assert.Equal({"Out one"}, listed(1))
        Assert.Equal({"Sent one"}, listed(2))
        Assert.Equal({"Draft one"}, listed(3))
        Assert.Empty(listed(4))
        Assert.Equal({"Out two"}, listed(5))
        Assert.Equal({"Sent two"}, listed(6))
        Assert.Equal("bob@example.org", seen(1))
        Assert.Equal({"ann@example.org", "2026-01-05 10:00", "In two", "<p>In two</p>"}, seen(2))
        ' After the delete, the inbox row chosen above is expected under the inbox's deleted node,
        ' with In one left alone in the inbox.
        Assert.Equal({"In two"}, listed(7))
        Assert.Equal({"In one"}, listed(8))
    End Sub

End Class

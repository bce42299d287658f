''' <summary>
''' Main mail window. Picking a folder node runs proShowMails, which resets the global G_Arr arrays,
''' fills them through clsFunction calls, and has proAddListView turn them into list rows. Selecting
''' a row shows that row's body, address, date and subject in the shared objDisplayLayOut pane, read
''' from the arrays at the row's index. ToolStripButton1 and Timer2 start ReceiveProgress.proReceive
''' on a new thread and, if a row has focus, send that mail and reload the outbox. Load captures the
''' layout values that proSetting restores when the toolbar or status bar is toggled, and the menu
''' items pass edit, print, find, save and open work to the HTML editor in objDisplayLayOut.
''' </summary>
Public Class outLookExpress
    ''' <summary>
    ''' Kept as one instance for the whole form so the paint handler can attach it to
    ''' SplitContainer2's second panel and the resize and splitter handlers can keep it sized to
    ''' that panel.
    ''' </summary>
    Dim objAddressBookControl As New AddressBookControl
    ''' <summary>
    ''' Top of lblAccountOpen as placed by the designer, captured in Load before proSetting first
    ''' runs; proSetting puts the label back here whenever the toolbar is visible.
    ''' </summary>
    Dim V_lblAccountOpenTop As Short
    ''' <summary>
    ''' Designer height of SplitContainer1, captured in Load; each branch of proSetting builds the
    ''' new height from this fixed base, so toggling does not add up over repeated clicks.
    ''' </summary>
    Dim V_SplitContainerHeight As Short
    ''' <summary>
    ''' Path chosen in the last Save As; Save writes here directly and falls back to Save As while
    ''' it is still unset.
    ''' </summary>
    Dim V_SaveAsFileName As String

    Private Sub StripDpDownButtonCreateMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StripDpDownButtonCreateMail.Click
        Dim ofrmNewMessage As New NewMessage
        ofrmNewMessage.Show()
    End Sub
    ''' <summary>
    ''' The "Del" node names are treated as separate folders by proShowMails, so the node's Name,
    ''' not its text, decides what is listed. Delete is disabled until a row is selected again.
    ''' </summary>
    Private Sub TreeView2_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterSelect
        ToolStripButton3.Enabled = False

        proShowMails(e.Node.Name)
    End Sub
    ''' <summary>
    ''' Lists one folder. It clears the reading pane, sizes every global G_Arr array from
    ''' fnGetMailID, sets captions for incoming or outgoing mail, then makes a series of fnCountMail
    ''' calls for the folder. An unknown node name matches no branch, so the list stays empty apart
    ''' from whatever count fnGetMailID returned. Any exception is swallowed, leaving the list in
    ''' whatever state it had reached.
    ''' </summary>
    Public Sub proShowMails(ByVal eNodeName As String)
        Dim countMailSendTo As Integer
        Dim countMailMsgBody As Integer
        Dim countMailSubject As Short
        Dim countMailSendID As Short
        Dim countMailSentDate As Short
        Dim vcountMailID As Integer
        Dim countMail As Integer
        Dim vCountMail As Integer

        Try

            objDisplayLayOut.HtmlEditor1.Refresh()
            objDisplayLayOut.HtmlEditor1.InnerHtml = ""
            objDisplayLayOut.lblFrom.Text = ""
            objDisplayLayOut.lblSubject.Text = ""
            objDisplayLayOut.lblTo.Text = ""


            ' New String(n) {} gives n + 1 slots, indices 0 to n. For example, a result of 5 gives
            ' six elements, 0 to 5, in each array.
            vcountMailID = clsFunction.fnGetMailID()
            G_ArrMailID = New String(vcountMailID) {}
            G_ArrDate = New String(vcountMailID) {}
            G_ArrFrom = New String(vcountMailID) {}
            G_ArrmsgBody = New String(vcountMailID) {}
            G_ArrSendBC = New String(vcountMailID) {}
            G_ArrSubject = New String(vcountMailID) {}
            G_ArrSendBC = New String(vcountMailID) {}
            G_ArrSendCC = New String(vcountMailID) {}
            G_ArrSendTO = New String(vcountMailID) {}
            ' Cleared before refilling so list indices start at 0 again and line up with array
            ' indices, which the selection handler relies on.
            lvwMailDetail.Items.Clear()

            ' Folder names and flags passed to fnCountMail come from the node. Receive, OutBox,
            ' Sent and Draft pick the folder, and the third argument is 0 for the live nodes and 1
            ' for the "Del" nodes. The 1 matches the value ToolStripButton3 passes to
            ' proSetDeleted.
            If eNodeName = "ndInbox" Then
                objDisplayLayOut.lblFrom1.Text = "From :"
                lvwMailDetail.Columns.Item(1).Text = "From"
                objDisplayLayOut.lblReceiveDate.Text = "Received Date :"

                ' Only the value left in vcountMailID after the last such assignment in the branch
                ' reaches proAddListView as the row count. The vCountMail results are not read
                ' afterwards.
                vcountMailID = clsFunction.fnCountMail("SendTO", "Receive", 0)
                vCountMail = clsFunction.fnCountMail("msgBody", "Receive", 0)
                vCountMail = clsFunction.fnCountMail("Subject", "Receive", 0)
                vCountMail = clsFunction.fnCountMail("Date", "Receive", 0)
                vCountMail = clsFunction.fnCountMail("From", "Receive", 0)

            ElseIf eNodeName = "ndOutBox" Then
                lvwMailDetail.Columns.Item(1).Text = "Send TO :"
                objDisplayLayOut.lblFrom1.Text = "To :"
                objDisplayLayOut.lblReceiveDate.Text = "Date :"

                vcountMailID = clsFunction.fnCountMail("SendTO", "OutBox", 0)
                vcountMailID = clsFunction.fnCountMail("SendBC", "OutBox", 0)
                vcountMailID = clsFunction.fnCountMail("SendCC", "OutBox", 0)
                vCountMail = clsFunction.fnCountMail("msgBody", "OutBox", 0)
                vCountMail = clsFunction.fnCountMail("Subject", "OutBox", 0)
                vCountMail = clsFunction.fnCountMail("Date", "OutBox", 0)

            ElseIf eNodeName = "ndSentItem" Then
                lvwMailDetail.Columns.Item(1).Text = "Send TO :"
                objDisplayLayOut.lblFrom1.Text = "To :"
                objDisplayLayOut.lblReceiveDate.Text = "Date :"

                vcountMailID = clsFunction.fnCountMail("SendTO", "Sent", 0)
                vcountMailID = clsFunction.fnCountMail("SendBC", "Sent", 0)
                vcountMailID = clsFunction.fnCountMail("SendCC", "Sent", 0)
                vCountMail = clsFunction.fnCountMail("msgBody", "Sent", 0)
                vCountMail = clsFunction.fnCountMail("Subject", "Sent", 0)
                vCountMail = clsFunction.fnCountMail("Date", "Sent", 0)

            ElseIf eNodeName = "ndInboxDel" Then
                objDisplayLayOut.lblFrom1.Text = "From :"
                lvwMailDetail.Columns.Item(1).Text = "From"
                objDisplayLayOut.lblReceiveDate.Text = "Received Date :"

                vcountMailID = clsFunction.fnCountMail("SendTO", "Receive", 1)
                vcountMailID = clsFunction.fnCountMail("SendBC", "Receive", 1)
                vcountMailID = clsFunction.fnCountMail("SendCC", "Receive", 1)
                vCountMail = clsFunction.fnCountMail("msgBody", "Receive", 1)
                vCountMail = clsFunction.fnCountMail("Subject", "Receive", 1)
                vCountMail = clsFunction.fnCountMail("Date", "Receive", 1)
                vCountMail = clsFunction.fnCountMail("From", "Receive", 1)

            ElseIf eNodeName = "ndSentItemDel" Then
                lvwMailDetail.Columns.Item(1).Text = "Send TO"
                objDisplayLayOut.lblFrom1.Text = "To :"
                objDisplayLayOut.lblReceiveDate.Text = "Date :"

                vcountMailID = clsFunction.fnCountMail("SendTO", "Sent", 1)
                vcountMailID = clsFunction.fnCountMail("SendBC", "Sent", 1)
                vcountMailID = clsFunction.fnCountMail("SendCC", "Sent", 1)
                vCountMail = clsFunction.fnCountMail("msgBody", "Sent", 1)
                vCountMail = clsFunction.fnCountMail("Subject", "Sent", 1)
                vCountMail = clsFunction.fnCountMail("Date", "Sent", 1)


            ElseIf eNodeName = "ndOutBoxDel" Then
                lvwMailDetail.Columns.Item(1).Text = "Send TO"
                objDisplayLayOut.lblFrom1.Text = "To :"
                objDisplayLayOut.lblReceiveDate.Text = "Date :"

                vcountMailID = clsFunction.fnCountMail("SendTO", "OutBox", 1)
                vcountMailID = clsFunction.fnCountMail("SendBC", "OutBox", 1)
                vcountMailID = clsFunction.fnCountMail("SendCC", "OutBox", 1)
                vCountMail = clsFunction.fnCountMail("msgBody", "OutBox", 1)
                vCountMail = clsFunction.fnCountMail("Subject", "OutBox", 1)
                vCountMail = clsFunction.fnCountMail("Date", "OutBox", 1)

            ElseIf eNodeName = "ndDraft" Then
                lvwMailDetail.Columns.Item(1).Text = "Send TO"
                objDisplayLayOut.lblFrom1.Text = "To :"
                objDisplayLayOut.lblReceiveDate.Text = "Date :"
                vcountMailID = clsFunction.fnCountMail("SendTO", "Draft", 0)
                vcountMailID = clsFunction.fnCountMail("SendBC", "Draft", 0)
                vcountMailID = clsFunction.fnCountMail("SendCC", "Draft", 0)
                vCountMail = clsFunction.fnCountMail("msgBody", "Draft", 0)
                vCountMail = clsFunction.fnCountMail("Subject", "Draft", 0)
                vCountMail = clsFunction.fnCountMail("Date", "Draft", 0)
            End If

            ' proAddListView reads the G_Arr arrays straight after the fnCountMail calls above, so
            ' whatever those calls leave in the arrays is what the list shows.
            proAddListView(vcountMailID, eNodeName)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Adds countMail rows built from array slots 0 to countMail - 1. The text and Tag hold the
    ''' mail ID, followed by address, subject and date subitems. For example, countMail 3 adds rows
    ''' from slots 0, 1 and 2. Zero gives max = -1, so the loop body never runs. Errors are written
    ''' to the console and stop the loop part way.
    ''' </summary>
    Private Sub proAddListView(ByVal countMail As Short, ByVal NodeType As String)
        Dim loopCnt As Short

        Try
            Dim min As Integer = 0
            Dim max As Short = countMail - 1
            Dim lvwMailDetailItem As ListViewItem


            For loopCnt = min To max
                lvwMailDetailItem = New ListViewItem

                lvwMailDetailItem.Text = G_ArrMailID(loopCnt)
                lvwMailDetailItem.Tag = G_ArrMailID(loopCnt)
                ' Only the ndInbox node shows the sender. Every other node, including ndInboxDel,
                ' shows the SendTO value in the second column.
                If NodeType = "ndInbox" Then
                    lvwMailDetailItem.SubItems.Add(New ListViewItem.ListViewSubItem(lvwMailDetailItem, G_ArrFrom(loopCnt)))
                Else
                    lvwMailDetailItem.SubItems.Add(New ListViewItem.ListViewSubItem(lvwMailDetailItem, G_ArrSendTO(loopCnt)))
                End If

                lvwMailDetailItem.SubItems.Add(New ListViewItem.ListViewSubItem(lvwMailDetailItem, G_ArrSubject(loopCnt)))
                lvwMailDetailItem.SubItems.Add(New ListViewItem.ListViewSubItem(lvwMailDetailItem, G_ArrDate(loopCnt)))

                Me.lvwMailDetail.Items.Add(lvwMailDetailItem)
            Next
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads every array at e.ItemIndex, so it assumes rows were added in array order by
    ''' proAddListView. Rows with empty text are skipped. Exceptions, such as an index beyond the
    ''' arrays, are swallowed.
    ''' </summary>
    Private Sub lvwMailDetail_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lvwMailDetail.ItemSelectionChanged
        Try
            If e.Item.Text = "" Then Exit Sub
            Console.WriteLine(e.ItemIndex)
            objDisplayLayOut.HtmlEditor1.InnerHtml = G_ArrmsgBody(e.ItemIndex)
            ' Sender or recipient is chosen from the data rather than the folder. If slot 0 of
            ' G_ArrFrom holds text, the From array is used for every row; otherwise SendTO is
            ' used.
            If G_ArrFrom(0) <> "" Then
                objDisplayLayOut.lblFrom.Text = G_ArrFrom(e.ItemIndex)
            Else
                objDisplayLayOut.lblFrom.Text = G_ArrSendTO(e.ItemIndex)
            End If
            ' lblTo is the label that receives the date, next to the caption proShowMails set in
            ' lblReceiveDate.
            objDisplayLayOut.lblTo.Text = G_ArrDate(e.ItemIndex)
            objDisplayLayOut.lblSubject.Text = G_ArrSubject(e.ItemIndex)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The label top and split height must be captured before proSetting, because proSetting
    ''' rebuilds the layout from these saved values. SplitContainer1 is first placed directly under
    ''' the label. The account label text comes from fnSelectAccountDetail, and the logged settings
    ''' read the G_ globals, with the password printed only as a fixed mask.
    ''' </summary>
    Private Sub outLookExpress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        V_lblAccountOpenTop = lblAccountOpen.Top
        V_SplitContainerHeight = SplitContainer1.Height
        SplitContainer1.Top = lblAccountOpen.Top + lblAccountOpen.Height

        proSetting()


        objDisplayLayOut.HtmlEditor1.SnapEnabled = True
        ToolStripButton3.Enabled = False
        G_flagUpdate = "False"
        lblAccountOpen.Text = clsFunction.fnSelectAccountDetail()
        Dim objclsAccount As New clsAccount
        Console.WriteLine(Date.Now)
        Console.WriteLine("Account_Name=" & G_Account_Name)
        Console.WriteLine("Email=" & G_EmailAddress)
        Console.WriteLine("flagUpdate=" & G_flagUpdate)
        Console.WriteLine("Password=" & "********")
        Console.WriteLine("POP3_Port=" & G_POP3_Port)
        Console.WriteLine("POP3_Server=" & G_POP3_Server)
        Console.WriteLine("SMPT_Port=" & G_SMTP_Port)
        Console.WriteLine("SMTP SERVER=" & G_SMTP_Server)
        Console.WriteLine("USER NAME=" & G_UserName)
    End Sub

    ''' <summary>
    ''' Opens a ReceiveProgress window and runs the shared ReceiveProgress.proReceive on a new
    ''' thread, so the form stays responsive. Timer1 animates the status bar meanwhile. If a row has
    ''' focus, its trimmed mail ID and the editor's current HTML go to pro_OutMailSend, and the list
    ''' is rebuilt as the outbox.
    ''' </summary>
    Public Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim ofrmReceiveProgress As New ReceiveProgress
        ofrmReceiveProgress.Show()

        Dim t As New System.Threading.Thread( _
            New System.Threading.ThreadStart(AddressOf ReceiveProgress.proReceive))
        t.Start()
        Timer1.Enabled = True
        Try
            ' With no focused row, FocusedItem is Nothing and this access throws; the Catch turns
            ' that into a console message, so receiving still goes ahead without sending.
            If Trim(lvwMailDetail.FocusedItem.Text) <> "" Then

                clsFunction.pro_OutMailSend(Trim(lvwMailDetail.FocusedItem.Text), objDisplayLayOut.HtmlEditor1.InnerHtml)
                lvwMailDetail.Items.Clear()
                proShowMails("ndOutBox")
            End If
        Catch ex As Exception
            Console.WriteLine("out mail not selected")
        End Try
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Dim ofrmAccounts As New Accounts
        ofrmAccounts.ShowDialog()
    End Sub

    Private Sub NewAccountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewAccountToolStripMenuItem.Click
        Dim ofrmNewAccounts As New NewAccounts
        ofrmNewAccounts.ShowDialog()
        ofrmNewAccounts.Dispose()

    End Sub


    ''' <summary>
    ''' Asks for confirmation, then flags the focused mail through proSetDeleted with 1, the same
    ''' flag the "Del" folders pass to fnCountMail. The current list is not reloaded here. A Nothing
    ''' FocusedItem throws and is reported in a message box.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            Dim MailID As String
            If MsgBox("Do You want to delete mail", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                MailID = lvwMailDetail.FocusedItem.Text
                If Trim(MailID) <> "" Then
                    clsFunction.proSetDeleted(MailID, 1)
                    ToolStripButton3.Enabled = False
                    MsgBox("Selected mail is deleted")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub



    ''' <summary>
    ''' Any selection change re-enables Delete, which TreeView2_AfterSelect, Load and a completed
    ''' delete turn off.
    ''' </summary>
    Private Sub lvwMailDetail_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwMailDetail.SelectedIndexChanged
        ToolStripButton3.Enabled = True
    End Sub


    ''' <summary>
    ''' Runs on every paint of the panel, which is how the shared display control gets placed into
    ''' this panel.
    ''' </summary>
    Private Sub SplitContainer3_Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer3.Panel2.Paint
        SplitContainer3.Panel2.Controls.Add(objDisplayLayOut)
    End Sub

    Private Sub SplitContainer2_Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer2.Panel2.Paint
        SplitContainer2.Panel2.Controls.Add(objAddressBookControl)
    End Sub

    ''' <summary>
    ''' Both embedded controls are sized to their host panels on every form resize, because they are
    ''' added in code and do not follow the panels on their own.
    ''' </summary>
    Private Sub outLookExpress_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        objDisplayLayOut.Width = SplitContainer3.Panel2.Width
        objDisplayLayOut.Height = SplitContainer3.Panel2.Height
        objDisplayLayOut.SplitContainer1.Width = SplitContainer3.Panel2.Width
        objDisplayLayOut.SplitContainer1.Height = SplitContainer3.Panel2.Height
        objAddressBookControl.Width = SplitContainer2.Panel2.Width
        objAddressBookControl.Height = SplitContainer2.Panel2.Height


    End Sub


    ''' <summary>
    ''' Only the display control depends on SplitContainer3's splitter, so only it is resized here.
    ''' The inner SplitContainer1 of objDisplayLayOut is sized too, to fill it.
    ''' </summary>
    Private Sub SplitContainer3_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer3.SplitterMoved
        objDisplayLayOut.Width = SplitContainer3.Panel2.Width
        objDisplayLayOut.Height = SplitContainer3.Panel2.Height
        objDisplayLayOut.SplitContainer1.Width = SplitContainer3.Panel2.Width
        objDisplayLayOut.SplitContainer1.Height = SplitContainer3.Panel2.Height

    End Sub

    Private Sub SplitContainer2_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer2.SplitterMoved
        objAddressBookControl.Width = SplitContainer2.Panel2.Width
        objAddressBookControl.Height = SplitContainer2.Panel2.Height
        objAddressBookControl.SplitContainer1.Width = SplitContainer2.Panel2.Width
        objAddressBookControl.SplitContainer1.Height = SplitContainer2.Panel2.Height
    End Sub

    ''' <summary>
    ''' Moving the outer splitter changes both inner panels, so both embedded controls and their
    ''' inner split containers are resized.
    ''' </summary>
    Private Sub SplitContainer1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        objDisplayLayOut.Width = SplitContainer3.Panel2.Width
        objDisplayLayOut.Height = SplitContainer3.Panel2.Height
        objDisplayLayOut.SplitContainer1.Width = SplitContainer3.Panel2.Width
        objDisplayLayOut.SplitContainer1.Height = SplitContainer3.Panel2.Height
        objAddressBookControl.Width = SplitContainer2.Panel2.Width
        objAddressBookControl.Height = SplitContainer2.Panel2.Height
        objAddressBookControl.SplitContainer1.Width = SplitContainer2.Panel2.Width
        objAddressBookControl.SplitContainer1.Height = SplitContainer2.Panel2.Height
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        objDisplayLayOut.HtmlEditor1.Undo()
    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        objDisplayLayOut.HtmlEditor1.Redo()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        objDisplayLayOut.HtmlEditor1.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        objDisplayLayOut.HtmlEditor1.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        objDisplayLayOut.HtmlEditor1.Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        objDisplayLayOut.HtmlEditor1.TextFormatting.SelectAll()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        objDisplayLayOut.HtmlEditor1.PrintImmediately()
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        objDisplayLayOut.HtmlEditor1.PrintWithPreview()
    End Sub

    Private Sub PrintSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSetupToolStripMenuItem.Click
        objDisplayLayOut.HtmlEditor1.PrintPageSetup()
    End Sub

    ''' <summary>
    ''' The End statement stops the process at once, without the form's closing events running.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub



    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Call proSaveAs()
    End Sub


    ''' <summary>
    ''' Writes the editor's HTML to the chosen path, replacing any existing file. It then remembers
    ''' the path so later Save clicks reuse it. Cancel leaves both the file and V_SaveAsFileName
    ''' untouched.
    ''' </summary>
    Public Sub proSaveAs()
        SaveFileDialog1.Filter = "All Files | *.txt;*.jpg;*.gif;*.bmp;*.mpg;*.doc;*.rtf;*.*"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim strm As New System.IO.StreamWriter(SaveFileDialog1.FileName)

            strm.Write(objDisplayLayOut.HtmlEditor1.InnerHtml)

            V_SaveAsFileName = SaveFileDialog1.FileName
            strm.Close()
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides the toolbar from the menu item's Checked state on mouse-up, then lets
    ''' proSetting move the label and split container to match.
    ''' </summary>
    Private Sub ToolBarToolStripMenuItem_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolBarToolStripMenuItem.MouseUp
        If ToolBarToolStripMenuItem.Checked Then
            ToolStrip.Visible = True
        Else
            ToolStrip.Visible = False
        End If
        proSetting()

    End Sub
    ''' <summary>
    ''' Four branches, one per combination of the toolbar and status bar checks. Each sets absolute
    ''' values from the saved top and height rather than adjusting the current ones. With the
    ''' toolbar hidden, the label goes to top 24 and the container sits below it. For example, a
    ''' label height of 20 gives SplitContainer1.Top = 44, and with the status bar still shown the
    ''' height becomes the saved height + 24 + 20.
    ''' </summary>
    Public Sub proSetting()
        If ToolBarToolStripMenuItem.Checked = True And StatusBarToolStripMenuItem.Checked = True Then
            lblAccountOpen.Top = V_lblAccountOpenTop
            SplitContainer1.Top = lblAccountOpen.Top + lblAccountOpen.Height
            SplitContainer1.Height = V_SplitContainerHeight
            ToolStrip.Visible = True
            ToolStrip.Show()
        ElseIf ToolBarToolStripMenuItem.Checked = True And StatusBarToolStripMenuItem.Checked = False Then
            lblAccountOpen.Top = V_lblAccountOpenTop
            SplitContainer1.Top = lblAccountOpen.Top + lblAccountOpen.Height
            ' With the status bar hidden, the height is the saved height plus the status menu
            ' item's Height.
            SplitContainer1.Height = V_SplitContainerHeight + StatusBarToolStripMenuItem.Height
        ElseIf ToolBarToolStripMenuItem.Checked = False And StatusBarToolStripMenuItem.Checked = True Then
            lblAccountOpen.Top = 24
            SplitContainer1.Top = lblAccountOpen.Height + 24
            SplitContainer1.Height = V_SplitContainerHeight + lblAccountOpen.Top + lblAccountOpen.Height
        ElseIf ToolBarToolStripMenuItem.Checked = False And StatusBarToolStripMenuItem.Checked = False Then
            lblAccountOpen.Top = 24
            SplitContainer1.Top = lblAccountOpen.Height + 24
            SplitContainer1.Height = lblAccountOpen.Top + lblAccountOpen.Height + V_SplitContainerHeight + StatusBarToolStripMenuItem.Height
        End If
    End Sub
    Private Sub StatusBarToolStripMenuItem_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StatusBarToolStripMenuItem.MouseUp
        If StatusBarToolStripMenuItem.Checked Then
            StatusStrip1.Visible = True
        Else
            StatusStrip1.Visible = False
        End If
        proSetting()
    End Sub
    ''' <summary>
    ''' A simulated progress bar that steps 10 per tick. Starting from 0, it reaches 100 on the
    ''' tenth tick, and the eleventh tick resets it to 0 and turns the timer off until
    ''' ToolStripButton1 enables it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ToolStripProgressBarReceiveSendMail.Value < 100 Then
            ToolStripProgressBarReceiveSendMail.Value = ToolStripProgressBarReceiveSendMail.Value + 10
        Else
            ToolStripProgressBarReceiveSendMail.Value = 0
            Me.Timer1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' No Handles clause is present, so this runs only if it is attached elsewhere. It puts the
    ''' first image of ImageList2 behind the editor.
    ''' </summary>
    Private Sub NatureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        objDisplayLayOut.HtmlEditor1.SnapEnabled = True
        objDisplayLayOut.HtmlEditor1.BackgroundImage = ImageList2.Images(0)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim ofrmAddressBook As New AddressBook

        ofrmAddressBook.ShowDialog()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        Dim URL As String = "http://www.google.co.in"
        Process.Start(URL)
    End Sub



    ''' <summary>
    ''' The three option flags are never assigned, so Find always runs with their default False:
    ''' case-insensitive, not whole-word only, and forwards. A cancelled InputBox returns an empty
    ''' string, which is still passed to Find.
    ''' </summary>
    Private Sub ToolStripDropDownButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDropDownButton1.Click
        Dim VstrFind As String
        Dim VboFindCaseSensitive As Boolean
        Dim VboFindWholeWordOnly As Boolean
        Dim VboFindBackwards As Boolean


        Try
            VstrFind = InputBox("Input Find String", "Find")
            objDisplayLayOut.Focus()

            objDisplayLayOut.HtmlEditor1.Find(VstrFind, VboFindCaseSensitive, VboFindWholeWordOnly, VboFindBackwards)


        Catch ex As Exception
            Console.WriteLine(ex.InnerException)
        End Try

    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        Dim ofrmAbout As New AboutDll.Fabout
        ofrmAbout.Show()
    End Sub

    Private Sub MenuStrip_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip.ItemClicked

    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click

    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim ofrmAbout As New AboutDll.Fabout
        ofrmAbout.Show()
    End Sub

    Private Sub SendMailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendMailToolStripMenuItem.Click
        Dim ofrmNewMessage As New NewMessage
        ofrmNewMessage.Show()
    End Sub

    ''' <summary>
    ''' The VB Trim function turns an unset Nothing path into "", so the first Save goes through
    ''' Save As. Later saves use FileMode.Create, which empties the file, so the seek to the end
    ''' lands at 0 and the HTML plus a line break replaces the old content.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If Trim(V_SaveAsFileName) = "" Then

            proSaveAs()

        Else
            Dim fst As New System.IO.FileStream(V_SaveAsFileName, IO.FileMode.Create, IO.FileAccess.Write)
            Dim strm As New System.IO.StreamWriter(fst)
            strm.BaseStream.Seek(0, IO.SeekOrigin.End)
            strm.WriteLine(objDisplayLayOut.HtmlEditor1.InnerHtml)
            strm.Close()

        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause; OpenToolStripMenuItem_Click_2 is the handler wired to the Open item.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFileDialog1.DefaultExt = "txt"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim strmPath As String = OpenFileDialog1.FileName

            Dim tr As New System.IO.StringReader(strmPath)

            objDisplayLayOut.HtmlEditor1.InnerHtml = tr.ReadToEnd

        End If
    End Sub
    ''' <summary>
    ''' Also has no Handles clause; it reads the file line by line the same way the wired handler
    ''' below does.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFileDialog1.DefaultExt = "txt"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim strmPath As String = OpenFileDialog1.FileName

            Dim tr As New System.IO.StreamReader(strmPath)
            Dim bodyHTML As String
            Do While Not tr.EndOfStream
                bodyHTML = bodyHTML & tr.ReadLine & vbCrLf
            Loop

            tr.Close()

            objDisplayLayOut.HtmlEditor1.InnerHtml = bodyHTML

        End If
    End Sub
    ''' <summary>
    ''' Clears FileName so the dialog opens without the last choice. It rebuilds the file by
    ''' appending each line with vbCrLf, so the result always ends in a line break. For an empty
    ''' file the loop never runs and the editor receives Nothing.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog1.DefaultExt = "txt"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim strmPath As String = OpenFileDialog1.FileName

            Dim tr As New System.IO.StreamReader(strmPath)
            Dim bodyHTML As String
            Do While Not tr.EndOfStream
                bodyHTML = bodyHTML & tr.ReadLine & vbCrLf
            Loop

            tr.Close()

            objDisplayLayOut.HtmlEditor1.InnerHtml = bodyHTML

        End If
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click

    End Sub


    Private Sub AddressBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressBookToolStripMenuItem.Click
        Dim ofrmAddressBook As New AddressBook

        ofrmAddressBook.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each tick repeats ToolStripButton1's work without enabling Timer1. It opens another
    ''' ReceiveProgress window, starts another proReceive thread, and sends and reloads only if a
    ''' row has focus.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim ofrmReceiveProgress As New ReceiveProgress
        ofrmReceiveProgress.Show()

        Dim t As New System.Threading.Thread( _
            New System.Threading.ThreadStart(AddressOf ReceiveProgress.proReceive))
        t.Start()

        Try
            If Trim(lvwMailDetail.FocusedItem.Text) <> "" Then

                clsFunction.pro_OutMailSend(Trim(lvwMailDetail.FocusedItem.Text), objDisplayLayOut.HtmlEditor1.InnerHtml)
                lvwMailDetail.Items.Clear()
                proShowMails("ndOutBox")
            End If
        Catch ex As Exception
            Console.WriteLine("out mail not selected")
        End Try
    End Sub
End Class

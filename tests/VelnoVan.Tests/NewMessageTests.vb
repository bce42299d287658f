Imports System.IO
Imports System.Reflection
Imports Xunit
Imports VelnoVan

''' <summary>
''' Drives the compose window's menus, buttons and dialogs and checks the body HTML, the files
''' written and the windows opened. fnCompose shows a window with the given HTML in its body and can
''' select text in it for the command under test. fnSelection reads the selection from the editor's
''' first child, cast to a RichTextBox. Dialog answers are queued with Dialogs.Answer before the
''' click and ended with Dialogs.Done. Files the tests read or write go in a compose folder that is
''' emptied for each test.
''' </summary>
<Collection("VelnoVan windows")>
Public Class NewMessageTests

    Private ReadOnly ui As UIThread
    Private ReadOnly folder As String = Path.Combine(Application.StartupPath, "compose")

    Public Sub New(ByVal ui As UIThread)
        Me.ui = ui
        ' xUnit makes a new instance for each test, so the folder is deleted and created afresh
        ' before every test.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Directory.CreateDirectory(folder)
    End Sub

    ' A compose window as Create Mail opens it, its body holding the HTML with the text selected.
    Private Shared Function fnCompose(Optional ByVal html As String = "", Optional ByVal selected As String = "") As NewMessage
        Dim frm As New NewMessage
        frm.Show()
        frm.HtmlEditor1.InnerHtml = html
        ' Find is used here only to select the given text, which the formatting and edit commands
        ' then act on.
        If selected <> "" Then frm.HtmlEditor1.Find(selected, False, False, True)
        Return frm
    End Function

    Private Shared Function fnSelection(ByVal editor As Control) As String
        Return DirectCast(editor.Controls(0), RichTextBox).SelectedText
    End Function

    <Fact>
    Public Sub LoadEmptiesTheWindowFitsItAndKeepsTheLayoutForTheToolbarItem()
        Dim r = ui.Run(Function()
            Dim frm As NewMessage = fnCompose()
            ' A fixed size lets the check see whether TabControl1 fills the client area after a
            ' resize.
            frm.Size = New Drawing.Size(900, 700)
            Dim top As Integer = frm.GroupBox1.Top
            Dim fits As Boolean = frm.TabControl1.Right = frm.ClientSize.Width AndAlso frm.TabControl1.Bottom = frm.ClientSize.Height
            frm.ToolBarToolStripMenuItem.PerformClick()
            Dim hiddenTop As Integer = frm.GroupBox1.Top
            frm.ToolBarToolStripMenuItem.PerformClick()
            Dim menus As Boolean = frm.HtmlEditor1.ContextMenu Is frm.contextMenu1 AndAlso frm.HtmlEditor2.ContextMenu Is frm.ContextMenu2
            Dim result = Tuple.Create(frm.lblAttach.Text, fits, hiddenTop, frm.GroupBox1.Top - top, menus)
            frm.Close()
            Return result
        End Function)

        Assert.Equal("", r.Item1)
        Assert.True(r.Item2)
        ' With the toolbar hidden, GroupBox1 is expected at top 24, and after the second click it
        ' should be back where it started.
        Assert.Equal(24, r.Item3)
        Assert.Equal(0, r.Item4)
        Assert.True(r.Item5)
    End Sub

    <Fact>
    Public Sub FormatCommandsWrapTheSelection()
        ' Each command runs on one two with two selected: inline commands wrap only two, block
        ' commands wrap the whole line, and the horizontal line replaces the selection.
        Dim cases As New Dictionary(Of String, String) From {
            {"btnBold", "one <b>two</b>"}, {"btnItalic", "one <i>two</i>"}, {"btnUnderLine", "one <u>two</u>"},
            {"submnuRed", "one <font color=""#FF0000"">two</font>"},
            {"submnuYellowBackGround", "one <span style=""background-color:#FFFF00"">two</span>"},
            {"btnCenterAlign", "<div align=""center"">one two</div>"}, {"Heading1ToolStripMenuItem", "<h1>one two</h1>"},
            {"submnuStripHeading6", "<h6>one two</h6>"}, {"ToolStripMenuItem16", "<p>one two</p>"},
            {"ToolStripMenuItem18", "<address>one two</address>"}, {"FormattedToolStripMenuItem", "<pre>one two</pre>"},
            {"btnNumberBullet", "<ol><li>one two</li></ol>"}, {"submnuStripBulletedList", "<ul><li>one two</li></ul>"},
            {"IncreaseIndentToolStripMenuItem", "<blockquote>one two</blockquote>"}, {"HorizontalLineToolStripMenuItem", "one <hr>"}}

        Dim made = ui.Run(Function()
            Dim results As New Dictionary(Of String, String)
            For Each name As String In cases.Keys
                ' A fresh window per command keeps one command's markup out of the next case.
                Dim frm As NewMessage = fnCompose("one two", "two")
                ' The item is fetched by name through reflection; VB exposes WithEvents members as
                ' properties, hence GetProperty, and NonPublic reaches the Friend ones.
                DirectCast(frm.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(frm), ToolStripItem).PerformClick()
                results(name) = frm.HtmlEditor1.InnerHtml
                frm.Close()
            Next
            ' Outdent starts from a blockquote and is expected to remove it; the size box is then
            ' set on that same window.
            Dim outdent As NewMessage = fnCompose("<blockquote>one two</blockquote>", "two")
            outdent.ToolStripMenuItem3.PerformClick()
            results("ToolStripMenuItem3") = outdent.HtmlEditor1.InnerHtml
            outdent.cboFontSize.Text = "10"
            results("cboFontSize") = outdent.HtmlEditor1.InnerHtml
            outdent.Close()
            Return results
        End Function)

        For Each item In cases
            Assert.Equal(item.Value, made(item.Key))
        Next
        Assert.Equal("one two", made("ToolStripMenuItem3"))
        Assert.Contains("<span style=""font-size:14pt""></span>", made("cboFontSize"))
    End Sub

    <Fact>
    Public Sub FontDialogSetsTheFontNameAndSize()
        Dim body As String = ui.Run(Function()
            Dim frm As NewMessage = fnCompose("one two", "two")
            ' Presetting the dialog's font means pressing OK applies DejaVu Serif at 12 points to
            ' the selected two.
            frm.FontDialog1.Font = New Drawing.Font("DejaVu Serif", 12)
            Dialogs.Answer(Dialogs.Press("OK"))
            frm.FontToolStripMenuItem.PerformClick()
            Dialogs.Done()
            Dim html As String = frm.HtmlEditor1.InnerHtml
            frm.Close()
            Return html
        End Function)

        Assert.Equal("one <span style=""font-size:12pt""><font face=""DejaVu Serif"">two</font></span>", body)
    End Sub

    <Fact>
    Public Sub EditButtonsMenusAndContextMenusActOnTheBody()
        Dim steps As New List(Of String)
        ui.Run(Sub()
            Dim frm As NewMessage = fnCompose("one two", "two")
            Dim say As Action = Sub() steps.Add(frm.HtmlEditor1.InnerHtml)
            frm.ToolStripbtnCut.PerformClick() : say()
            frm.ToolStripButtonUndo.PerformClick() : say()
            frm.ToolStripButton1.PerformClick() : say()
            frm.ToolStripBtnPaste.PerformClick() : say()
            frm.SelectAToolStripMenuItem.PerformClick()
            frm.ToolStripBtnCopy.PerformClick()
            frm.ClearToolStripMenuItem.PerformClick() : say()
            frm.menuItemPaste.PerformClick() : say()
            frm.HtmlEditor1.Find("one", False, False, True)
            frm.menuItemDelete.PerformClick() : say()
            frm.Close()
        End Sub)

        ' Traced: cut leaves one plus a space and undo brings two back. After ToolStripButton1 the
        ' body is one plus a space again, and paste restores it. Select all, copy and clear empty
        ' the body, the context menu's paste puts one two back, and deleting the found one leaves
        ' a space then two.
        Assert.Equal({"one ", "one two", "one ", "one two", "", "one two", " two"}, steps)
    End Sub

    <Fact>
    Public Sub SecondTabShowsTheSourceAndCarriesEditsBack()
        Dim r = ui.Run(Function()
            Dim frm As NewMessage = fnCompose("<b>one</b>")
            frm.TabControl1.SelectedIndex = 1
            ' Setting SelectedIndex raises no Click, so OnClick is raised to let the second editor
            ' be filled with the source.
            Dialogs.Raise(frm.TabControl1, "OnClick", EventArgs.Empty)
            Dim source As String = frm.HtmlEditor2.InnerText
            frm.HtmlEditor2.Focus()
            frm.HtmlEditor2.TextFormatting.SelectAll()
            frm.HtmlEditor2.InsertTextAtCaret("<i>two</i>")
            frm.TabControl1.SelectedIndex = 0
            ' After moving back to the first tab and focusing the subject box, the body is
            ' expected to hold the edited source.
            frm.txtSendSubject.Focus()
            Dim body As String = frm.HtmlEditor1.InnerHtml
            frm.Close()
            Return Tuple.Create(source, body)
        End Function)

        Assert.Equal("<b>one</b>", r.Item1)
        Assert.Equal("<i>two</i>", r.Item2)
    End Sub

    <Fact>
    Public Sub PriorityItemsSetTheMailPriority()
        Dim chosen As String = ui.Run(Function()
            Dim frm As NewMessage = fnCompose()
            Dim seen As String = ""
            For Each item As ToolStripItem In {frm.HighToolStripMenuItem, frm.LowToolStripMenuItem, frm.NormalToolStripMenuItem1}
                item.PerformClick()
                ' MailPriority is read after each click, giving High, Low and Normal in turn.
                seen &= frm.MailPriority & " "
            Next
            frm.Close()
            Return seen
        End Function)

        Assert.Equal("High Low Normal ", chosen)
    End Sub

    <Fact>
    Public Sub SendWithoutACurrentAccountOpensTheAccounts()
        Dim sender As String = G_EmailAddress
        ' With G_EmailAddress empty, Send is expected to open the Accounts window; the old value
        ' is put back after the run for the tests that follow.
        G_EmailAddress = ""
        Dim opened As Boolean = ui.Run(Function()
            Dim frm As NewMessage = fnCompose("hello")
            frm.txtSendTo.Text = "someone@example.org"
            frm.ToolStripBtnSend.PerformClick()
            Dim accounts As Accounts = Application.OpenForms.OfType(Of Accounts)().LastOrDefault(Function(a) a.Visible)
            If accounts IsNot Nothing Then accounts.Close()
            frm.Close()
            Return accounts IsNot Nothing
        End Function)
        G_EmailAddress = sender

        Assert.True(opened)
    End Sub

    <Fact>
    Public Sub PictureFindAndOpenUseTheChosenFiles()
        Dim picture As String = Path.Combine(folder, "my pic.jpg")
        Dim text As String = Path.Combine(folder, "body.txt")
        ' One byte is enough here, because only the picture's path is expected to appear in the
        ' body.
        File.WriteAllBytes(picture, New Byte() {0})
        File.WriteAllText(text, "<b>line one</b>" & vbLf & " line two")

        Dim r = ui.Run(Function()
            Dim frm As NewMessage = fnCompose("one two")
            ' The caret at the start, where the user clicks: Find searches on from the caret.
            DirectCast(frm.HtmlEditor1.Controls(0), RichTextBox).Select(0, 0)
            ' The answers follow click order: the Find input box, the picture dialogs of the menu
            ' item and the toolbar button, then the file dialog of ToolStripMenuItem5.
            Dialogs.Answer(Dialogs.TypeIn("two"), Dialogs.PickFile(picture), Dialogs.PickFile(picture), Dialogs.PickFile(text))
            frm.FindToolStripMenuItem.PerformClick()
            Dim found As String = fnSelection(frm.HtmlEditor1)
            frm.PictureToolStripMenuItem.PerformClick()
            Dim withPicture As String = frm.HtmlEditor1.InnerHtml
            ' The tool bar's picture button inserts it the same way.
            frm.HtmlEditor1.InnerHtml = ""
            frm.BTN_InsertPicture.PerformClick()
            withPicture &= " | " & frm.HtmlEditor1.InnerHtml
            frm.ToolStripMenuItem5.PerformClick()
            Dialogs.Done()
            Dim opened As String = frm.HtmlEditor1.InnerHtml
            frm.SelectAToolStripMenuItem.PerformClick()
            Dim all As String = fnSelection(frm.HtmlEditor1)
            frm.Close()
            Return Tuple.Create(found, withPicture, opened, all)
        End Function)

        Assert.Equal("two", r.Item1)
        ' The src is quoted, so a path with a space stays whole.
        Assert.Equal("one <img src=""" & picture & """> | <img src=""" & picture & """>", r.Item2)
        ' The opened text is expected to replace the body with its line breaks kept and a vbLf
        ' added at the end, and select all should select exactly that text.
        Assert.Equal("<b>line one</b>" & vbLf & " line two" & vbLf, r.Item3)
        Assert.Equal(r.Item3, r.Item4)
    End Sub

    <Fact>
    Public Sub AttachedFilesAreListedAndCopiedToAFolder()
        Dim first As String = Path.Combine(folder, "a.txt"), second As String = Path.Combine(folder, "b.txt")
        Dim target As String = Path.Combine(folder, "saved")
        File.WriteAllText(first, "A")
        File.WriteAllText(second, "B")
        Directory.CreateDirectory(target)

        Dim r = ui.Run(Function()
            Dim frm As NewMessage = fnCompose()
            ' Presetting SelectedPath makes the folder dialog's OK choose target.
            frm.FolderBrowserDialog1.SelectedPath = target
            ' The two file picks answer BTNStrip_Attachment and AttachmentToolStripMenuItem, and
            ' OK answers the folder dialog of SaveAttachmentToolStripMenuItem.
            Dialogs.Answer(Dialogs.PickFile(first), Dialogs.PickFile(second), Dialogs.Press("OK"))
            frm.BTNStrip_Attachment.PerformClick()
            frm.AttachmentToolStripMenuItem.PerformClick()
            Dim canSave As Boolean = frm.SaveAttachmentToolStripMenuItem.Enabled
            frm.SaveAttachmentToolStripMenuItem.PerformClick()
            Dialogs.Done()
            Dim result = Tuple.Create(frm.lblAttach.Text, frm.AttachFileName, canSave)
            frm.Close()
            Return result
        End Function)

        ' Each attached file is put before the earlier ones with a comma after it: attaching a.txt
        ' then b.txt gives b.txt,a.txt, in the label, and AttachFileName holds the full paths in
        ' the same order.
        Assert.Equal("b.txt,a.txt,", r.Item1)
        Assert.Equal(second & "," & first & ",", r.Item2)
        Assert.True(r.Item3)
        Assert.Equal("A", File.ReadAllText(Path.Combine(target, "a.txt")))
        Assert.Equal("B", File.ReadAllText(Path.Combine(target, "b.txt")))
    End Sub

    <Fact>
    Public Sub AttachmentListIsSplitAtEachComma()
        Dim target As String = Path.Combine(folder, "split")
        Directory.CreateDirectory(target)
        File.WriteAllText(Path.Combine(folder, "x.txt"), "X")
        File.WriteAllText(Path.Combine(folder, "y.txt"), "Y")

        ui.Run(Sub()
            Using frm As New NewMessage
                ' A lone path, with no comma after it, is copied too.
                frm.proSaveAttachFile(Path.Combine(folder, "y.txt"), target)
                Assert.True(File.Exists(Path.Combine(target, "y.txt")))
                ' This is the list form, with each path followed by a comma and y.txt named again
                ' although already copied; the folder is expected to end up with x.txt and y.txt
                ' only.
                frm.proSaveAttachFile(Path.Combine(folder, "x.txt") & "," & Path.Combine(folder, "y.txt") & ",", target)
            End Using
        End Sub)

        Assert.Equal({"x.txt", "y.txt"}, Directory.GetFiles(target).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
    End Sub

    <Fact>
    Public Sub SaveAsAnsweringNoWritesTheTextToAFile()
        Dim saved As String = Path.Combine(folder, "saved.txt")
        ui.Run(Sub()
            Dim frm As NewMessage = fnCompose("<b>Dear</b> friend")
            ' The first window's No is expected to lead to saving as text. The file dialog then
            ' gets saved.txt, and the file should hold the body without its markup.
            Dialogs.Answer(Dialogs.Press("No"), Dialogs.PickFile(saved))
            frm.SaveAsToolStripMenuItem.PerformClick()
            Dialogs.Done()
            frm.Close()
        End Sub)

        Assert.Equal("Dear friend", File.ReadAllText(saved))
    End Sub

    <Fact>
    Public Sub NewOpensAnotherWindowAndCloseDisposesThisOne()
        Dim r = ui.Run(Function()
            Dim frm As NewMessage = fnCompose("kept")
            ' Visible compose windows are counted before and after the New click. The newest in
            ' the open forms, the one New opened, is then closed at once.
            Dim before As Integer = Application.OpenForms.OfType(Of NewMessage)().Count(Function(m) m.Visible)
            frm.NewToolStripMenuItem1.PerformClick()
            Dim after As Integer = Application.OpenForms.OfType(Of NewMessage)().Count(Function(m) m.Visible)
            Application.OpenForms.OfType(Of NewMessage)().Last().Close()
            frm.CloseToolStripMenuItem.PerformClick()
            ' The Close item is expected to dispose this window, not just hide it.
            Return Tuple.Create(after - before, frm.IsDisposed)
        End Function)

        Assert.Equal(1, r.Item1)
        Assert.True(r.Item2)
    End Sub

    <Fact>
    Public Sub PrintPreviewShowsThePagesAndPageSetupOpens()
        Dim titles As New List(Of String)
        ui.Run(Sub()
            Dim frm As NewMessage = fnCompose("page text")
            Dim closeIt As Action(Of Form) = Sub(dlg)
                titles.Add(dlg.Text)
                dlg.Close()
            End Sub
            ' Two answers, for the preview window and the page setup dialog, each record the
            ' window's title and then close it.
            Dialogs.Answer(closeIt, closeIt)
            frm.PrintPreviewToolStripMenuItem.PerformClick()
            frm.PageSetUpToolStripMenuItem1.PerformClick()
            Dialogs.Done()
            frm.Close()
        End Sub)

        Assert.Equal("Print preview", titles(0))
        Assert.Equal(2, titles.Count)
    End Sub

End Class

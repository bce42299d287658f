Imports System.IO
Imports Xunit
Imports VelnoVan

''' <summary>
''' Drives the main window's File, Edit, View, Print and Help items and checks their effects on the
''' preview pane, files on disk, the printer output folder and the process itself. fnWithMain shows
''' the window, loads the preview with HTML, runs the test's steps, then calls Dialogs.Done before
''' hiding the window. Tests that open dialogs queue their answers with Dialogs.Answer before the
''' click that opens the first one.
''' </summary>
<Collection("VelnoVan windows")>
Public Class MainMenuTests

    Private ReadOnly ui As UIThread

    Public Sub New(ByVal ui As UIThread)
        Me.ui = ui
    End Sub

    ' Runs the steps with the main window shown, its preview pane holding the HTML.
    Private Function fnWithMain(Of T)(ByVal html As String, ByVal steps As Func(Of outLookExpress, T)) As T
        Return ui.Run(Function()
            Dim frm As New outLookExpress
            frm.Show()
            objDisplayLayOut.HtmlEditor1.InnerHtml = html
            Dim result As T = steps(frm)
            ' Done stops any answers still queued, so they cannot fire on a later test's windows,
            ' and disposes the dialogs that have closed.
            Dialogs.Done()
            frm.Hide()
            Return result
        End Function)
    End Function

    <Fact>
    Public Sub OpenSaveAsAndSaveHandleThePreviewedMessage()
        Dim opened As String = Path.Combine(Application.StartupPath, "opened.htm")
        Dim saved As String = Path.Combine(Application.StartupPath, "saved.htm")
        File.WriteAllText(opened, "<p>one</p>" & vbLf & "<p>two</p>")
        ' Removing an old saved.htm means the read after Save As sees only what that click wrote.
        If File.Exists(saved) Then File.Delete(saved)

        Dim r = fnWithMain("", Function(frm)
            ' Answers are used in the order the windows appear: the Open dialog gets opened.htm
            ' and the Save As dialog gets saved.htm. Save later writes with no dialog to the file
            ' Save As chose, as the last assertion expects.
            Dialogs.Answer(Dialogs.PickFile(opened), Dialogs.PickFile(saved))
            frm.OpenToolStripMenuItem.PerformClick()
            Dim shown As String = objDisplayLayOut.HtmlEditor1.InnerHtml
            frm.SaveAsToolStripMenuItem.PerformClick()
            Dim first As String = File.ReadAllText(saved)
            objDisplayLayOut.HtmlEditor1.InnerHtml = "<p>three</p>"
            frm.SaveToolStripMenuItem.PerformClick()
            Return Tuple.Create(shown, first)
        End Function)

        ' The opened file keeps its line breaks.
        Assert.Equal("<p>one</p>" & vbLf & "<p>two</p>" & vbLf, r.Item1)
        Assert.Equal("<p>one</p>" & vbLf & "<p>two</p>" & vbLf, r.Item2)
        ' Save is expected to end the text with the platform's newline, while the opened file's
        ' text kept its vbLf line breaks.
        Assert.Equal("<p>three</p>" & Environment.NewLine, File.ReadAllText(saved))
    End Sub

    <Fact>
    Public Sub EditMenuAndFindActOnThePreview()
        Dim steps As List(Of String) = fnWithMain("one two", Function(frm)
            Dim seen As New List(Of String)
            Dim editor As RichTextBox = DirectCast(objDisplayLayOut.HtmlEditor1.Controls(0), RichTextBox)
            ' The caret is put at 0 because the find searches on from the caret; the input box it
            ' opens is answered with two.
            editor.Select(0, 0)
            Dialogs.Answer(Dialogs.TypeIn("two"))
            frm.ToolStripDropDownButton1.PerformClick()
            seen.Add(editor.SelectedText)
            frm.CutToolStripMenuItem.PerformClick()
            seen.Add(objDisplayLayOut.HtmlEditor1.InnerHtml)
            frm.UndoToolStripMenuItem.PerformClick()
            seen.Add(objDisplayLayOut.HtmlEditor1.InnerHtml)
            frm.RedoToolStripMenuItem.PerformClick()
            seen.Add(objDisplayLayOut.HtmlEditor1.InnerHtml)
            frm.PasteToolStripMenuItem.PerformClick()
            frm.PasteToolStripMenuItem.PerformClick()
            seen.Add(objDisplayLayOut.HtmlEditor1.InnerHtml)
            frm.SelectAllToolStripMenuItem.PerformClick()
            frm.CopyToolStripMenuItem.PerformClick()
            seen.Add(Clipboard.GetText())
            Return seen
        End Function)

        ' Traced: the find selects two; cut leaves one plus a space; undo restores one two; redo
        ' cuts again; two pastes of the clipboard's two give one twotwo; select all and copy put
        ' that whole text on the clipboard.
        Assert.Equal({"two", "one ", "one two", "one ", "one twotwo", "one twotwo"}, steps)
    End Sub

    <Fact>
    Public Sub ViewItemsHideAndShowTheToolbarAndStatusBar()
        Dim r = fnWithMain("", Function(frm)
            Dim click As Action(Of ToolStripItem) = Sub(item)
                ' A click: Click (which checks or unchecks the item), then MouseUp.
                item.PerformClick()
                Dialogs.Raise(item, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            End Sub
            click(frm.ToolBarToolStripMenuItem)
            click(frm.StatusBarToolStripMenuItem)
            Dim hidden = Tuple.Create(frm.ToolStrip.Visible, frm.StatusStrip1.Visible, frm.lblAccountOpen.Top)
            click(frm.ToolBarToolStripMenuItem)
            click(frm.StatusBarToolStripMenuItem)
            Return Tuple.Create(hidden, frm.ToolStrip.Visible AndAlso frm.StatusStrip1.Visible)
        End Function)

        ' With both bars hidden, the account label is expected at top 24.
        Assert.Equal(Tuple.Create(False, False, 24), r.Item1)
        Assert.True(r.Item2)
    End Sub

    <Fact>
    Public Sub PrintPreviewPrintSetupAndAboutOpenTheirWindows()
        Dim titles As List(Of String) = fnWithMain("page", Function(frm)
            Dim seen As New List(Of String)
            Dim closeIt As Action(Of Form) = Sub(dlg)
                seen.Add(dlg.Text)
                dlg.Close()
            End Sub
            ' Only the preview and print setup windows are answered. The two About items leave
            ' their windows open after the click, so those are collected from the open forms and
            ' closed here.
            Dialogs.Answer(closeIt, closeIt)
            frm.PrintPreviewToolStripMenuItem.PerformClick()
            frm.PrintSetupToolStripMenuItem.PerformClick()
            frm.AboutToolStripMenuItem.PerformClick()
            frm.AboutToolStripMenuItem1.PerformClick()
            For Each about As AboutDll.Fabout In Application.OpenForms.OfType(Of AboutDll.Fabout)().ToList()
                seen.Add(about.GetType().Name)
                about.Close()
            Next
            Return seen
        End Function)

        Assert.Equal(4, titles.Count)
        Assert.Equal("Print preview", titles(0))
        Assert.Equal({"Fabout", "Fabout"}, titles.Skip(2))
    End Sub

    ' Needs a printer: the CUPS-PDF queue that .ci/run sets up writes each job to ~/PDF.
    <Fact>
    Public Sub PrintSendsThePreviewAndTheComposedBodyToThePrinter()
        Dim pdf As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")
        ' Counting the files already there lets earlier print jobs stay in the folder; exactly two
        ' new files are expected.
        Dim before As Integer = If(Directory.Exists(pdf), Directory.GetFiles(pdf).Length, 0)
        fnWithMain("preview page", Function(frm)
            frm.PrintToolStripMenuItem.PerformClick()
            Dim compose As New NewMessage
            compose.Show()
            compose.HtmlEditor1.InnerHtml = "composed page"
            compose.PrintToolStripMenuItem1.PerformClick()
            compose.Close()
            Return True
        End Function)

        ' The jobs can land after the clicks return, so the count is polled for up to 30 seconds.
        Assert.True(ui.WaitFor(Function() Directory.Exists(pdf) AndAlso Directory.GetFiles(pdf).Length = before + 2, 30))
    End Sub

    ' Exit ends the program (VB's End): run in a child test run, which must end at the click.
    <Fact>
    Public Sub ExitEndsTheProgram()
        ' In the child run this branch shows the window and clicks Exit; the throw is reached only
        ' if the click returns.
        If Environment.GetEnvironmentVariable("VELNOVAN_EXIT_CHILD") = "1" Then
            ui.Run(Sub()
                Dim frm As New outLookExpress
                frm.Show()
                frm.ExitToolStripMenuItem.PerformClick()
            End Sub)
            Throw New Exception("Exit did not end the program")
        End If

        ' The parent reruns just this test in a child xunit console with the variable set, and
        ' judges it by its output and exit code.
        Dim start As New ProcessStartInfo("mono", "xunit.console.exe VelnoVan.Tests.dll -noshadow -method " & GetType(MainMenuTests).FullName & ".ExitEndsTheProgram")
        start.WorkingDirectory = Application.StartupPath
        start.UseShellExecute = False
        start.RedirectStandardInput = True
        start.RedirectStandardOutput = True
        start.EnvironmentVariables("VELNOVAN_EXIT_CHILD") = "1"
        Using child As Process = Process.Start(start)
            child.StandardInput.Close()
            Dim output As String = child.StandardOutput.ReadToEnd()
            Assert.True(child.WaitForExit(60000))
            Assert.Contains("Starting:", output)
            ' Starting without Finished shows that the runner was cut off at the click before it
            ' could report; the exit code is expected to be 0.
            Assert.DoesNotContain("Finished:", output)
            Assert.Equal(0, child.ExitCode)
        End Using
    End Sub

End Class

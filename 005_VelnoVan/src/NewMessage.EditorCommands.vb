' Gives the message-composing form its editor commands: loading a text file into the first HTML
' editor, undo, block formatting, and cut, copy, paste, delete and refresh for each of two HTML
' editors. Each handler forwards straight to one editor call, so the menus share no state beyond
' the two editor controls. Key presses in the three recipient boxes all go through one shared
' routine.
Imports System.IO



Partial Public Class NewMessage
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Dim strAll As String
        ' A file name typed without an extension is looked up with .txt appended.
        OpenFileDialog1.DefaultExt = "txt"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' ReadLine drops the line breaks, so each line gets one back after it.
            Dim mystr As New StreamReader(OpenFileDialog1.FileName)
            ' For a file with the lines "a" and "b", strAll ends as "a", CRLF, "b", CRLF, whether
            ' or not the file's last line ended with a break.
            Do While (Not mystr.EndOfStream)
                strAll = strAll & mystr.ReadLine & vbCrLf
            Loop
            mystr.Close()
            ' This replaces everything in the first editor, and the text is set as HTML, so any
            ' markup in the file is rendered rather than shown as text.
            HtmlEditor1.InnerHtml = strAll
        End If
    End Sub

    Private Sub ToolStripButtonUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonUndo.Click
        HtmlEditor1.Undo()
    End Sub


    ''' <summary>
    ''' The To, CC and Bc boxes all pass the typed character to pro_sendKey, so any change to key
    ''' handling made there applies to all three boxes alike.
    ''' </summary>
    Private Sub txtSendTo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSendTo.KeyPress
        pro_sendKey(e.KeyChar)
    End Sub


    Private Sub txtSendCC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSendCC.KeyPress
        pro_sendKey(e.KeyChar)
    End Sub

    Private Sub txtSendBc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSendBc.KeyPress
        pro_sendKey(e.KeyChar)
    End Sub


    '----------------------------- Ham Normal Format -------------------------------------
    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        ' The Normal, Heading 1 and Address menu items each set one block format through the first
        ' editor's TextFormatting object.
        HtmlEditor1.TextFormatting.SetHtmlFormat(Comzept.Genesis.NetRix.HtmlFormat.Paragraph)
    End Sub
    '----------------------------- Ham Heading 1 -------------------------------------
    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        HtmlEditor1.TextFormatting.SetHtmlFormat(Comzept.Genesis.NetRix.HtmlFormat.Header1)
    End Sub

    '----------------------------- Ham Address Format-------------------------------------
    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        HtmlEditor1.TextFormatting.SetHtmlFormat(Comzept.Genesis.NetRix.HtmlFormat.Address)
    End Sub


    '----------------------------- Menu 1 -------------------------------------
    Private Sub menuItemCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemCut.Click
        ' The Menu 1 items act only on HtmlEditor1, and the Menu 2 items act only on HtmlEditor2,
        ' so a new command must be added to both menus.
        HtmlEditor1.Cut()
    End Sub
    Private Sub menuItemCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemCopy.Click
        HtmlEditor1.Copy()
    End Sub
    Private Sub menuItemPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemPaste.Click
        HtmlEditor1.Paste()
    End Sub
    ''' <summary>
    ''' Two menu items are bound here, so Clear and Delete do the same thing.
    ''' </summary>
    Private Sub menuItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemDelete.Click, ClearToolStripMenuItem.Click
        HtmlEditor1.Delete()
    End Sub
    Private Sub menuItemRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemRefresh.Click
        HtmlEditor1.Refresh()
    End Sub
    '----------------------------- Menu 2 -------------------------------------
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Menu 2 has no separate Clear entry; MenuItem4 alone deletes in the second editor.
        HtmlEditor2.Cut()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        HtmlEditor2.Copy()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        HtmlEditor2.Paste()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        HtmlEditor2.Delete()
    End Sub
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        HtmlEditor2.Refresh()
    End Sub

    Private Sub HtmlEditor1_ReadyStateComplete(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
End Class

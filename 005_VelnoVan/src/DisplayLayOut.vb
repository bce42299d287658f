Imports Comzept.Genesis.NetRix

Public Class DisplayLayOut
#Region "frm Load Event"

    Private Sub lblFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lblFrom_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)

        lblReceiveDate.Left = lblFrom.Left + lblFrom.Width + 10
        lblTo.Left = lblReceiveDate.Left + lblReceiveDate.Width + 10
    End Sub

    ''' <summary>
    ''' Starts the header labels lblTo, lblFrom and lblSubject blank, so no placeholder text from
    ''' the form's design shows before any message details are put into them.
    ''' </summary>
    Private Sub DisplayLayOut_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblTo.Text = ""
        lblFrom.Text = ""
        lblSubject.Text = ""

        HtmlEditor1.Capture = True
        HtmlEditor1.SnapEnabled = True

        HtmlEditor1.TextFormatting.GetHtmlFormat()

    End Sub

    ''' <summary>
    ''' Keeps lblReceiveDate and then lblTo lined up to the right of lblFrom, with 10-pixel gaps,
    ''' whenever lblFrom's size changes, for example when its text grows. The order matters because
    ''' lblTo's position uses lblReceiveDate's new Left. Example: lblFrom.Left 20 and Width 100 put
    ''' lblReceiveDate at 130, and with a Width of 80 lblTo lands at 220.
    ''' </summary>
    Private Sub lblFrom_Resize1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFrom.Resize
        lblReceiveDate.Left = lblFrom.Left + lblFrom.Width + 10
        lblTo.Left = lblReceiveDate.Left + lblReceiveDate.Width + 10
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

#End Region

#Region "ContextMenu"

    ''' <summary>
    ''' Each context-menu item hands its command straight to HtmlEditor1, which acts on its own
    ''' current selection.
    ''' </summary>
    Private Sub menuItemCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemCopy.Click
        HtmlEditor1.Copy()
    End Sub

    Private Sub menuItemPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemPaste.Click
        HtmlEditor1.Paste()
    End Sub

    Private Sub menuItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemDelete.Click
        HtmlEditor1.Delete()
    End Sub

    Private Sub menuItemRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemRefresh.Click
        HtmlEditor1.Refresh()
    End Sub

    Private Sub menuItemCut_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemCut.Click
        HtmlEditor1.Cut()
    End Sub

#End Region

    Private Sub HtmlEditor1_ReadyStateComplete(ByVal sender As Object, ByVal e As System.EventArgs) Handles HtmlEditor1.ReadyStateComplete
    End Sub
End Class

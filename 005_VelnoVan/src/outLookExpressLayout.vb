Partial Class outLookExpress

    ''' <summary>
    ''' The preview pane and the address book pane take their size in outLookExpress_Resize. Where
    ''' no window manager maximizes the window (Xvfb), no resize follows the start, so the panes are
    ''' fitted once when the window is first shown.
    ''' </summary>
    Private Sub outLookExpress_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        outLookExpress_Resize(sender, e)
    End Sub

End Class

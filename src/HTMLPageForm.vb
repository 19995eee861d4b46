Public Class HTMLPageForm

    ''' <summary>
    ''' Returns activation to HTMLEditForm so typing continues there after each title change.
    ''' </summary>
    Private Sub HTMLWebBrowser_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTMLWebBrowser.DocumentTitleChanged
        Me.Text = "HTML Live View - [" + HTMLWebBrowser.Document.Title() + "]"
        HTMLEditForm.Activate()

    End Sub
End Class

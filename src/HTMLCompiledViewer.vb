' Shows the rendered page inside the same MDI parent, sized from the edit form's size. When the
' page title changes, it passes the title to the shared module and gives focus back to the editor.
Imports VB = Microsoft.VisualBasic
Public Class HTMLCompiledViewer

    Private Sub HTMLCompiledViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MdiParent = MDIParentForm
        ' The viewer sits 4 pixels right of the edit form's width, at the top, and is 25 pixels
        ' narrower than that form.
        Location = New Point(HTMLEditForm.Size.Width + 4, 0)
        Size = New Size(HTMLEditForm.Size.Width - 25, HTMLEditForm.Size.Height)
    End Sub

    Private Sub HTMLWebBrowser_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTMLWebBrowser.DocumentTitleChanged
        Try
            HTMLLiveModule.SetFileTitle(HTMLWebBrowser.Document.Title)
            HTMLEditForm.Activate()
        Catch ex As Exception
        End Try
    End Sub
End Class

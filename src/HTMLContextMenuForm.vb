''' <summary>
''' Handles picking a tag from the completion popup. A double-click, or Return, Space or Tab,
''' inserts the selected item through InsertText and closes the popup. Up on the first item sends
''' focus back to the editor's text box but leaves the popup open. Escape turns completion off,
''' refocuses the editor and closes the popup. With nothing selected, nothing is inserted: the
''' double-click exits early, and the keyboard path's error is caught.
''' </summary>
Public Class HTMLContextMenuForm
    Private Sub TagListBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TagListBox.DoubleClick
        If TagListBox.SelectedItem Is Nothing Then Exit Sub
        InsertText(TagListBox.SelectedItem.ToString())
        Me.Close()
    End Sub

    Private Sub TagListBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TagListBox.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Up And TagListBox.SelectedIndex = 0 Then
            HTMLEditForm.Activate()
            HTMLEditForm.HTMLRichTextBox.Focus()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Escape Then
            AutoCompleteOn = False
            HTMLEditForm.Activate()
            HTMLEditForm.HTMLRichTextBox.Focus()
            Me.Close()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Return Or e.KeyCode = System.Windows.Forms.Keys.Space Or e.KeyCode = System.Windows.Forms.Keys.Tab Then
            Try
                InsertText(TagListBox.SelectedItem.ToString())
                Me.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub
End Class

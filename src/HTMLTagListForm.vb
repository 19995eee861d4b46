''' <summary>
''' Lists tags in a child window of MDIParentForm; double-clicking a selected entry passes its text
''' to InsertText.
''' </summary>
Public Class HTMLTagListForm

    Private Sub HTMLTagListForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIParentForm
    End Sub

    Private Sub TagListBox_DoubleClick(sender As Object, e As System.EventArgs) Handles TagListBox.DoubleClick
        ' A double-click with nothing selected gives an index of -1, so nothing is inserted.
        If Not TagListBox.SelectedIndex = -1 Then
            InsertText(TagListBox.SelectedItem.ToString)
        End If
    End Sub
End Class

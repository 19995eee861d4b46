' Holds the HTML source editor and drives the live preview. Each text change writes the whole text
' to HTMLFileName and makes the viewer navigate to that file. Typing "<" starts tag completion.
' Each key after it narrows PartialTagList from TagList, refills the popup form, and turns
' completion off once no tag matches. Load must clear Loading before its first save, or nothing is
' written or shown.
Imports System.IO
Imports System
Imports System.Runtime.InteropServices
Public Class HTMLEditForm
#Region "Declarations"
    Private Declare Function LockWindowUpdate Lib "user32" (ByVal hWnd As Integer) As Integer
    Private CurrentSelection As Integer
#End Region

#Region "Module-level Subs/Functions"
    ''' <summary>
    ''' Builds PartialTagList from a copy of TagList, then replaces the contents of PartialTagList
    ''' with the survivors rather than rebinding it.
    ''' </summary>
    Private Sub FilterPartialTagList(ByVal TagString As String)
        Dim TempList As New List(Of String)
        For Each item As String In TagList
            TempList.Add(item)
        Next

        ' The loop runs backwards so that RemoveAt does not shift items that have not been checked
        ' yet.
        For i As Integer = TempList.Count - 1 To 0 Step -1
            ' Character 0 is skipped, and TagString is compared against the characters after it.
            ' With "di", "<div>" is kept, since Substring(1,2) gives "di", while "<b>" is dropped.
            ' With an empty string, every non-empty tag is kept.
            If TempList(i).Length < TagString.Length + 1 OrElse Not (TempList(i).Substring(1, TagString.Length) = TagString) Then
                TempList.RemoveAt(i)
            End If
        Next

        PartialTagList.Clear()
        For Each item As String In TempList
            PartialTagList.Add(item)
        Next
    End Sub

    Private Sub PopulateContextForm()
        HTMLContextMenuForm.TagListBox.Items.Clear()

        For Each item As String In PartialTagList
            HTMLContextMenuForm.TagListBox.Items.Add(item)
        Next

        If Not PartialTagList.Count = 0 Then
            Dim p As Point = HTMLRichTextBox.GetPositionFromCharIndex(HTMLRichTextBox.SelectionStart)
            p.Y += 100
            HTMLContextMenuForm.Location = HTMLRichTextBox.PointToScreen(p)
            ' Each item gets 20 pixels, plus 2. At most 30 rows are shown: 40 items would need 802
            ' pixels, but the height is capped at 602.
            Dim formheight As Integer = (HTMLContextMenuForm.TagListBox.Items.Count * 20) + 2
            If formheight > (20 * 30) + 2 Then
                formheight = (20 * 30) + 2
            End If
            HTMLContextMenuForm.ClientSize = New Size(HTMLContextMenuForm.ClientSize.Width, formheight)
            ColorChanged()
            HTMLContextMenuForm.Show()
            ' Show gives the popup focus, so the editor is reactivated and refocused to let typing
            ' continue into the text box.
            Activate()
            HTMLRichTextBox.Focus()
        Else
            Try
                HTMLContextMenuForm.Close()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub ColorTag(ByVal Tag As String)
        If Not (HTMLRichTextBox.Find(Tag) = -1) Then
            ' Find selects the match. Moving the start forward by 1 and then shrinking the length
            ' by 2 leaves only the inside, so "<b>" found at 10 becomes just "b" at 11.
            HTMLRichTextBox.SelectionStart = HTMLRichTextBox.Find(Tag) + 1
            HTMLRichTextBox.SelectionLength -= 2
            If Not HTMLRichTextBox.SelectionColor = Colors.AttributeColor Then
                HTMLRichTextBox.SelectionColor = Colors.AttributeColor
            End If
        End If
    End Sub

    Private Sub TextChanged_SaveText()
        Try
            ' Loading stops the writes and navigation while the file's data is being put into the
            ' text box.
            If Not Loading Then
                'Opens a text file and writes all the lines in the HTMLRichTextBox, effectively saving the contents of HTMLRichTextBox
                Using TextStreamWriter As New StreamWriter(HTMLFileName)
                    TextStreamWriter.Write(HTMLRichTextBox.Text)
                End Using
                HTMLCompiledViewer.HTMLWebBrowser.Navigate(New Uri(HTMLFileName))
                Activate()
            End If
        Catch ex As Exception
            MessageBox.Show("An unknown error has occured.  Press Ok to continue.", "HTML Live View - Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Form Control Subs"
#Region "Form Subs"
#Region "Form Load Sub"
    Private Sub HTMLEditForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Sets the MDIParent and sets the form size
        MdiParent = MDIParentForm
        ' The form takes half the parent's width minus 2: a parent 1000 pixels wide gives 498, and
        ' the viewer then starts at 502.
        Size = New Size(CInt((MdiParent.Size.Width / 2) - 2), MdiParent.Size.Height - 91)
        HTMLCompiledViewer.Show()
        SetFileName(HTMLFileName)
        If System.IO.File.Exists(HTMLFileName) Then
            LoadFileData()
        Else
            LoadNewData()
        End If
        ' Clearing Loading first lets this save write the loaded text and show it in the viewer.
        Loading = False
        TextChanged_SaveText()
    End Sub
#End Region
#End Region

#Region "HTMLRichTextBox Subs"
#Region "TextChanged Sub"
    Private Sub HTMLRichTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HTMLRichTextBox.TextChanged
        TextChanged_SaveText()
    End Sub
#End Region

#Region "Click Sub"
    Private Sub HTMLRichTextBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HTMLRichTextBox.Click
        ' A click reloads the preview from the file path without saving again.
        HTMLCompiledViewer.HTMLWebBrowser.Navigate(HTMLFileName)
    End Sub
#End Region

#Region "HTMLRichTextBox_KeyDown Sub"
    Private Sub HTMLRichTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles HTMLRichTextBox.KeyDown
        If AutoCompleteOn = True Then
            If e.KeyCode = Keys.Down Then
                HTMLContextMenuForm.Activate()
                HTMLContextMenuForm.TagListBox.Focus()
                ' Down selects the list's first tag. Handled stops the caret moving.
                HTMLContextMenuForm.TagListBox.SelectedIndex = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Escape Or e.KeyCode = Keys.Delete Then
                AutoCompleteOn = False
                HTMLContextMenuForm.Close()
            End If
        Else
            If e.KeyCode = Keys.Delete Then
                AutoCompleteOn = False
            End If
        End If
    End Sub
#End Region

#Region "HTMLRichTextBox_KeyPress Sub"
    Private Sub HTMLRichTextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles HTMLRichTextBox.KeyPress
        ' "<" starts completion; each character typed after it narrows the popup's list, and one
        ' that no tag holds, such as Backspace or Enter, closes it.
        If e.KeyChar = "<"c Then
            AutoCompleteOn = True
            AutoCompleteCharList = ""
        ElseIf AutoCompleteOn Then
            AutoCompleteCharList += e.KeyChar
        Else
            Exit Sub
        End If
        ' The count includes the "<" itself, so after "<di" it is 3.
        AutoCompleteLength = AutoCompleteCharList.Length + 1
        FilterPartialTagList(AutoCompleteCharList)
        PopulateContextForm()
        ' Completion stays on only while at least one tag still matches.
        AutoCompleteOn = PartialTagList.Count > 0
    End Sub
#End Region
#End Region
#End Region
End Class

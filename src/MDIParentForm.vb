''' <summary>
''' This form is the MDI container that hosts the HTML editor and compiled viewer child forms and
''' rebuilds them whenever New or Open picks a file. File selection stores the chosen path in
''' HTMLFileName, then CloseEnvironment closes the children and disables the Tools and Settings
''' menus before SetupEnvironment re-parents, shows and recolors them and enables those menus again.
''' Color settings pass through the shared Colors object: import reads five colors from a text file
''' and calls ColorChanged, while export writes Colors.ToString() to a fixed file beside the
''' executable. Resizing splits the container side by side between the editor and the viewer.
''' </summary>
Public Class MDIParentForm

    Private Sub SetupEnvironment()
        ' Tag lists are initialized before the editor is shown, and MdiParent is set before Show
        ' so both children open inside this container.
        InitalizeTagLists()
        HTMLEditForm.MdiParent = Me
        HTMLCompiledViewer.MdiParent = Me
        HTMLEditForm.Show()
        ColorChanged()

        ToolsToolStripMenuItem.Enabled = True
        SettingsToolStripMenuItem.Enabled = True
    End Sub

    Private Sub CloseEnvironment()
        Loading = True
        HTMLCompiledViewer.Close()
        HTMLEditForm.Close()

        ToolsToolStripMenuItem.Enabled = False
        SettingsToolStripMenuItem.Enabled = False
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Dim nFileDialog As New SaveFileDialog()
        nFileDialog.Filter = "HTMLS Files (*.html)|*.html"
        nFileDialog.FileName = "*.html"
        nFileDialog.Title = "Choose a file to save to."
        Dim result As DialogResult = nFileDialog.ShowDialog()

        ' The dialog starts with the "*.html" placeholder as its name, so confirming without
        ' choosing a real file leaves that placeholder and nothing is reopened.
        If ((result <> Windows.Forms.DialogResult.Cancel) And (nFileDialog.FileName <> "*.html")) Then
            HTMLFileName = nFileDialog.FileName
            ' Closing first and then setting up reopens both child forms for the newly stored
            ' HTMLFileName.
            CloseEnvironment()
            SetupEnvironment()
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim nOFileDialog As New OpenFileDialog()
        nOFileDialog.Filter = "HTMLS Files (*.html)|*.html"
        nOFileDialog.FileName = "*.html"
        nOFileDialog.Title = "Choose a file to save to."
        Dim result As DialogResult = nOFileDialog.ShowDialog()

        If ((result <> Windows.Forms.DialogResult.Cancel) And (nOFileDialog.FileName <> "*.html")) Then
            HTMLFileName = nOFileDialog.FileName
            CloseEnvironment()
            SetupEnvironment()
        End If
    End Sub

    Private Sub ImportSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportSettingsToolStripMenuItem.Click

        Dim nOFileDialog As New OpenFileDialog()
        nOFileDialog.Filter = "Text Files (*.txt)|*.txt"
        nOFileDialog.FileName = "*.txt"
        nOFileDialog.Title = "Choose a settings text file to import."
        Dim result As DialogResult = nOFileDialog.ShowDialog()
        If ((result <> Windows.Forms.DialogResult.Cancel) And (nOFileDialog.FileName <> "*.txt")) Then
            ' The file needs at least five lines, in the order fore, back, tag, attribute and
            ' quote, each text convertible to an integer ARGB value; fewer lines throws on
            ' indexing.
            Dim Lines() As String = IO.File.ReadAllLines(nOFileDialog.FileName)
            Colors.ForeColor = Color.FromArgb(Lines(0))
            Colors.BackColor = Color.FromArgb(Lines(1))
            Colors.TagColor = Color.FromArgb(Lines(2))
            Colors.AttributeColor = Color.FromArgb(Lines(3))
            Colors.QuoteColor = Color.FromArgb(Lines(4))
            ColorChanged()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub TagListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TagListToolStripMenuItem.Click
        HTMLTagListForm.Show()
        HTMLTagListForm.Activate()
    End Sub

    Private Sub ExportSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportSettingsToolStripMenuItem.Click
        ' The path is fixed in the startup folder, and each export overwrites the previous file.
        Dim SettingsStreamWriter As New IO.StreamWriter(Application.StartupPath + "\HTMLLiveViewSettings.txt")
        SettingsStreamWriter.Write(Colors.ToString())
        SettingsStreamWriter.Close()
        MessageBox.Show("Color Settings file exported to:" + vbCrLf + Application.StartupPath + "\HTMLLiveViewSettings.txt", "HTML Live View - Export Settings", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub WordwrapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordwrapToolStripMenuItem.Click
        With WordwrapToolStripMenuItem
            If (.Checked) Then
                .Checked = False
            Else
                .Checked = True
            End If
        End With

        ' CheckState converts to Boolean: Unchecked is 0 and gives False, while Checked is 1 and
        ' gives True.
        HTMLEditForm.HTMLRichTextBox.WordWrap = WordwrapToolStripMenuItem.CheckState
    End Sub

    Private Sub ColorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorsToolStripMenuItem.Click
        ColorSettingsForm.ShowDialog()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutForm.ShowDialog()
    End Sub

    Private Sub MDIParentForm_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' For a 1000 by 700 form, the editor becomes 498 by 609, and the viewer becomes 473 by 609
        ' placed at x = 502.
        HTMLEditForm.Size = New Size((Me.Size.Width / 2) - 2, Me.Size.Height - 91)
        HTMLCompiledViewer.Size = New Size((Me.Size.Width / 2) - 27, Me.Size.Height - 91)
        HTMLCompiledViewer.Location = New Point(HTMLEditForm.Size.Width + 4, 0)
    End Sub
End Class

''' <summary>
''' Tests of opening, creating, editing and cancelling pages through the File menu. Each test writes
''' a temporary page with UI.Page, opens it with UI.OpenPage and compares the editor's text, the
''' page file and program globals such as HTMLFileName and Colors. Editor text is compared with CR
''' removed, so only the LF-separated lines and the final line end count.
''' </summary>
Public Class PageTests
    Private ReadOnly Lines As String() = {"<html>", "<head>", "<title>Test</title>", "</head>", "<body>", "<p>hi</p>", "</body>", "</html>"}

    <Fact>
    Public Sub OpenShowsThePageAloneAndLeavesItsLinesAsTheyWere()
        UI.Run(Sub()
                   UI.Start()
                   ' A first page is opened so that the second open is seen to replace it, not add
                   ' to it.
                   UI.OpenPage(UI.Page("<html>", "<p>first</p>", "</html>"))
                   Dim Path As String = UI.Page(Lines)
                   UI.OpenPage(Path)
                   With Forms.MDIParentForm
                       Assert.Equal("HTML Live View - [" & Path & "]", .Text)
                       Assert.True(.ToolsToolStripMenuItem.Enabled)
                       Assert.True(.SettingsToolStripMenuItem.Enabled)
                   End With
                   ' The trailing vbLf matches the CR LF that Page writes after the last line.
                   Assert.Equal(String.Join(vbLf, Lines) & vbLf, Forms.HTMLEditForm.HTMLRichTextBox.Text.Replace(vbCr, ""))
                   Assert.Equal(Lines, IO.File.ReadAllLines(Path))
                   ' The entries after "<ul>" in SeperatedTagList must be exactly "</ul>", "<var>"
                   ' and "</var>".
                   Assert.Equal({"</ul>", "<var>", "</var>"}, SeperatedTagList.Skip(SeperatedTagList.IndexOf("<ul>") + 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewCreatesTheFileWithTheEightStarterLines()
        UI.Run(Sub()
                   UI.Start()
                   ' With no lines Page only returns a path, so the file has to be created by File
                   ' > New through its Save dialog.
                   Dim Path As String = UI.Page()
                   UI.OpenPage(Path, Forms.MDIParentForm.NewToolStripMenuItem)
                   ' The title line and the empty body line each start with a tab.
                   Dim Starter As String() = {"<html>", "<head>", vbTab & "<title> </title>", "</head>", "<body>", vbTab, "</body>", "</html>"}
                   Assert.Equal(String.Join(vbLf, Starter) & vbLf, Forms.HTMLEditForm.HTMLRichTextBox.Text.Replace(vbCr, ""))
                   Assert.Equal(Starter, IO.File.ReadAllLines(Path))
               End Sub)
    End Sub

    <Fact>
    Public Sub EachEditIsSavedToTheFileAtEveryWidth()
        UI.Run(Sub()
                   UI.Start()
                   Dim Expected As String() = {"<html><head><title>Mine</title></head>", "<body><p>Hello one</p>", "<p>Line two</p></body></html>"}
                   Dim Path As String = UI.Page()
                   ' Written with no final line end, unlike Page, and the next assertion shows
                   ' that opening keeps the three lines as they were.
                   IO.File.WriteAllText(Path, String.Join(vbCrLf, Expected))
                   UI.OpenPage(Path)
                   Assert.Equal(Expected, IO.File.ReadAllLines(Path))
                   Dim Editor As RichTextBox = Forms.HTMLEditForm.HTMLRichTextBox
                   ' 141 widths from 300 to 1000 in steps of 5; each adds one x, so the last line
                   ' ends with 141 of them.
                   For Width As Integer = 300 To 1000 Step 5
                       Forms.MDIParentForm.Width = Width
                       ' The end of the last line, before the line end that opening adds.
                       Editor.SelectionStart = Editor.TextLength - 2
                       UI.Type(Editor, "x")
                       Expected(2) &= "x"
                       ' The file is read back after every keystroke, so each character must be
                       ' saved at once, whatever the width does to wrapping.
                       Assert.Equal(Expected, IO.File.ReadAllLines(Path))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelLeavesThePageAndColorsAsTheyWere()
        UI.Run(Sub()
                   UI.Start()
                   Dim Path As String = UI.Page(Lines)
                   UI.OpenPage(Path)
                   Dim Editor As RichTextBox = Forms.HTMLEditForm.HTMLRichTextBox
                   For Each Item As ToolStripMenuItem In {Forms.MDIParentForm.OpenToolStripMenuItem, Forms.MDIParentForm.NewToolStripMenuItem, Forms.MDIParentForm.ImportSettingsToolStripMenuItem}
                       ' The Entry path is filled in but Cancel is clicked, so the other page must
                       ' never be opened, created or imported.
                       UI.Answer("Cancel", UI.Page("<p>other</p>"))
                       Item.PerformClick()
                   Next
                   UI.Pump()
                   ' Assert.Same shows the editor control was not replaced by a new one.
                   Assert.Same(Editor, Forms.HTMLEditForm.HTMLRichTextBox)
                   Assert.Equal(Lines, IO.File.ReadAllLines(Path))
                   Assert.Equal(Path, HTMLFileName)
                   ' White is the default back color that Start restored, so the cancelled import
                   ' changed no colors.
                   Assert.Equal(Color.White, Colors.BackColor)
               End Sub)
    End Sub
End Class

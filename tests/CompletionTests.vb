''' <summary>
''' Tests of tag completion in the HTML editor. Each test opens a fresh temporary page through
''' OpenEmptyBody and drives the editor, the completion popup or the tag list window with UI's
''' synthetic key and mouse messages. It then checks the page file on disk, the popup's visibility
''' and items, and the AutoCompleteOn flag. The file is read back with no save step, so each
''' inserted tag must already be written when the assertion runs.
''' </summary>
Public Class CompletionTests
    ''' <summary>Opens a page whose body holds one empty line, with the cursor on it.</summary>
    Private Function OpenEmptyBody() As String
        UI.Start()
        Dim Path As String = UI.Page("<body>", "", "</body>")
        UI.OpenPage(Path)
        ' Line index 1 is zero-based, so the caret lands on the empty line between "<body>" and
        ' "</body>", which Page wrote as three CR LF lines.
        Forms.HTMLEditForm.HTMLRichTextBox.SelectionStart = Forms.HTMLEditForm.HTMLRichTextBox.GetFirstCharIndexFromLine(1)
        Return Path
    End Function

    <Fact>
    Public Sub TagListDoubleClickInsertsTheTagAtTheCursor()
        UI.Run(Sub()
                   Dim Path As String = OpenEmptyBody()
                   Forms.MDIParentForm.TagListToolStripMenuItem.PerformClick()
                   UI.Pump()
                   Dim List As ListBox = Forms.HTMLTagListForm.TagListBox
                   ' Scrolling the wanted entry to the top row lets the double-click at client
                   ' point (5, 5) land on it.
                   List.TopIndex = List.Items.IndexOf("<p> </p>")
                   UI.DoubleClick(List, New Point(5, 5))
                   Assert.Equal({"<body>", "<p> </p>", "</body>"}, IO.File.ReadAllLines(Path))
               End Sub)
    End Sub

    <Fact>
    Public Sub TypingALessThanNarrowsTheTagsAndEnterReplacesWhatWasTyped()
        UI.Run(Sub()
                   Dim Path As String = OpenEmptyBody()
                   Dim Editor As RichTextBox = Forms.HTMLEditForm.HTMLRichTextBox
                   UI.Type(Editor, "<h")
                   Dim Popup As HTMLContextMenuForm = Forms.HTMLContextMenuForm
                   Assert.True(Popup.Visible)
                   ' After "<h" the popup lists each tag starting with "<h", in this order, and
                   ' "<hr  />" keeps its two spaces.
                   Assert.Equal({"<h1> </h1>", "<h2> </h2>", "<h3> </h3>", "<h4> </h4>", "<h5> </h5>", "<h6> </h6>", "<head> </head>", "<hr  />", "<html> </html>"}, Popup.TagListBox.Items.Cast(Of String))
                   UI.Type(Editor, "e")
                   Assert.Equal({"<head> </head>"}, Popup.TagListBox.Items.Cast(Of String))
                   ' Down in the editor moves focus into the list, and Up at the top of the list
                   ' hands focus back while the popup stays open.
                   UI.Press(Editor, Keys.Down)
                   UI.Press(Popup.TagListBox, Keys.Up)
                   Assert.True(Editor.Focused And Popup.Visible)
                   UI.Press(Editor, Keys.Down)
                   ' Return inserts the chosen tag in place of the typed "<he", so the line holds
                   ' only the tag.
                   UI.Press(Popup.TagListBox, Keys.Return)
                   Assert.Equal({"<body>", "<head> </head>", "</body>"}, IO.File.ReadAllLines(Path))
                   Assert.False(Popup.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub NoMatchBackspaceOrEscapeClosesThePopupAndTurnsCompletionOff()
        UI.Run(Sub()
                   OpenEmptyBody()
                   Dim Editor As RichTextBox = Forms.HTMLEditForm.HTMLRichTextBox
                   UI.Type(Editor, "<zz")
                   ' No tag starts with "<zz", so the popup closes, completion turns off and the
                   ' typed text stays on the body line.
                   Assert.False(Forms.HTMLContextMenuForm.Visible)
                   Assert.False(AutoCompleteOn)
                   Assert.Equal("<zz", Editor.Lines(1))
                   UI.Press(Editor, Keys.Down)
                   Assert.Equal(2, Editor.GetLineFromCharIndex(Editor.SelectionStart))

                   UI.Type(Editor, "<h" & vbBack)
                   Assert.False(Forms.HTMLContextMenuForm.Visible)
                   Assert.False(AutoCompleteOn)

                   UI.Type(Editor, "<")
                   Assert.True(Forms.HTMLContextMenuForm.Visible)
                   UI.Press(Editor, Keys.Escape)
                   Assert.False(Forms.HTMLContextMenuForm.Visible)
                   Assert.False(AutoCompleteOn)

                   UI.Type(Editor, "<")
                   UI.Press(Editor, Keys.Down)
                   ' Escape inside the list also closes the popup and turns completion off, and
                   ' focus returns to the editor.
                   UI.Press(Forms.HTMLContextMenuForm.TagListBox, Keys.Escape)
                   Assert.False(Forms.HTMLContextMenuForm.Visible)
                   Assert.False(AutoCompleteOn)
                   Assert.True(Editor.Focused)
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickInTheCompletionListInsertsTheTag()
        UI.Run(Sub()
                   Dim Path As String = OpenEmptyBody()
                   Dim Editor As RichTextBox = Forms.HTMLEditForm.HTMLRichTextBox
                   UI.Type(Editor, "<ti")
                   ' The double-click picks the list's first row, which after "<ti" is the title
                   ' tag.
                   UI.DoubleClick(Forms.HTMLContextMenuForm.TagListBox, New Point(5, 5))
                   Assert.Equal({"<body>", "<title> </title>", "</body>"}, IO.File.ReadAllLines(Path))
                   Assert.False(AutoCompleteOn)
               End Sub)
    End Sub
End Class

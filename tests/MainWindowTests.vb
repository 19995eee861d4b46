''' <summary>
''' Tests of the main window's menus and the settings behind them: the menu bar at start, the color
''' dialog, export and import of the five colors, word wrap, the editor and viewer split, the status
''' strip title, Exit and About. Each test begins with UI.Start, which disposes open forms and
''' resets Colors and AutoCompleteOn, so no test depends on another's state. A modal dialog is
''' answered by a UI.Answer call made before the click that shows it, because that click returns
''' only after the dialog closes. Answer calls nested inside Seen handle a dialog opened from within
''' another.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub StartShowsTheMenusWithToolsAndSettingsDisabled()
        UI.Run(Sub()
                   UI.Start()
                   With Forms.MDIParentForm
                       Assert.Equal({"&File", "&Tools", "&Settings", "&Help"}, .MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(Item) Item.Text))
                       ' Tools and Settings stay disabled until a page is open;
                       ' AboutShowsWhatTheProgramIsAndReturnsToIt checks that opening one enables
                       ' Tools.
                       Assert.False(.ToolsToolStripMenuItem.Enabled)
                       Assert.False(.SettingsToolStripMenuItem.Enabled)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub ColorsReachTheEditorAndCompletionListOnlyOnSaveAndResetRestoresDefaults()
        UI.Run(Sub()
                   UI.Start()
                   UI.OpenPage(UI.Page("<html>", "</html>"))
                   Dim Swatches As Color() = Nothing
                   Dim BackBeforeSave As Color
                   Dim Dialog As ColorSettingsForm = Forms.ColorSettingsForm
                   ' The swatches are read in the order fore, back, tag, attribute, quote, the
                   ' same order as the defaults asserted below and the lines of the export file.
                   Dim SwatchColors As Func(Of Color()) = Function() {Dialog.ForeColorRectangleShape.FillColor, Dialog.BackColorRectangleShape.FillColor, Dialog.TagColorRectangleShape.FillColor, Dialog.AttributeColorRectangleShape.FillColor, Dialog.QuoteColorRectangleShape.FillColor}
                   ' Seen runs while the color dialog is open and before Save is clicked. It
                   ' records the swatches, presets Yellow in the color picker, queues OK for it
                   ' and clicks the back color button, which returns once that inner Answer closes
                   ' the picker.
                   UI.Answer("Save", Seen:=Sub()
                                                Swatches = SwatchColors()
                                                Dialog.TextColorDialog.Color = Color.Yellow
                                                UI.Answer("OK")
                                                Dialog.ChangeBackColorButton.PerformClick()
                                                ' Read while the dialog is still open, so White here
                                                ' shows that a picked color does not reach the
                                                ' editor before Save.
                                                BackBeforeSave = Forms.HTMLEditForm.HTMLRichTextBox.BackColor
                                            End Sub)
                   Forms.MDIParentForm.ColorsToolStripMenuItem.PerformClick()

                   Assert.Equal({Color.Black, Color.White, Color.Blue, Color.Purple, Color.Red}, Swatches)
                   Assert.Equal(Color.White, BackBeforeSave)
                   ' Compared by ToArgb because Color equality also weighs whether a color is a
                   ' named one, so a picked yellow need not equal Color.Yellow.
                   Assert.Equal(Color.Yellow.ToArgb(), Forms.HTMLEditForm.HTMLRichTextBox.BackColor.ToArgb())
                   Assert.Equal(Color.Yellow.ToArgb(), Forms.HTMLContextMenuForm.TagListBox.BackColor.ToArgb())
                   ' Closing the popup with Escape and showing it again checks that the new back
                   ' color survives a reshow.
                   UI.Type(Forms.HTMLEditForm.HTMLRichTextBox, "<")
                   UI.Press(Forms.HTMLEditForm.HTMLRichTextBox, Keys.Escape)
                   UI.Type(Forms.HTMLEditForm.HTMLRichTextBox, "<")
                   Assert.Equal(Color.Yellow.ToArgb(), Forms.HTMLContextMenuForm.TagListBox.BackColor.ToArgb())

                   Dim BackBeforeReset As Color
                   ' With an empty ButtonText the dialog is closed rather than saved, so the tag
                   ' color picked inside it must be dropped, as the next assertion checks.
                   UI.Answer("", Seen:=Sub()
                                            UI.Answer("OK")
                                            Dialog.ChangeTagColorButton.PerformClick()
                                        End Sub)
                   Forms.MDIParentForm.ColorsToolStripMenuItem.PerformClick()
                   Assert.Equal(Color.Blue, Colors.TagColor)
                   UI.Answer("", Seen:=Sub()
                                            ' The reopened dialog starts from the saved Yellow
                                            ' back color, and Reset then puts each swatch back to
                                            ' its default.
                                            BackBeforeReset = Dialog.BackColorRectangleShape.FillColor
                                            Dialog.ResetColorsButton.PerformClick()
                                            Swatches = SwatchColors()
                                        End Sub)
                   Forms.MDIParentForm.ColorsToolStripMenuItem.PerformClick()
                   Assert.Equal(Color.Yellow.ToArgb(), BackBeforeReset.ToArgb())
                   Assert.Equal({Color.Black, Color.White, Color.Blue, Color.Purple, Color.Red}, Swatches)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportSettingsWritesFiveArgbLinesBesideTheProgram()
        UI.Run(Sub()
                   UI.Start()
                   UI.OpenPage(UI.Page("<html>", "</html>"))
                   Colors.BackColor = Color.Yellow
                   Colors.QuoteColor = Color.Green
                   Dim Message As String = Nothing
                   ' Seen keeps the message box text so that the test can tell a box appeared
                   ' before OK closed it.
                   UI.Answer("OK", Seen:=Sub(Box) Message = Box.Text)
                   Forms.MDIParentForm.ExportSettingsToolStripMenuItem.PerformClick()
                   Assert.NotNull(Message)
                   ' Each line is a color's ToArgb as a signed decimal, so Color.Black, ARGB
                   ' FF000000, is written as -16777216.
                   Dim Expected As String() = {Color.Black.ToArgb(), Color.Yellow.ToArgb(), Color.Blue.ToArgb(), Color.Purple.ToArgb(), Color.Green.ToArgb()}.Select(Function(Argb) Argb.ToString()).ToArray()
                   Assert.Equal(Expected, IO.File.ReadAllLines(Application.StartupPath + "\HTMLLiveViewSettings.txt"))
               End Sub)
    End Sub

    <Fact>
    Public Sub WordwrapTurnsOffAndOnAgain()
        UI.Run(Sub()
                   UI.Start()
                   UI.OpenPage(UI.Page("<html>", "</html>"))
                   Forms.MDIParentForm.WordwrapToolStripMenuItem.PerformClick()
                   Assert.False(Forms.MDIParentForm.WordwrapToolStripMenuItem.Checked)
                   Assert.False(Forms.HTMLEditForm.HTMLRichTextBox.WordWrap)
                   Forms.MDIParentForm.WordwrapToolStripMenuItem.PerformClick()
                   Assert.True(Forms.MDIParentForm.WordwrapToolStripMenuItem.Checked)
                   Assert.True(Forms.HTMLEditForm.HTMLRichTextBox.WordWrap)
               End Sub)
    End Sub

    <Fact>
    Public Sub ResizingSplitsTheWindowBetweenEditorAndViewer()
        UI.Run(Sub()
                   UI.Start()
                   UI.OpenPage(UI.Page("<html>", "</html>"))
                   Forms.MDIParentForm.WindowState = FormWindowState.Normal
                   Forms.MDIParentForm.Size = New Size(1000, 700)
                   UI.Pump()
                   ' The editor and viewer share the client height, and the viewer starts 4 pixels
                   ' past the editor's 498-pixel width.
                   Assert.Equal(New Size(498, 609), Forms.HTMLEditForm.Size)
                   Assert.Equal(New Size(473, 609), Forms.HTMLCompiledViewer.Size)
                   Assert.Equal(New Point(502, 0), Forms.HTMLCompiledViewer.Location)
               End Sub)
    End Sub

    <Fact>
    Public Sub PageTitleReachesTheStatusStripAndExitClosesTheWindow()
        UI.Run(Sub()
                   UI.Start()
                   ' SetFileTitle is called directly, with no page open, so only the title itself
                   ' reaches the status strip.
                   SetFileTitle("My Page")
                   Assert.Equal("My Page", Forms.MDIParentForm.HTMLTitleToolStripStatusLabel.Text)
                   Dim Main As MDIParentForm = Forms.MDIParentForm
                   Main.ExitToolStripMenuItem.PerformClick()
                   ' Exit's close is checked only after Pump has let the closing messages run.
                   UI.Pump()
                   Assert.True(Main.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsWhatTheProgramIsAndReturnsToIt()
        UI.Run(Sub()
                   UI.Start()
                   Dim Shown As String = Nothing
                   ' After its label text is kept, the About box is closed by the empty answer.
                   UI.Answer("", Seen:=Sub(About) Shown = CType(About, AboutForm).Label1.Text)
                   Forms.MDIParentForm.AboutToolStripMenuItem.PerformClick()
                   Assert.StartsWith("HTML Live View", Shown)
                   ' Opening a page after About shows the main window still takes commands.
                   UI.OpenPage(UI.Page("<html>", "</html>"))
                   Assert.True(Forms.MDIParentForm.ToolsToolStripMenuItem.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportReadsWhatExportWroteIntoColorsAndTheEditors()
        UI.Run(Sub()
                   UI.Start()
                   UI.OpenPage(UI.Page("<html>", "</html>"))
                   ' Each of the five colors differs from its default, so a match after import
                   ' cannot come from a reset.
                   Dim Scheme As Color() = {Color.Navy, Color.Yellow, Color.Teal, Color.Olive, Color.Maroon}
                   Colors = New ColorSchemeClass With {.ForeColor = Scheme(0), .BackColor = Scheme(1), .TagColor = Scheme(2), .AttributeColor = Scheme(3), .QuoteColor = Scheme(4)}
                   UI.Answer("OK")
                   Forms.MDIParentForm.ExportSettingsToolStripMenuItem.PerformClick()
                   ' The export is moved to a unique temporary path, so it is read back through
                   ' the Open dialog and no settings file stays beside the program.
                   Dim Exported As String = IO.Path.Combine(IO.Path.GetTempPath(), "HTMLLiveView-" & Guid.NewGuid().ToString("N") & ".txt")
                   IO.File.Move(Application.StartupPath + "\HTMLLiveViewSettings.txt", Exported)

                   ' Start resets Colors to defaults, so the first import must bring back every
                   ' exported color.
                   UI.Start()
                   UI.Answer("Open", Exported)
                   Forms.MDIParentForm.ImportSettingsToolStripMenuItem.PerformClick()
                   Assert.Equal(Scheme.Select(Function(Item) Item.ToArgb()), {Colors.ForeColor, Colors.BackColor, Colors.TagColor, Colors.AttributeColor, Colors.QuoteColor}.Select(Function(Item) Item.ToArgb()))
                   UI.OpenPage(UI.Page("<html>", "</html>"))
                   Assert.Equal(Color.Yellow.ToArgb(), Forms.HTMLEditForm.HTMLRichTextBox.BackColor.ToArgb())

                   ' With defaults pushed to the open editor through ColorChanged, a second import
                   ' has to recolor an editor that is already open, not only one opened
                   ' afterwards.
                   Colors = New ColorSchemeClass
                   ColorChanged()
                   UI.Answer("Open", Exported)
                   Forms.MDIParentForm.ImportSettingsToolStripMenuItem.PerformClick()
                   Assert.Equal(Color.Navy.ToArgb(), Forms.HTMLEditForm.HTMLRichTextBox.ForeColor.ToArgb())
                   Assert.Equal(Color.Yellow.ToArgb(), Forms.HTMLEditForm.HTMLRichTextBox.BackColor.ToArgb())
               End Sub)
    End Sub
End Class

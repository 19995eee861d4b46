''' <summary>
''' Shared editor state and helpers used by the forms through their default instances. The module
''' holds tag lists for autocomplete, the color scheme, the current file name, and routines that
''' fill, recolor and edit the rich text box on HTMLEditForm. InitalizeTagLists must run before
''' either tag list is read, and HTMLFileName must be set before LoadFileData is called. InsertText
''' works with AutoCompleteOn and AutoCompleteLength: when the flag is set, it widens the selection
''' backwards so the characters already typed are replaced, then clears the flag.
''' </summary>
Module HTMLLiveModule
#Region "Variables"
    ''' <summary>
    ''' ColorChanged copies BackColor and ForeColor from here onto the edit box and the tag list
    ''' box, so changing these values shows nothing until ColorChanged runs.
    ''' </summary>
    Public Colors As New ColorSchemeClass
    ''' <summary>
    ''' LoadFileData opens this path directly; with the empty default, the StreamReader constructor
    ''' throws instead of opening anything.
    ''' </summary>
    Public HTMLFileName As String = ""  'The original filename associated with the left hand page
    Public Loading As Boolean = True
    ''' <summary>
    ''' When True, the next InsertText call replaces the AutoCompleteLength characters before the
    ''' cursor and then sets this back to False, so each setting covers exactly one insertion.
    ''' </summary>
    Public AutoCompleteOn As Boolean = False
    Public AutoCompleteCharList As String = ""
    ''' <summary>
    ''' Holds one entry per tag in paired form such as "&lt;a&gt; &lt;/a&gt;", or in self-closing
    ''' form such as "&lt;br/&gt;" and "&lt;img  /&gt;"; filled by InitalizeTagLists.
    ''' </summary>
    Public TagList As New List(Of String)
    ''' <summary>
    ''' Holds opening and closing tags as separate entries, so a paired tag contributes two entries
    ''' and a void element such as "&lt;img&gt;" contributes one.
    ''' </summary>
    Public SeperatedTagList As New List(Of String)
    ''' <summary>
    ''' InitalizeTagLists neither fills nor clears this list, so it keeps whatever it held before
    ''' that call.
    ''' </summary>
    Public PartialTagList As New List(Of String)
    ''' <summary>
    ''' Example: the user has typed "&lt;di" (3 characters) with the cursor at 10 and then picks
    ''' "&lt;div&gt; &lt;/div&gt;". InsertText then selects from 7 with length 3 plus any existing
    ''' selection, so "&lt;di" is overwritten instead of being left in front of the inserted tag.
    ''' </summary>
    Public AutoCompleteLength As Integer = 0   'Length of the user completed typing to eliminate incorrect parts of slash and angle brackets
    Public isExit As Boolean = True

    ''' <summary>
    ''' Describes one tag occurrence in the edited text by its text, its start position, its length,
    ''' and whether its closing partner was matched.
    ''' </summary>
    Public Structure TagInfo
        Dim Tag As String           'The text of the tag
        Dim isFound As Boolean      'Indicates whether an end tag (</x>) has been found for the Beginning tag.....This is always True for a complete tag (<br/>)
        Dim Location As Integer     'The starting location of the tag
        Dim Length As Integer       'The length of the tag

    End Structure

    Public CompleteTagInformation As New List(Of TagInfo) 'information regarding the locations of the open and closing tags
    ''' <summary>
    ''' Both lists are cleared first so that repeated calls rebuild them instead of appending
    ''' duplicates. Entries are added with the comment and doctype first and then alphabetically by
    ''' tag name, so any consumer that shows them gets that order.
    ''' </summary>
    Public Sub InitalizeTagLists()

        TagList.Clear()
        SeperatedTagList.Clear()
        TagList.Add("<!-- -->")
        TagList.Add("<!doctype>")
        TagList.Add("<a> </a>")
        TagList.Add("<abbr> </abbr>")
        TagList.Add("<acronym> </acronym>")
        TagList.Add("<address> </address>")
        TagList.Add("<area  />")
        TagList.Add("<b> </b>")
        TagList.Add("<base  />")
        TagList.Add("<bdo> </bdo>")
        TagList.Add("<big> </big>")
        TagList.Add("<blockquote> </blockquote>")
        TagList.Add("<body> </body>")
        TagList.Add("<br/>")
        TagList.Add("<button> </button>")
        TagList.Add("<caption> </caption>")
        TagList.Add("<cite> </cite>")
        TagList.Add("<code> </code>")
        TagList.Add("<col  />")
        TagList.Add("<colgroup> </colgroup>")
        TagList.Add("<dd> </dd>")
        TagList.Add("<del> </del>")
        TagList.Add("<dfn> </dfn>")
        TagList.Add("<div> </div>")
        TagList.Add("<dl> </dl>")
        TagList.Add("<dt> </dt>")
        TagList.Add("<em> </em>")
        TagList.Add("<fieldset> </fieldset> ")
        TagList.Add("<form> </form>")
        TagList.Add("<frame  />")
        TagList.Add("<frameset> </frameset>")
        TagList.Add("<h1> </h1>")
        TagList.Add("<h2> </h2>")
        TagList.Add("<h3> </h3>")
        TagList.Add("<h4> </h4>")
        TagList.Add("<h5> </h5>")
        TagList.Add("<h6> </h6>")
        TagList.Add("<head> </head>")
        TagList.Add("<hr  />")
        TagList.Add("<html> </html>")
        TagList.Add("<i> </i>")
        TagList.Add("<iframe> </iframe>")
        TagList.Add("<img  />")
        TagList.Add("<input  />")
        TagList.Add("<ins> </ins>")
        TagList.Add("<kbd> </kbd>")
        TagList.Add("<label> </label>")
        TagList.Add("<legend> </legend>")
        TagList.Add("<li> </li>")
        TagList.Add("<link  />")
        TagList.Add("<map> </map>")
        TagList.Add("<meta  />")
        TagList.Add("<noframes> </noframes>")
        TagList.Add("<noscript> </noscript>")
        TagList.Add("<object> </object>")
        TagList.Add("<ol> </ol>")
        TagList.Add("<optgroup> </optgroup>")
        TagList.Add("<option> </option>")
        TagList.Add("<p> </p>")
        TagList.Add("<param  />")
        TagList.Add("<pre> </pre>")
        TagList.Add("<q> </q>")
        TagList.Add("<samp> </samp>")
        TagList.Add("<script> </script>")
        TagList.Add("<select> </select>")
        TagList.Add("<small> </small>")
        TagList.Add("<span> </span>")
        TagList.Add("<strong> </strong>")
        TagList.Add("<style> </style>")
        TagList.Add("<sub> </sub>")
        TagList.Add("<sup> </sup>")
        TagList.Add("<table> </table>")
        TagList.Add("<tbody> </tbody>")
        TagList.Add("<td> </td>")
        TagList.Add("<textarea> </textarea>")
        TagList.Add("<tfoot> </tfoot>")
        TagList.Add("<th> </th>")
        TagList.Add("<thead> </thead>")
        TagList.Add("<title> </title>")
        TagList.Add("<tr> </tr>")
        TagList.Add("<tt> </tt>")
        TagList.Add("<ul> </ul>")
        TagList.Add("<var> </var>")

        ' The separated list follows the same order as TagList, with each opening tag followed by
        ' its closing tag. Void elements are stored without the slash (for example "<area>"),
        ' except "<br/>", which keeps it.
        SeperatedTagList.Add("<!-- -->")
        SeperatedTagList.Add("<!doctype>")
        SeperatedTagList.Add("<a>")
        SeperatedTagList.Add("</a>")
        SeperatedTagList.Add("<abbr>")
        SeperatedTagList.Add("</abbr>")
        SeperatedTagList.Add("<acronym>")
        SeperatedTagList.Add("</acronym>")
        SeperatedTagList.Add("<address>")
        SeperatedTagList.Add("</address>")
        SeperatedTagList.Add("<area>")
        SeperatedTagList.Add("<b>")
        SeperatedTagList.Add("</b>")
        SeperatedTagList.Add("<base>")
        SeperatedTagList.Add("<bdo>")
        SeperatedTagList.Add("</bdo>")
        SeperatedTagList.Add("<big>")
        SeperatedTagList.Add("</big>")
        SeperatedTagList.Add("<blockquote>")
        SeperatedTagList.Add("</blockquote>")
        SeperatedTagList.Add("<body>")
        SeperatedTagList.Add("</body>")
        SeperatedTagList.Add("<br/>")
        SeperatedTagList.Add("<button>")
        SeperatedTagList.Add("</button>")
        SeperatedTagList.Add("<caption>")
        SeperatedTagList.Add("</caption>")
        SeperatedTagList.Add("<cite>")
        SeperatedTagList.Add("</cite>")
        SeperatedTagList.Add("<code>")
        SeperatedTagList.Add("</code>")
        SeperatedTagList.Add("<col>")
        SeperatedTagList.Add("<colgroup>")
        SeperatedTagList.Add("</colgroup>")
        SeperatedTagList.Add("<dd>")
        SeperatedTagList.Add("</dd>")
        SeperatedTagList.Add("<del>")
        SeperatedTagList.Add("</del>")
        SeperatedTagList.Add("<dfn>")
        SeperatedTagList.Add("</dfn>")
        SeperatedTagList.Add("<div>")
        SeperatedTagList.Add("</div>")
        SeperatedTagList.Add("<dl>")
        SeperatedTagList.Add("</dl>")
        SeperatedTagList.Add("<dt>")
        SeperatedTagList.Add("</dt>")
        SeperatedTagList.Add("<em>")
        SeperatedTagList.Add("</em>")
        SeperatedTagList.Add("<fieldset>")
        SeperatedTagList.Add("</fieldset>")
        SeperatedTagList.Add("<form>")
        SeperatedTagList.Add("</form>")
        SeperatedTagList.Add("<frame>")
        SeperatedTagList.Add("<frameset>")
        SeperatedTagList.Add("</frameset>")
        SeperatedTagList.Add("<h1>")
        SeperatedTagList.Add("</h1>")
        SeperatedTagList.Add("<h2>")
        SeperatedTagList.Add("</h2>")
        SeperatedTagList.Add("<h3>")
        SeperatedTagList.Add("</h3>")
        SeperatedTagList.Add("<h4>")
        SeperatedTagList.Add("</h4>")
        SeperatedTagList.Add("<h5>")
        SeperatedTagList.Add("</h5>")
        SeperatedTagList.Add("<h6>")
        SeperatedTagList.Add("</h6>")
        SeperatedTagList.Add("<head>")
        SeperatedTagList.Add("</head>")
        SeperatedTagList.Add("<hr>")
        SeperatedTagList.Add("<html>")
        SeperatedTagList.Add("</html>")
        SeperatedTagList.Add("<i>")
        SeperatedTagList.Add("</i>")
        SeperatedTagList.Add("<iframe>")
        SeperatedTagList.Add("</iframe>")
        SeperatedTagList.Add("<img>")
        SeperatedTagList.Add("<input>")
        SeperatedTagList.Add("<ins>")
        SeperatedTagList.Add("</ins>")
        SeperatedTagList.Add("<kbd>")
        SeperatedTagList.Add("</kbd>")
        SeperatedTagList.Add("<label>")
        SeperatedTagList.Add("</label>")
        SeperatedTagList.Add("<legend>")
        SeperatedTagList.Add("</legend>")
        SeperatedTagList.Add("<li>")
        SeperatedTagList.Add("</li>")
        SeperatedTagList.Add("<link>")
        SeperatedTagList.Add("<map>")
        SeperatedTagList.Add("</map>")
        SeperatedTagList.Add("<meta>")
        SeperatedTagList.Add("<noframes>")
        SeperatedTagList.Add("</noframes>")
        SeperatedTagList.Add("<noscript>")
        SeperatedTagList.Add("</noscript>")
        SeperatedTagList.Add("<object>")
        SeperatedTagList.Add("</object>")
        SeperatedTagList.Add("<ol>")
        SeperatedTagList.Add("</ol>")
        SeperatedTagList.Add("<optgroup>")
        SeperatedTagList.Add("</optgroup>")
        SeperatedTagList.Add("<option>")
        SeperatedTagList.Add("</option>")
        SeperatedTagList.Add("<p>")
        SeperatedTagList.Add("</p>")
        SeperatedTagList.Add("<param>")
        SeperatedTagList.Add("<pre>")
        SeperatedTagList.Add("</pre>")
        SeperatedTagList.Add("<q>")
        SeperatedTagList.Add("</q>")
        SeperatedTagList.Add("<samp>")
        SeperatedTagList.Add("</samp>")
        SeperatedTagList.Add("<script>")
        SeperatedTagList.Add("</script>")
        SeperatedTagList.Add("<select>")
        SeperatedTagList.Add("</select>")
        SeperatedTagList.Add("<small>")
        SeperatedTagList.Add("</small>")
        SeperatedTagList.Add("<span>")
        SeperatedTagList.Add("</span>")
        SeperatedTagList.Add("<strong>")
        SeperatedTagList.Add("</strong>")
        SeperatedTagList.Add("<style>")
        SeperatedTagList.Add("</style>")
        SeperatedTagList.Add("<sub>")
        SeperatedTagList.Add("</sub>")
        SeperatedTagList.Add("<sup>")
        SeperatedTagList.Add("</sup>")
        SeperatedTagList.Add("<table>")
        SeperatedTagList.Add("</table>")
        SeperatedTagList.Add("<tbody>")
        SeperatedTagList.Add("</tbody>")
        SeperatedTagList.Add("<td>")
        SeperatedTagList.Add("</td>")
        SeperatedTagList.Add("<textarea>")
        SeperatedTagList.Add("</textarea>")
        SeperatedTagList.Add("<tfoot>")
        SeperatedTagList.Add("</tfoot>")
        SeperatedTagList.Add("<th>")
        SeperatedTagList.Add("</th>")
        SeperatedTagList.Add("<thead>")
        SeperatedTagList.Add("</thead>")
        SeperatedTagList.Add("<title>")
        SeperatedTagList.Add("</title>")
        SeperatedTagList.Add("<tr>")
        SeperatedTagList.Add("</tr>")
        SeperatedTagList.Add("<tt>")
        SeperatedTagList.Add("</tt>")
        SeperatedTagList.Add("<ul>")
        SeperatedTagList.Add("</ul>")
        SeperatedTagList.Add("<var>")
        SeperatedTagList.Add("</var>")
    End Sub
    ''' <summary>
    ''' Example: FileName "page.htm" produces the window title "HTML Live View - [page.htm]".
    ''' </summary>
    Public Sub SetFileName(ByVal FileName As String)  'Sets the File Location in the Title of the MDI Window

        MDIParentForm.Text = "HTML Live View" & " - [" & FileName & "]"


    End Sub
    ''' <summary>
    ''' Writes to the first item of FileStatusStrip; if the strip has no items, the indexer throws.
    ''' </summary>
    Public Sub SetFileTitle(ByVal FileTitle As String)   'Sets the File Name in the Status of the MDI window


        MDIParentForm.FileStatusStrip.Items(0).Text = FileTitle


    End Sub
    ''' <summary>
    ''' Call this after any change to Colors, because the controls hold their own copies of the
    ''' colors and do not follow Colors on their own.
    ''' </summary>
    Public Sub ColorChanged()       'Updates the colors of the HTMLEditForm and HTMLContextMenuForm.  These colors are stored in the HTMLLiveModule.Colors properties

        HTMLEditForm.HTMLRichTextBox.BackColor = Colors.BackColor
        HTMLEditForm.HTMLRichTextBox.ForeColor = Colors.ForeColor
        HTMLContextMenuForm.TagListBox.BackColor = Colors.BackColor
        HTMLContextMenuForm.TagListBox.ForeColor = Colors.ForeColor

    End Sub

    ''' <summary>
    ''' All lines are read into a list first and then appended, so the reader stays open until every
    ''' line has been read. Each line gets a vbCrLf, so the box uses CRLF line endings whatever the
    ''' file used and ends with a trailing CRLF. The lines are appended to the box's existing Text,
    ''' so a box that is not empty ends up with the file contents added after what it already holds.
    ''' </summary>
    Public Sub LoadFileData()       'Loads the data from HTMLFileName and then saves each line to HTMLEditForm.HTMLRichTextBox

        Dim MyStreamReader As New IO.StreamReader(HTMLFileName)
        Dim data As New List(Of String)

        While MyStreamReader.EndOfStream = False

            data.Add(MyStreamReader.ReadLine)

        End While
        For Each line In data
            ' Each += rebuilds the whole Text string of the control, so the cost grows with file
            ' size times line count.
            HTMLEditForm.HTMLRichTextBox.Text += line + vbCrLf
        Next


        ' Releases the file handle so the file can be opened or written again elsewhere.
        MyStreamReader.Close()


    End Sub

    ''' <summary>
    ''' Appends an html/head/title/body skeleton to whatever Text already holds, one tag per line
    ''' with CRLF endings. Only the title line and the empty body line are indented with a tab.
    ''' Nothing in this routine moves the selection.
    ''' </summary>
    Public Sub LoadNewData()        'For a new page, Creates the basic tags and leaves the cursor between the body tags (<body></body>)

        HTMLEditForm.HTMLRichTextBox.Text += "<html>" + vbCrLf
        HTMLEditForm.HTMLRichTextBox.Text += "<head>" + vbCrLf
        HTMLEditForm.HTMLRichTextBox.Text += vbTab + "<title> </title>" + vbCrLf
        HTMLEditForm.HTMLRichTextBox.Text += "</head>" + vbCrLf
        HTMLEditForm.HTMLRichTextBox.Text += "<body>" + vbCrLf
        ' Produces a line holding only a tab between the body tags, giving an indented empty line
        ' for content.
        HTMLEditForm.HTMLRichTextBox.Text += vbTab + "" + vbCrLf
        HTMLEditForm.HTMLRichTextBox.Text += "</body>" + vbCrLf
        HTMLEditForm.HTMLRichTextBox.Text += "</html>" + vbCrLf


    End Sub

    ''' <summary>
    ''' Replaces the current selection with TextToInsert, or inserts it at the caret when nothing is
    ''' selected. When autocomplete is active, the replaced range first grows leftwards to cover the
    ''' typed prefix.
    ''' </summary>
    Public Sub InsertText(ByVal TextToInsert As String) 'Inserts text at the cursor location 

        Dim CursorLocation As Integer = HTMLEditForm.HTMLRichTextBox.SelectionStart
        Dim CursorLoength As Integer = HTMLEditForm.HTMLRichTextBox.SelectionLength
        ' Moving the start back and lengthening the selection by the same amount keeps the right
        ' end at the caret's original position. Clearing the flag here stops a later plain
        ' insertion from eating characters.
        If AutoCompleteOn Then
            CursorLocation -= AutoCompleteLength
            CursorLoength += AutoCompleteLength
            AutoCompleteOn = False
        End If
        ' Selecting the range and then assigning SelectedText performs the replacement as one edit
        ' on the control.
        HTMLEditForm.HTMLRichTextBox.Select(CursorLocation, CursorLoength)
        HTMLEditForm.HTMLRichTextBox.SelectedText = TextToInsert

    End Sub

#End Region
End Module

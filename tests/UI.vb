Imports System.Threading

''' <summary>
''' Runs test code on one thread that owns all of the program's forms and keeps their messages
''' flowing, as the program's own message loop would, and drives the forms as a user would.
''' </summary>
Module UI
    Private Context As SynchronizationContext
    Private Failure As Exception

    ''' <summary>The program's own form instances, as My.Forms hands them out.</summary>
    Function Forms() As HTMLLiveUpdate.My.MyProject.MyForms
        Return HTMLLiveUpdate.My.MyProject.Forms
    End Function

    Sub Run(ByVal Body As Action)
        If Context Is Nothing Then
            Dim Ready As New ManualResetEvent(False)
            Dim UIThread As New Thread(Sub()
                                           Dim Parking As New Control()
                                           Parking.CreateControl()
                                           Context = SynchronizationContext.Current
                                           AddHandler Application.ThreadException, Sub(Sender, e) Failure = e.Exception
                                           ' The program's error box fails the test, and is closed so that the test goes on.
                                           Dim Guard As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                           AddHandler Guard.Tick, Sub()
                                                                      For Each Box As Form In Application.OpenForms.Cast(Of Form).Where(Function(Open) Open.Modal AndAlso Open.Text = "HTML Live View - Error").ToList()
                                                                          Failure = New Exception("The error box showed.")
                                                                          Box.Close()
                                                                      Next
                                                                  End Sub
                                           Ready.Set()
                                           Application.Run()
                                       End Sub)
            UIThread.SetApartmentState(ApartmentState.STA)
            UIThread.IsBackground = True
            UIThread.Start()
            Ready.WaitOne()
        End If
        Failure = Nothing
        Dim Done As New ManualResetEvent(False)
        Context.Post(Sub()
                         Try
                             Body()
                         Catch ex As Exception
                             If Failure Is Nothing Then Failure = ex
                         End Try
                         Done.Set()
                     End Sub, Nothing)
        If Not Done.WaitOne(60000) Then Throw New TimeoutException("A window was left waiting for an answer.")
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>Closes what an earlier test left open and shows the main window anew.</summary>
    Sub Start()
        For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
            Open.Dispose()
        Next
        Forms.ColorSettingsForm.Dispose()
        Colors = New ColorSchemeClass
        AutoCompleteOn = False
        Forms.MDIParentForm.Show()
        Pump()
    End Sub

    ''' <summary>Writes a page of the given lines, each ending in CR LF, and returns its path.</summary>
    Function Page(ByVal ParamArray Lines() As String) As String
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "HTMLLiveView-" & Guid.NewGuid().ToString("N") & ".html")
        If Lines.Length > 0 Then IO.File.WriteAllText(Path, String.Join(vbCrLf, Lines) & vbCrLf)
        Return Path
    End Function

    ''' <summary>File > Open (or File > New), answering the dialog with Path.</summary>
    Sub OpenPage(ByVal Path As String, Optional ByVal Item As ToolStripMenuItem = Nothing)
        Answer(If(Item Is Nothing, "Open", "Save"), Path)
        If Item Is Nothing Then Item = Forms.MDIParentForm.OpenToolStripMenuItem
        Item.PerformClick()
        Pump()
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog once it shows: hands it to Seen, puts Entry in its box that
    ''' holds a "*." mask, then clicks its button labelled ButtonText, or closes it when it has none.
    ''' </summary>
    Sub Answer(ByVal ButtonText As String, Optional ByVal Entry As String = Nothing, Optional ByVal Seen As Action(Of Form) = Nothing)
        Dim Ticker As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Ticker.Tick, Sub()
                                    Dim Dialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                    If Not Dialog.Modal Then Exit Sub
                                    Ticker.Stop()
                                    If Seen IsNot Nothing Then Seen(Dialog)
                                    Dim Pressed As Button = Nothing
                                    For Each Item As Control In AllControls(Dialog)
                                        If Entry IsNot Nothing AndAlso TypeOf Item Is ComboBox AndAlso Item.Text.StartsWith("*.") Then Item.Text = Entry
                                        If TypeOf Item Is Button AndAlso Item.Text.Replace("&", "") = ButtonText Then Pressed = Item
                                    Next
                                    If Pressed Is Nothing Then Dialog.Close() Else Pressed.PerformClick()
                                End Sub
        Ticker.Start()
    End Sub

    Private Function AllControls(ByVal Parent As Control) As List(Of Control)
        Dim Found As New List(Of Control)
        For Each Item As Control In Parent.Controls
            Found.Add(Item)
            Found.AddRange(AllControls(Item))
        Next
        Return Found
    End Function

    ''' <summary>Hands Target the messages that a keyboard sends for Text, one character at a time.</summary>
    Sub Type(ByVal Target As Control, ByVal Text As String)
        For Each Character As Char In Text
            Target.WindowTarget.OnMessage(Message.Create(Target.Handle, &H102, New IntPtr(AscW(Character)), IntPtr.Zero))
            Pump(50)
        Next
    End Sub

    ''' <summary>Hands Target the message that a keyboard sends when Key goes down.</summary>
    Sub Press(ByVal Target As Control, ByVal Key As Keys)
        Target.WindowTarget.OnMessage(Message.Create(Target.Handle, &H100, New IntPtr(Key), IntPtr.Zero))
        Pump(50)
    End Sub

    ''' <summary>Hands Target the messages that a mouse sends for a double-click at Where.</summary>
    Sub DoubleClick(ByVal Target As Control, ByVal Where As Point)
        Dim Position As New IntPtr((Where.Y << 16) Or Where.X)
        For Each Msg As Integer In {&H201, &H202, &H203, &H202}
            Target.WindowTarget.OnMessage(Message.Create(Target.Handle, Msg, New IntPtr(If(Msg = &H202, 0, 1)), Position))
        Next
        Pump(50)
    End Sub

    ''' <summary>Lets queued messages run for a while.</summary>
    Sub Pump(Optional ByVal Milliseconds As Integer = 300)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        While Now < Until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub
End Module

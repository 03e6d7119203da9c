''' <summary>Drives the forms as a user would, under Xvfb and a window manager: the real mouse, and steps taken
''' inside the modal windows the test opens.</summary>
Module UI

    Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 5) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    Private Sub Xdotool(arguments As String)
        Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardError = True}).WaitForExit()
    End Sub

    Sub MoveMouse(where As Point)
        Xdotool("mousemove " & where.X & " " & where.Y)
    End Sub

    Private Function TopWindow() As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>Brings a window to the front as a click on it would, and waits until it is there.</summary>
    Private Sub BringToFront(window As Form, isInFront As Func(Of Boolean))
        Xdotool("windowactivate " & window.Handle.ToString())
        If Not WaitFor(isInFront, 2) Then Throw New Exception(window.Text & " did not come to the front.")
        Application.DoEvents()
    End Sub

    ''' <summary>Runs open, which shows a modal window, and inside from that window's message loop once the user
    ''' has brought it to the front. The test fails when no window opens, when inside fails, or when a window is
    ''' still open after 10 s; a watchdog then closes it.</summary>
    Sub Modal(open As Action, inside As Action)
        Dim failure As Exception = Nothing
        Dim ran As Boolean = False
        Dim watchdog As New Timer With {.Interval = 10000}
        AddHandler watchdog.Tick, Sub()
                                      failure = If(failure, New TimeoutException("The window stayed open."))
                                      If TopWindow() IsNot Nothing Then TopWindow().Close()
                                  End Sub
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   ran = True
                                   Try
                                       'Mono's Form.ActiveForm leaves out a form shown again after Close, so the focus tells.
                                       Dim top As Form = TopWindow()
                                       BringToFront(top, Function() top.ContainsFocus)
                                       inside()
                                   Catch ex As Exception
                                       failure = If(failure, ex)
                                   End Try
                               End Sub
        'The window the user opens it from is the active one, as after a click on it.
        Dim opener As Form = TopWindow()
        If opener IsNot Nothing AndAlso Not opener.Modal Then BringToFront(opener, Function() Form.ActiveForm Is opener)
        watchdog.Start()
        timer.Start()
        open()
        watchdog.Dispose()
        timer.Dispose()
        If failure IsNot Nothing Then Throw New Exception("Inside the window: " & failure.Message, failure)
        If Not ran Then Throw New Exception("No window opened.")
    End Sub

    ''' <summary>Clicks a button that shows a message box, closes the box and returns its title.</summary>
    Function ClickClosingBox(button As Button) As String
        Dim title As String = Nothing
        Modal(AddressOf button.PerformClick, Sub()
                                                  title = TopWindow().Text
                                                  TopWindow().Close()
                                              End Sub)
        Return title
    End Function
End Module

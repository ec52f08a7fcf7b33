''' <summary>
''' Drives the program as its user does: the start window opens Training, and the steps run on
''' timer ticks while the windows and the training loops pump messages.
''' </summary>
Friend Module Drive

    ''' <summary>
    ''' Opens the start window, presses the button of the mode, and runs each step on the Training
    ''' window that it opens; that window is closed after the last step. Messages are pumped until
    ''' it has closed.
    ''' </summary>
    Friend Sub Train(ByVal mode As Byte, ByVal ParamArray steps() As Action(Of Training))
        Failure = Nothing
        Using menu As New MenuSelection
            menu.Show()
            Dim actions = steps.Concat({Sub(f As Training) f.Close()}).Select(Function(s) New Action(Sub() s(Application.OpenForms.OfType(Of Training).Single())))
            Later(actions.ToArray())
            menu.Controls.OfType(Of Button).Single(Function(b) b.Tag = CStr(mode)).PerformClick()
            Dim opened = Application.OpenForms.OfType(Of Training).Single()
            Do Until opened.IsDisposed
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
        End Using
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>
    ''' The first exception that a step threw. The later steps still run, so that the window closes.
    ''' </summary>
    Private Failure As Exception

    ''' <summary>
    ''' Runs the first action on the next tick, and each other a moment after the one before has
    ''' begun, so that an action may press a button whose loop goes on pumping messages.
    ''' </summary>
    Friend Sub Later(ByVal ParamArray actions() As Action)
        If actions.Length = 0 Then Return
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               t.Dispose()
                               Later(actions.Skip(1).ToArray())
                               Try
                                   actions(0)()
                               Catch ex As Exception
                                   If Failure Is Nothing Then Failure = ex
                               End Try
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Closes the open message box and returns its text, or Nothing where none is open.
    ''' </summary>
    Friend Function CloseMessage() As String
        Dim box = Application.OpenForms.Cast(Of Form).SingleOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
        If box Is Nothing Then Return Nothing
        CloseMessage = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
        box.Close()
    End Function

End Module

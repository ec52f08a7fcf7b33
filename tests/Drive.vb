''' <summary>
''' Drives the program as its user does: the start window opens Training, and the steps run on
''' timer ticks while the windows and the training loops pump messages.
''' </summary>
Friend Module Drive

    ''' <summary>
    ''' Opens the start window, presses the button of the mode, and runs each step on the Training
    ''' window that it opens; that window is closed after the last step.
    ''' </summary>
    Friend Sub Train(ByVal mode As Byte, ByVal ParamArray steps() As Action(Of Training))
        Using menu As New MenuSelection
            menu.Show()
            Dim actions = steps.Concat({Sub(f As Training) f.Close()}).Select(Function(s) New Action(Sub() s(Application.OpenForms.OfType(Of Training).Single())))
            Later(actions.ToArray())
            menu.Controls.OfType(Of Button).Single(Function(b) b.Tag = CStr(mode)).PerformClick()
        End Using
    End Sub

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
                               actions(0)()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Closes the open message box and returns its text.
    ''' </summary>
    Friend Function CloseMessage() As String
        Dim box = Application.OpenForms.Cast(Of Form).Single(Function(f) f.GetType().Name = "MessageBoxForm")
        CloseMessage = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
        box.Close()
    End Function

End Module

''' <summary>
''' Start window. Each button sets MenuID to one of the four modes that Training knows and opens a
''' new Training window in that mode. The menu hides while that window is open, so one mode trains
''' at a time, and shows again when it closes.
''' </summary>
Public Class MenuSelection

    Private Sub MenuSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Training lists this folder under アップロード, and listing a missing folder throws.
        My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\SpeedReadingMaster")

    End Sub

    ''' <summary>
    ''' The button's Tag holds its MenuID. A new window each time lets its Load restore the
    ''' settings of that mode. It is shown modeless: Mono keeps the keyboard on a ShowDialog window,
    ''' and the windows that Training opens (upload, purchase) need it.
    ''' </summary>
    Private Sub MenuButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerticalBookButton.Click, HorizontalBookButton.Click, VerticalCharButton.Click, HorizontalCharButton.Click

        MenuID = sender.Tag

        Dim TrainingForm As New Training
        AddHandler TrainingForm.FormClosed, Sub() Me.Show()
        Me.Hide()
        TrainingForm.Show()

    End Sub

End Class

''' <summary>
''' Start window. Each button sets MenuID to one of the four modes that Training knows and opens a
''' new Training window in that mode, one at a time.
''' </summary>
Public Class MenuSelection

    Private Sub MenuSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Training lists this folder under アップロード, and listing a missing folder throws.
        My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\SpeedReadingMaster")

    End Sub

    ''' <summary>
    ''' The button's Tag holds its MenuID. A new window each time lets its Load restore the
    ''' settings of that mode.
    ''' </summary>
    Private Sub MenuButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerticalBookButton.Click, HorizontalBookButton.Click, VerticalCharButton.Click, HorizontalCharButton.Click

        MenuID = sender.Tag

        Using TrainingForm As New Training
            TrainingForm.ShowDialog()
        End Using

    End Sub

End Class

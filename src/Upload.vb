''' <summary>
''' Upload window. The chosen text file is kept as its name with .txt in the folder that Training
''' lists under アップロード and BookSelection reads.
''' </summary>
Public Class Upload

    Private Sub ReferenceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceButton.Click

        Using FileDialog As New OpenFileDialog

            FileDialog.Filter = "テキストファイル (*.txt)|*.txt"

            If FileDialog.ShowDialog() = DialogResult.OK Then
                FileTB.Text = FileDialog.FileName
            End If

        End Using

    End Sub

    Private Sub UploadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadButton.Click

        UploadFile = FileTB.Text

        If My.Computer.FileSystem.FileExists(UploadFile) = False Then

            MessageBox.Show("ファイルを選択して下さい。")

            Return

        End If

        ' The book name is the file name without its extension. BookSelection adds .txt back.
        UploadBook = IO.Path.GetFileNameWithoutExtension(UploadFile)

        My.Computer.FileSystem.CopyFile(UploadFile, My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\SpeedReadingMaster\" & UploadBook & ".txt", True)

        Me.Close()

    End Sub

End Class

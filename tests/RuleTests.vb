''' <summary>
''' The rules, branches and error paths that the jobs rest on, each through the start window and
''' Training's own buttons.
''' </summary>
Public Class RuleTests

    Private ReadOnly Folder As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/SpeedReadingMaster/"

    Public Sub New()
        WindowsApplication1.My.Settings.Reset()
    End Sub

    ''' <summary>
    ''' Presses 開始, closes each message that it shows, and returns them with the state the form
    ''' is left in.
    ''' </summary>
    Private Function StartRefused(ByVal mode As Byte, ByVal choose As Action(Of Training)) As String()
        Dim seen As New List(Of String)
        Train(mode, Sub(f)
                        choose(f)
                        f.StartButton.PerformClick()
                    End Sub,
              Sub(f) seen.Add(CloseMessage()),
              Sub(f) seen.Add(CloseMessage()),
              Sub(f) seen.Add(f.StartButton.Text & " " & f.BookCB.Enabled & " " & f.BookSizeCB.Text & " " & InputCheckFlag))
        Return seen.Where(Function(s) s IsNot Nothing).ToArray()
    End Function

    <Fact>
    Public Sub InputCheckShowsEachFailureAndGoesBackToTheLoadedForm()
        Assert.Equal({"表示サイズ：A5版を表示するために、画面を大きくして下さい。", "開始 True A5版 False"},
                     StartRefused(5, Sub(f) f.Width = 800))
        Assert.Equal({"表示サイズ：B5版を表示するために、画面を大きくして下さい。", "開始 True A5版 False"},
                     StartRefused(1, Sub(f)
                                         f.BookSizeCB.Text = "B5版"
                                         f.Width = 1000
                                     End Sub))
        IO.File.WriteAllText(Folder & "短い本.txt", "短い本")
        DisarmFlag = True
        Try
            Assert.Equal({"図書の文字数が認識文字数を下回っています。", "開始 True A5版 False"},
                         StartRefused(2, Sub(f)
                                             f.BookCategoryCB.Text = "アップロード"
                                             f.BookCB.Text = "短い本"
                                         End Sub))
            ' As in a new run of the program, no book has been loaded yet.
            Book = Nothing
            Dim refused = StartRefused(6, Sub(f)
                                              f.BookCategoryCB.Text = "アップロード"
                                              f.BookCB.Text = "新規アップロード"
                                              Application.OpenForms.OfType(Of Upload).Single().Close()
                                          End Sub)
            Assert.Equal("図書を選択して下さい。", refused.First())
            Assert.Equal("開始 True A5版 False", refused.Last())
        Finally
            DisarmFlag = False
            IO.File.Delete(Folder & "短い本.txt")
        End Try
    End Sub

    ''' <summary>
    ''' Sets speed and group size past the free caps as a licensed user can, then runs the rest
    ''' without the licence unless it is kept.
    ''' </summary>
    Private Sub PastTheCaps(ByVal f As Training, ByVal keepLicence As Boolean)
        DisarmFlag = True
        f.SpeedNUD.Value = 800
        f.CharNumbersNUD.Value = 8
        DisarmFlag = keepLicence
    End Sub

    <Fact>
    Public Sub FreeCapsHoldAtStartAndWhenStoredAndTheLicenceRecallsMore()
        Dim applied As String = Nothing
        Train(5, Sub(f)
                     PastTheCaps(f, False)
                     f.StartButton.PerformClick()
                 End Sub,
              Sub(f)
                  applied = ReadPerMin & " " & CharNumbers
                  f.StartButton.PerformClick()
              End Sub,
              Sub(f) f.StopButton.PerformClick())
        Assert.Equal("500 5", applied)

        Train(6, Sub(f) PastTheCaps(f, False))
        Assert.Equal(500, WindowsApplication1.My.Settings.LastSpeedHorizontalBook)
        Assert.Equal(5, WindowsApplication1.My.Settings.LastCharNumbersHorizontalBook)

        Dim recalled As String = Nothing
        DisarmFlag = True
        Try
            Train(1, Sub(f) PastTheCaps(f, True))
            Train(1, Sub(f) recalled = f.SpeedNUD.Value & " " & f.CharNumbersNUD.Value)
        Finally
            DisarmFlag = False
        End Try
        Assert.Equal("800 8", recalled)
    End Sub

    <Fact>
    Public Sub EachBackgroundColourIsTakenFromItsChoice()
        Dim colours As New List(Of Byte)
        Dim steps As New List(Of Action(Of Training))
        For Each choice In {"なし", "薄い", "普通"}
            Dim c = choice
            steps.Add(Sub(f)
                          f.BookBackColorCB.Text = c
                          f.StartButton.PerformClick()
                      End Sub)
            steps.Add(Sub(f)
                          colours.Add(BookBackColor)
                          f.StartButton.PerformClick()
                      End Sub)
            steps.Add(Sub(f) f.StopButton.PerformClick())
        Next
        Train(6, steps.ToArray())
        Assert.Equal(New Byte() {1, 2, 3}, colours)
    End Sub

    ''' <summary>
    ''' Runs zoom-up groups of the first book at full speed with a licence, and samples the group
    ''' on screen and its size at every message pump. A raised size is set once the groups run.
    ''' </summary>
    Private Function ZoomGroups(ByVal pattern As String, ByVal groupSize As Integer, ByVal sizes As List(Of Decimal), Optional ByVal startSize As String = "11", Optional ByVal raisedSize As Integer = 0) As List(Of String)
        Dim groups As New List(Of String)
        Dim sample As New Timer With {.Interval = 1}
        AddHandler sample.Tick, Sub()
                                    If PreZoom Is Nothing Then Return
                                    If groups.Count = 0 OrElse groups.Last() <> PreZoom Then groups.Add(PreZoom)
                                    sizes.Add(ZoomCharSize)
                                End Sub
        Dim steps As New List(Of Action(Of Training)) From {
            Sub(f)
                f.SpeedNUD.Value = 10000
                f.CharNumbersNUD.Value = groupSize
                f.PatternCB.Text = pattern
                f.StartCharSizeCB.Text = startSize
                f.ZoomUpSpeedCB.Text = "速い"
                PreZoom = Nothing
                sample.Start()
                f.StartButton.PerformClick()
            End Sub}
        If raisedSize > 0 Then steps.Add(Sub(f) f.CharNumbersNUD.Value = raisedSize)
        ' The groups run for ten more ticks before 一時停止 and 停止.
        steps.AddRange(Enumerable.Repeat(Of Action(Of Training))(Sub(f) f.Refresh(), 10))
        steps.Add(Sub(f) f.StartButton.PerformClick())
        steps.Add(Sub(f) f.StopButton.PerformClick())
        DisarmFlag = True
        Try
            Train(2, steps.ToArray())
        Finally
            sample.Dispose()
            DisarmFlag = False
        End Try
        Return groups
    End Function

    <Fact>
    Public Sub SequentialGroupsStepWrapAtTheEndAndZoomFromTheStartSize()
        Dim sizes As New List(Of Decimal)
        ' The joined first book has 42 characters: 7 groups of 6 end exactly at its end.
        Dim groups = ZoomGroups("ズームアップ", 6, sizes)
        Assert.Equal(42, TotalCharacters)
        Assert.Equal(Enumerable.Range(0, groups.Count).Select(Function(k) Book.Substring((k Mod 7) * 6, 6)), groups)
        Assert.True(groups.Count > 8)
        Assert.Equal(11D, sizes.Min())
        Assert.Equal(11.9D, sizes.Max())

        ' With groups of 5 the eighth would overrun the 42 characters, so it is cut to 2.
        groups = ZoomGroups("ズームアップ", 5, sizes)
        Assert.Equal({Book.Substring(35, 5), Book.Substring(40), Book.Substring(0, 5)}, groups.Skip(7).Take(3))

        ' A start size above the character size ends each zoom after one step.
        groups = ZoomGroups("ズームアップ", 5, sizes, "13")
        Assert.True(groups.Count > 8)
    End Sub

    <Fact>
    Public Sub RandomGroupsStayInsideTheBook()
        Dim groups = ZoomGroups("ランダムズームアップ", 5, New List(Of Decimal))
        Assert.True(groups.Count > 3)
        Assert.All(groups, Sub(g)
                               Assert.Equal(5, g.Length)
                               Assert.Contains(g, Book, StringComparison.Ordinal)
                           End Sub)

        ' Groups stay inside the book when their size is raised while they run.
        groups = ZoomGroups("ランダムズームアップ", 3, New List(Of Decimal), raisedSize:=20)
        Assert.Contains(groups, Function(g) g.Length = 20)
        Assert.All(groups, Sub(g) Assert.Contains(g, Book, StringComparison.Ordinal))
    End Sub

    <Fact>
    Public Sub WithNothingStoredEachModeOpensOnTheFirstChoicesAndTheFreeValues()
        Dim opened As New List(Of String)
        For Each mode As Byte In {5, 2}
            Train(mode, Sub(f) opened.Add(String.Join(" ", f.BookCategoryCB.Text, f.BookCB.Text, f.SpeedNUD.Value, f.CharNumbersNUD.Value, f.CharSizeNUD.Value, f.BookSizeCB.Text, f.PageFlipTimeCB.Text, f.BookBackColorCB.Text, f.PatternCB.Text, f.StartCharSizeCB.Text, f.ZoomUpSpeedCB.Text)))
        Next
        Assert.Equal({"文学 フランダースの犬 500 5 12 A5版 1秒 薄い   ", "文学 フランダースの犬 500 5 12 A5版   シングルショット 0 速い"}, opened)
    End Sub

End Class

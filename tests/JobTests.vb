''' <summary>
''' One test a job of the program, each run from the start window as its user runs it.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so resetting here gives every test a start with
    ''' nothing stored by an earlier one.
    ''' </summary>
    Public Sub New()
        WindowsApplication1.My.Settings.Reset()
    End Sub

    <Fact>
    Public Sub StartOpensTrainingInEachMode()
        ' These are the Tags of the four menu buttons; Train presses the one whose Tag equals the
        ' mode, and Single throws if none matches.
        For Each mode As Byte In {5, 6, 1, 2}
            Dim opened As Training = Nothing
            ' Train appends a close after this step, so the checks below read the window after it
            ' has closed.
            Train(mode, Sub(f) opened = f)
            ' MenuButton_Click copied the pressed button's Tag into MenuID.
            Assert.Equal(mode, MenuID)
            ' The page-flip menu is expected to be enabled only in modes 5 and 6, and the
            ' character menu only in modes 1 and 2.
            Assert.Equal(mode >= 5, opened.PageFlipMenu.Enabled)
            Assert.Equal(mode <= 2, opened.CharacterTrainingMenu.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub CategoryListsItsBooksAndTheChosenOneLoads()
        Dim listed As Object() = Nothing
        ' Each step runs on its own timer tick, so the running loop pumps messages between them:
        ' the first 開始 starts the run, the second pauses it, and 停止 ends it.
        Train(2, Sub(f)
                     f.BookCategoryCB.Text = "哲学"
                     listed = f.BookCB.Items.Cast(Of Object).ToArray()
                     f.BookCB.SelectedIndex = 2
                     f.StartButton.PerformClick()
                 End Sub,
              Sub(f) f.StartButton.PerformClick(),
              Sub(f) f.StopButton.PerformClick())
        Assert.Equal(PhilosophyBook, listed)
        Assert.Equal("幸田露伴_道教に就いて", BookTitle)
        Assert.StartsWith("幸田露伴_道教に就いてこの本の本文は", Book)
    End Sub

    <Theory, InlineData(5), InlineData(6)>
    Public Sub PageReadingDrawsTheIndentedBookAndFlipsAfterTheChosenTime(ByVal mode As Byte)
        Train(mode, Sub(f)
                        f.PageFlipTimeCB.Text = "0.2秒"
                        f.BookBackColorCB.Text = "濃い"
                        f.StartButton.PerformClick()
                    End Sub,
              Sub(f) f.StartButton.PerformClick(),
              Sub(f) f.StopButton.PerformClick())
        ' 0.2秒 is expected to be held as 200, its value in milliseconds.
        Assert.Equal(200, PageFlipSpeed)
        ' With the other test's choices this gives なし 1, 薄い 2, 普通 3, 濃い 4.
        Assert.Equal(4, BookBackColor)
        ' Every line of the first book is indented but the one that opens with 「.
        Assert.Equal("　フランダースの犬" & vbLf & "　この本の本文は入っていません。" & vbLf & "「これは見本の文章です。」" & vbLf & "　第" & If(mode = 5, "１", "1") & "章 おわり", Book)
        ' The line feeds sit at 9 (full-width space plus 8 characters), 26 (a 16-character line
        ' starting at 10) and 40 (13 characters starting at 27); -1 ends the list.
        Assert.Equal({9, 26, 40, -1}, ReturnPosition)
        ' The last line covers 41 to 48, so the whole text is 49 characters, line feeds included.
        Assert.Equal(49, TotalCharacters)
    End Sub

    <Theory, InlineData(1), InlineData(2)>
    Public Sub CharacterGroupsFlashInTurnFromTheJoinedBook(ByVal mode As Byte)
        Dim positions As New List(Of Integer)
        Train(mode, Sub(f) f.StartButton.PerformClick(),
              Sub(f) positions.Add(CharPosition),
              Sub(f) positions.Add(CharPosition),
              Sub(f) f.StartButton.PerformClick(),
              Sub(f) f.StopButton.PerformClick())
        ' Indents, spaces and line feeds are dropped, which leaves 8+15+13+6 = 42 characters.
        Assert.Equal("フランダースの犬この本の本文は入っていません。「これは見本の文章です。」第" & If(mode = 1, "１", "1") & "章おわり", Book)
        Assert.Equal(5, CharNumbers)
        ' Groups are expected to begin at multiples of the group size, 5, and the second sample to
        ' be exactly one group further on.
        Assert.Equal(0, positions(0) Mod 5)
        Assert.Equal(positions(0) + 5, positions(1))
    End Sub

    <Fact>
    Public Sub PauseKeepsThePlaceResumeGoesOnAndStopEnds()
        Dim states As New List(Of String)
        Dim positions As New List(Of Integer)
        ' Each sample records the button caption, whether 停止 and the book list are enabled, and
        ' the current position.
        Dim record = Sub(f As Training)
                         states.Add(f.StartButton.Text & " " & f.StopButton.Enabled & " " & f.BookCB.Enabled)
                         positions.Add(CharPosition)
                     End Sub
        Train(2, Sub(f) f.StartButton.PerformClick(),
              Sub(f) f.StartButton.PerformClick(),
              record,
              record,
              Sub(f) f.StartButton.PerformClick(),
              record,
              Sub(f) f.StartButton.PerformClick(),
              Sub(f) f.StopButton.PerformClick(),
              record)
        ' Expected trace: pausing shows 再開 twice, resuming shows 一時停止 with 停止 disabled, and pause
        ' then stop shows 開始 with the controls enabled again.
        Assert.Equal({"再開 True False", "再開 True False", "一時停止 False False", "開始 True True"}, states)
        ' While paused the position must not move, and after resuming it must.
        Assert.Equal(positions(0), positions(1))
        Assert.NotEqual(positions(1), positions(2))
        Assert.True(StopFlag)

        ' Closing the window while groups run ends the run as 停止 does; the guard ends a run left
        ' going.
        Dim leftRunning = False
        ' Only the start press is a step, and Train's close comes on the next tick; if closing
        ' left the run going, this guard ends it after three seconds and records that it had to.
        Dim guard As New Timer With {.Interval = 3000}
        AddHandler guard.Tick, Sub()
                                   guard.Stop()
                                   leftRunning = True
                                   StopFlag = True
                               End Sub
        Train(2, Sub(f)
                     guard.Start()
                     f.StartButton.PerformClick()
                 End Sub)
        guard.Dispose()
        Assert.False(leftRunning)
    End Sub

    <Fact>
    Public Sub MissingChoiceShowsItsMessageAndTrainingDoesNotStart()
        Dim message As String = Nothing
        Dim after As String = Nothing
        Train(5, Sub(f)
                     ' Clearing the selection should make 開始 refuse with a message.
                     f.BookBackColorCB.SelectedIndex = -1
                     f.StartButton.PerformClick()
                 End Sub,
              Sub(f) message = CloseMessage(),
              Sub(f) after = f.StartButton.Text & " " & f.BookBackColorCB.Text & " " & f.BookCB.Enabled)
        Assert.Equal("設定の背景文字色を選択して下さい。", message)
        ' The refused start leaves 開始, restores 薄い, and re-enables the book list.
        Assert.Equal("開始 薄い True", after)
    End Sub

    <Fact>
    Public Sub FreeLimitsGoBackToTheCapsAndOpenThePurchaseWindow()
        Dim seen As New List(Of String)
        ' Returns the open purchase window, or Nothing.
        Dim purchase = Function() Application.OpenForms.OfType(Of LisenceKeyPurchase).SingleOrDefault()
        Train(5, Sub(f)
                     ' 550 is past the free cap and is expected to fall back to 500 and open the
                     ' purchase window; 6 falls back to 5 the same way.
                     f.SpeedNUD.Value = 550
                     seen.Add(f.SpeedNUD.Value & " " & (purchase() IsNot Nothing))
                     purchase().Close()
                     f.CharNumbersNUD.Value = 6
                     seen.Add(f.CharNumbersNUD.Value & " " & (purchase() IsNot Nothing))
                     purchase().Close()
                     ' Without the licence the upload category lists no books and opens the
                     ' purchase window.
                     f.BookCategoryCB.Text = "アップロード"
                     seen.Add(f.BookCB.Items.Count & " " & (purchase() IsNot Nothing))
                     purchase().Close()
                 End Sub)
        Assert.Equal({"500 True", "5 True", "0 True"}, seen)
    End Sub

    <Fact>
    Public Sub PurchaseWindowShowsHowToBuyAndItsButtonOpensThePage()
        Dim shown As LisenceKeyPurchase = Nothing
        Dim opening As Exception = Nothing
        Train(6, Sub(f)
                     f.BookCategoryCB.Text = "アップロード"
                     shown = Application.OpenForms.OfType(Of LisenceKeyPurchase).Single()
                     ' Catching here lets shown.Close still run; otherwise the exception would
                     ' leave the purchase window open.
                     Try
                         shown.ForSpeedReadingMaster.PerformClick()
                     Catch ex As Exception
                         opening = ex
                     End Try
                     shown.Close()
                 End Sub)
        Assert.Equal("ライセンスキー購入方法", shown.Text)
        Assert.NotNull(shown.BackgroundImage)
        ' Mono 6.8 cannot open a web address (see the README), so the click ends in Process.Start.
        Assert.IsType(Of ComponentModel.Win32Exception)(opening)
        Assert.Contains("Process.Start", opening.StackTrace)
    End Sub

    <Fact>
    Public Sub UploadedBookIsListedAndReadWithTheLicence()
        Dim folder = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/SpeedReadingMaster/"
        Dim source = IO.Path.Combine(IO.Path.GetTempPath(), "自作の本.txt")
        IO.File.WriteAllText(source, "自作の本の一行目" & vbLf & "二行目" & vbLf)
        Dim listed As Object() = Nothing
        ' DisarmFlag stands in for the licence here, as PastTheCaps in RuleTests uses it.
        DisarmFlag = True
        Try
            Train(6, Sub(f)
                         f.BookCategoryCB.Text = "アップロード"
                         ' Choosing this entry opens the Upload window, which copies the file in
                         ' as 自作の本.txt.
                         f.BookCB.Text = "新規アップロード"
                         Dim window = Application.OpenForms.OfType(Of Upload).Single()
                         window.FileTB.Text = source
                         window.UploadButton.PerformClick()
                         ' Leaving the category and coming back re-reads the folder, so the new
                         ' copy is listed.
                         f.BookCategoryCB.Text = "文学"
                         f.BookCategoryCB.Text = "アップロード"
                         listed = f.BookCB.Items.Cast(Of Object).ToArray()
                         f.BookCB.Text = "自作の本"
                         f.StartButton.PerformClick()
                     End Sub,
                  Sub(f) f.StartButton.PerformClick(),
                  Sub(f) f.StopButton.PerformClick())
        Finally
            DisarmFlag = False
            IO.File.Delete(folder & "自作の本.txt")
        End Try
        Assert.Contains("自作の本", listed)
        Assert.Equal("新規アップロード", listed.Last())
        ' After the reload 新規アップロード is still the last entry and appears only once.
        Assert.Single(listed, "新規アップロード")
        ' Each line gains a full-width indent, and the trailing line feed is kept.
        Assert.Equal("　自作の本の一行目" & vbLf & "　二行目" & vbLf, Book)
    End Sub

    <Fact>
    Public Sub EachModeRestoresTheChoicesStoredWhenItClosed()
        For Each mode As Byte In {5, 6, 1, 2}
            Train(mode, Sub(f)
                            f.BookCategoryCB.Text = "歴史"
                            f.BookCB.SelectedIndex = 3
                            f.CharSizeNUD.Value = 15
                            f.BookSizeCB.Text = "B5版"
                            f.PageFlipTimeCB.Text = "2秒"
                            f.BookBackColorCB.Text = "普通"
                            f.PatternCB.Text = "ランダムズームアップ"
                            f.StartCharSizeCB.Text = "7"
                            f.ZoomUpSpeedCB.Text = "遅い"
                        End Sub)
        Next
        ' The application saves the settings on exit, and the next run reads them back.
        WindowsApplication1.My.Settings.Save()
        ' Reload reads back what Save wrote, as a new run of the program would.
        WindowsApplication1.My.Settings.Reload()
        For Each mode As Byte In {5, 6, 1, 2}
            Dim restored As String = Nothing
            Train(mode, Sub(f) restored = String.Join(" ", f.BookCB.Text, f.CharSizeNUD.Value, f.BookSizeCB.Text, f.PageFlipTimeCB.Text, f.BookBackColorCB.Text, f.PatternCB.Text, f.StartCharSizeCB.Text, f.ZoomUpSpeedCB.Text))
            ' Each blank field still adds a separator, so page modes end in three spaces and
            ' character modes have three spaces before the pattern.
            Assert.Equal(HistoryBook(3) & If(mode >= 5, " 15 B5版 2秒 普通   ", " 15 B5版   ランダムズームアップ 7 遅い"), restored)
        Next
    End Sub

End Class

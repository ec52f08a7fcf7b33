' Runs a reading-drill window that shows a chosen book either page by page, with a black copy of
' the page's opening growing over a copy drawn in a lighter brush, or a few characters at a time,
' which can grow in size. Initialization reads the combo boxes and numeric controls into shared
' fields, and StartButton_Click then runs a drawing loop that checks those fields between steps
' through Application.DoEvents. MenuID picks the mode: 5 and 6 are page modes, and 1 and 2 are
' character modes. The start button cycles through 開始, 一時停止 and 再開; a pause or resume click is
' handled while the loop is inside DoEvents, so the handler runs again nested in it, and StopFlag
' makes every level return. InputMemorise saves the settings for each MenuID on close, and
' InputRecall restores them on load.
Imports System.Threading
Imports System.Drawing.Text
Imports System.Runtime.InteropServices

Public Class Training

#Region "イベントハンドラ"

    ''' <summary>
    ''' Puts the form into its idle state: the controls for the current MenuID are enabled, the
    ''' saved settings are restored, stop is disabled and the start button reads 開始.
    ''' StartButton_Click also calls it to reset the form after a failed input check.
    ''' </summary>
    Private Sub Training_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        InputEnable()

        InputRecall()

        StopButton.Enabled = False

        ' StopFlag is cleared so that a loop started next is not ended at once by a stop left over
        ' from an earlier run.
        StopFlag = False

        StartButton.Enabled = True
        StartButton.Text = "開始"

        StartButton.Refresh()

    End Sub

    ''' <summary>
    ''' Refills BookCB from the title array of the chosen category and selects its first entry,
    ''' which raises BookCB_SelectedIndexChanged. The アップロード category lists the user's own files
    ''' instead of an array.
    ''' </summary>
    Private Sub BookCategoryCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookCategoryCB.SelectedIndexChanged

        If BookCategoryCB.Text = "文学" Then
            BookCB.DropDownStyle = ComboBoxStyle.DropDown
            BookCB.Items.Clear()
            ' The loop runs from 0 up to and including the array's upper bound, so each title in
            ' the array is added in order.
            For i As Byte = 0 To LiteratureBook.GetUpperBound(0)
                BookCB.Items.Add(LiteratureBook(i))
            Next
            BookCB.SelectedIndex = 0
            ' Switching back to DropDownList makes the box selection-only, so no title can be
            ' typed in.
            BookCB.DropDownStyle = ComboBoxStyle.DropDownList

        ElseIf BookCategoryCB.Text = "アップロード" Then
            ' With DisarmFlag False the list is left empty and the LisenceKeyPurchase form is
            ' opened instead of listing files.
            If DisarmFlag = False Then
                BookCB.Items.Clear()
                LisenceKeyPurchase.Show()
                Return
            ElseIf DisarmFlag = True Then
                BookCB.DropDownStyle = ComboBoxStyle.DropDown
                BookCB.Items.Clear()
                ' Lists each file in the SpeedReadingMaster folder under the user's application
                ' data folder.
                For Each foundFile As String In My.Computer.FileSystem.GetFiles _
                                 (My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\SpeedReadingMaster")
                    ' Keeps only the file name after the last directory separator and drops
                    ' .txt. For example, ...\SpeedReadingMaster\本.txt is listed as 本.
                    Dim file As String = foundFile.Substring(foundFile.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
                    file = file.Replace(".txt", "")
                    BookCB.Items.Add(file)
                Next

                ' The placeholder 新規アップロード is added once, at the end of the list; FindString
                ' returns -1 when no item starts with it. If the folder is empty, the placeholder
                ' is the only item, so selecting index 0 opens the Upload form through
                ' BookCB_SelectedIndexChanged.
                If BookCB.FindString("新規アップロード") = -1 Then
                    BookCB.Items.Add("新規アップロード")
                End If

                BookCB.SelectedIndex = 0
                BookCB.DropDownStyle = ComboBoxStyle.DropDownList
            End If

        ElseIf BookCategoryCB.Text = "歴史" Then
            BookCB.DropDownStyle = ComboBoxStyle.DropDown
            BookCB.Items.Clear()
            For i As Byte = 0 To HistoryBook.GetUpperBound(0)
                BookCB.Items.Add(HistoryBook(i))
            Next
            BookCB.SelectedIndex = 0
            BookCB.DropDownStyle = ComboBoxStyle.DropDownList

        ElseIf BookCategoryCB.Text = "哲学" Then
            BookCB.DropDownStyle = ComboBoxStyle.DropDown
            BookCB.Items.Clear()
            For i As Byte = 0 To PhilosophyBook.GetUpperBound(0)
                BookCB.Items.Add(PhilosophyBook(i))
            Next
            BookCB.SelectedIndex = 0
            BookCB.DropDownStyle = ComboBoxStyle.DropDownList

        ElseIf BookCategoryCB.Text = "総記" Then
            BookCB.DropDownStyle = ComboBoxStyle.DropDown
            BookCB.Items.Clear()
            For i As Byte = 0 To GeneralBook.GetUpperBound(0)
                BookCB.Items.Add(GeneralBook(i))
            Next
            BookCB.SelectedIndex = 0
            BookCB.DropDownStyle = ComboBoxStyle.DropDownList

        ElseIf BookCategoryCB.Text = "自然科学" Then
            BookCB.DropDownStyle = ComboBoxStyle.DropDown
            BookCB.Items.Clear()
            For i As Byte = 0 To NaturalScienceBook.GetUpperBound(0)
                BookCB.Items.Add(NaturalScienceBook(i))
            Next
            BookCB.SelectedIndex = 0
            BookCB.DropDownStyle = ComboBoxStyle.DropDownList

        ElseIf BookCategoryCB.Text = "社会科学" Then
            BookCB.DropDownStyle = ComboBoxStyle.DropDown
            BookCB.Items.Clear()
            For i As Byte = 0 To SocialScienceBook.GetUpperBound(0)
                BookCB.Items.Add(SocialScienceBook(i))
            Next
            BookCB.SelectedIndex = 0
            BookCB.DropDownStyle = ComboBoxStyle.DropDownList

        ElseIf BookCategoryCB.Text = "技術・工学" Then
            BookCB.DropDownStyle = ComboBoxStyle.DropDown
            BookCB.Items.Clear()
            For i As Byte = 0 To TechnologyBook.GetUpperBound(0)
                BookCB.Items.Add(TechnologyBook(i))
            Next
            BookCB.SelectedIndex = 0
            BookCB.DropDownStyle = ComboBoxStyle.DropDownList

        ElseIf BookCategoryCB.Text = "芸術・美術" Then
            BookCB.DropDownStyle = ComboBoxStyle.DropDown
            BookCB.Items.Clear()
            For i As Byte = 0 To ArtBook.GetUpperBound(0)
                BookCB.Items.Add(ArtBook(i))
            Next
            BookCB.SelectedIndex = 0
            BookCB.DropDownStyle = ComboBoxStyle.DropDownList

        ElseIf BookCategoryCB.Text = "産業" Then
            BookCB.DropDownStyle = ComboBoxStyle.DropDown
            BookCB.Items.Clear()
            For i As Byte = 0 To IndustryBook.GetUpperBound(0)
                BookCB.Items.Add(IndustryBook(i))
            Next
            BookCB.SelectedIndex = 0
            BookCB.DropDownStyle = ComboBoxStyle.DropDownList

        ElseIf BookCategoryCB.Text = "言語" Then
            BookCB.DropDownStyle = ComboBoxStyle.DropDown
            BookCB.Items.Clear()
            For i As Byte = 0 To LinguisticBook.GetUpperBound(0)
                BookCB.Items.Add(LinguisticBook(i))
            Next
            BookCB.SelectedIndex = 0
            BookCB.DropDownStyle = ComboBoxStyle.DropDownList

        End If

    End Sub

    ''' <summary>
    ''' Handles all three button labels. 開始 validates the input, loads and prepares the book, and
    ''' resets the shared reading position; 一時停止 and 再開 only toggle RestartFlag. In every case the
    ''' handler then enters the drawing loop for the current MenuID and stays there until StopFlag
    ''' is set, so pause and resume clicks run this handler again, nested inside the loop's DoEvents
    ''' call.
    ''' </summary>
    Private Sub StartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click

        Dim SplitBook As String

        ' InputCheck only ever clears this flag, so it must be set to True before each check.
        InputCheckFlag = True

        InputCheck()

        ' If any check failed, the form goes back to its idle state and nothing is drawn.
        If InputCheckFlag = False Then

            Training_Load(sender, e)
            Return

        End If

        ' The font embedded in the resources is loaded on every click. AddMemoryFont takes a
        ' pointer, so the resource bytes are first copied into a block of unmanaged memory.
        Dim FontCollection As New PrivateFontCollection()

        Dim fontData() As Byte = My.Resources.Font

        Dim memp As IntPtr = Marshal.AllocCoTaskMem(fontData.Length)

        Marshal.Copy(fontData, 0, memp, fontData.Length)

        FontCollection.AddMemoryFont(memp, fontData.Length)

        Marshal.FreeCoTaskMem(memp)

        ' The button's label serves as the run state: 開始 means idle, 一時停止 means running and 再開
        ' means paused.
        If StartButton.Text = "開始" Then

            InputDisable()

            ' Order matters: BookSelection loads Book, and Initialization then reshapes it, by
            ' indenting it or removing its breaks, and takes TotalCharacters from the result.
            BookSelection()

            Initialization()

            StartButton.Text = "一時停止"

            StartButton.Refresh()

            StopButton.Enabled = False

            StopFlag = False

            RestartFlag = False

            ' StartButtonInitiateFlag marks a fresh start, so the layout and position fields are
            ' reset below. Pause and resume leave it False, so the nested loop continues from the
            ' shared position.
            StartButtonInitiateFlag = True

            ' When True, the page mode first draws the whole page in the background brush. Pause
            ' and resume set it to False, so the nested loop does not draw the current page again.
            BookBackColorFlag = True

        ElseIf StartButton.Text = "一時停止" Then

            ' While RestartFlag is True, every running loop level spins on DoEvents without
            ' advancing; 再開 clears it.
            RestartFlag = True

            StartButton.Text = "再開"
            StartButton.Refresh()
            StopButton.Enabled = True

            ' Focus moves to the stop button, which is now enabled.
            Me.ActiveControl = StopButton

            StartButtonInitiateFlag = False

            BookBackColorFlag = False

        ElseIf StartButton.Text = "再開" Then

            RestartFlag = False

            StartButton.Text = "一時停止"
            StartButton.Refresh()
            StopButton.Enabled = False

            StartButtonInitiateFlag = False

            BookBackColorFlag = False

        End If

        If StartButtonInitiateFlag = True Then

            ' The graphics of the run before is no longer drawn on.
            If GraphicalPage IsNot Nothing Then
                GraphicalPage.Dispose()
            End If

            ' CreateGraphics draws straight onto the form surface. Whatever it draws is erased by
            ' the next Me.Refresh, which the loops use to clear the page.
            GraphicalPage = CreateGraphics()

            ' Sizes are in pixels. Each layout is centred on the form's middle: Width - Width / 2
            ' - 378 is half the form width minus half of 756. For a 1280-wide form, LayoutX = 640
            ' - 378 = 262 and CoverX = 640 - 416 = 224, so the cover frame starts 38 px left of
            ' the text area and 37 px above it.
            If BookSize = 1 Then

                LayoutX = Me.Size.Width - Me.Size.Width / 2 - 378

                LayoutY = 137

                LayoutWidth = 756

                LayoutHeight = 503

                CoverX = Me.Size.Width - Me.Size.Width / 2 - 416

                CoverY = 100

                CoverWidth = 830

                CoverHeight = 567

            ElseIf BookSize = 2 Then

                ' For a 1280-wide form, LayoutX = 640 - 472 = 168 and CoverX = 640 - 529 = 111.
                LayoutX = Me.Size.Width - Me.Size.Width / 2 - 472

                LayoutY = 137

                LayoutWidth = 944

                LayoutHeight = 650

                CoverX = Me.Size.Width - Me.Size.Width / 2 - 529

                CoverY = 100

                CoverWidth = 1058

                CoverHeight = 718

            End If

            i = 0

            j = 0

            ' MeasureString fills DisplayCharacters and DisplayLines. SpacePositionFrom is the
            ' book index where the current page starts.
            DisplayCharacters = 0

            DisplayLines = 0

            SpacePositionFrom = 0

            PreZoomLength = 0

        End If

        ' The rectangles are built from the shared layout fields on every call, so a nested pause
        ' or resume run uses the geometry set by the fresh start.
        Dim GraphicalLayoutBook As New RectangleF(LayoutX, LayoutY, LayoutWidth, LayoutHeight)

        Dim GraphicalCoverBook As New Rectangle(CoverX, CoverY, CoverWidth, CoverHeight)

        Dim GraphicalAreaBook As New SizeF(LayoutWidth, LayoutHeight)

        ' Both fonts start at CharSize. ZoomFont is replaced at each zoom step, while FormerFont
        ' keeps its size.
        Dim ZoomFont As New Font(FontCollection.Families(0), CharSize)

        Dim FormerFont As New Font(FontCollection.Families(0), CharSize)

        ' Page modes draw each page whole in the BookBackColor brush, then draw a black copy of
        ' its first ZoomLength characters over it, longer at each step.
        If MenuID = 5 Or MenuID = 6 Then

            ' Both formats align to their near edges here, so the page and its black copy start at
            ' the same point.
            Vertical.LineAlignment = StringAlignment.Near
            Vertical.Alignment = StringAlignment.Near

            Horizontal.LineAlignment = StringAlignment.Near
            Horizontal.Alignment = StringAlignment.Near

            ' SpeedLength fixes the group size used for timing in this call. The highlight step
            ' reads CharNumbers live, and CharNumbersNUD can change during a run.
            SpeedLength = CharNumbers

            ' Only a fresh start resets the highlight; a nested pause or resume run continues the
            ' current page.
            If StartButtonInitiateFlag = True Then

                ZoomLength = 0

                PreZoomLength = 0

                ReturnCounter = 0

            End If

            Do

                If BookBackColorFlag = True Then

                    If MenuID = 5 Then

                        If BookBackColor = 1 Then

                            GraphicalPage.DrawString(Book.Substring(SpacePositionFrom), ZoomFont, Brushes.White, _
                                                    GraphicalLayoutBook, Vertical)


                        ElseIf BookBackColor = 2 Then

                            GraphicalPage.DrawString(Book.Substring(SpacePositionFrom), ZoomFont, Brushes.WhiteSmoke, _
                                                 GraphicalLayoutBook, Vertical)

                        ElseIf BookBackColor = 3 Then

                            GraphicalPage.DrawString(Book.Substring(SpacePositionFrom), ZoomFont, Brushes.LightGray, _
                                                 GraphicalLayoutBook, Vertical)

                        ElseIf BookBackColor = 4 Then

                            GraphicalPage.DrawString(Book.Substring(SpacePositionFrom), ZoomFont, Brushes.Gray, _
                                                 GraphicalLayoutBook, Vertical)

                        End If

                        ' A gray frame is drawn around the page, and the new page is shown for
                        ' PageFlipSpeed ms before the highlight begins.
                        GraphicalPage.DrawRectangle(Pens.Gray, GraphicalCoverBook)

                        Thread.Sleep(PageFlipSpeed)

                        ' MeasureString puts in DisplayCharacters how many characters of the rest
                        ' of the book fit in the layout area. That count is the page length the
                        ' highlight loop works to and the amount the next page moves on by.
                        GraphicalPage.MeasureString(Book.Substring(SpacePositionFrom), ZoomFont, GraphicalAreaBook, Vertical, DisplayCharacters, DisplayLines)

                    ElseIf MenuID = 6 Then

                        If BookBackColor = 1 Then

                            GraphicalPage.DrawString(Book.Substring(SpacePositionFrom), ZoomFont, Brushes.White, _
                                                    GraphicalLayoutBook, Horizontal)

                        ElseIf BookBackColor = 2 Then

                            GraphicalPage.DrawString(Book.Substring(SpacePositionFrom), ZoomFont, Brushes.WhiteSmoke, _
                                                    GraphicalLayoutBook, Horizontal)

                        ElseIf BookBackColor = 3 Then

                            GraphicalPage.DrawString(Book.Substring(SpacePositionFrom), ZoomFont, Brushes.LightGray, _
                                                    GraphicalLayoutBook, Horizontal)

                        ElseIf BookBackColor = 4 Then

                            GraphicalPage.DrawString(Book.Substring(SpacePositionFrom), ZoomFont, Brushes.Gray, _
                                                    GraphicalLayoutBook, Horizontal)

                        End If

                        GraphicalPage.DrawRectangle(Pens.Gray, GraphicalCoverBook)

                        Thread.Sleep(PageFlipSpeed)

                        GraphicalPage.MeasureString(Book.Substring(SpacePositionFrom), ZoomFont, GraphicalAreaBook, Horizontal, DisplayCharacters, DisplayLines)

                    End If

                End If

                ' Set again so that later pages in this call are drawn.
                BookBackColorFlag = True

                Do

                    ' DoEvents lets button clicks run. A stop or pause is seen here, once per
                    ' step.
                    Application.DoEvents()

                    If StopFlag = True Then

                        Me.Refresh()

                        Return

                    End If

                    ' While paused, the step is skipped and the loop spins on DoEvents until
                    ' RestartFlag is cleared or StopFlag is set.
                    If RestartFlag = True Then

                        Continue Do

                    End If

                    ' timeGetTime is read before and after drawing, so the wait below can subtract
                    ' the drawing time.
                    DisplayTimeStart = timeGetTime()

                    ' Counts how many of the next CharNumbers characters from PreZoomLength are
                    ' half-width spaces, full-width spaces or line-break characters, so the
                    ' highlight grows by CharNumbers visible characters. For CharNumbers 5 and the
                    ' text ab, a two-character line break, c, the stripped text abc is 3 long,
                    ' RemovedChars is 2 and ZoomLength grows by 7. Near the end of the page the
                    ' count is skipped and RemovedChars keeps its last value.
                    If (ZoomLength + CharNumbers <= DisplayCharacters) Then

                        RemoveSpaceReturnZoom = Book.Substring(PreZoomLength, CharNumbers)

                        RemoveSpaceReturnZoom = RemoveSpaceReturnZoom.Replace(" ", "")

                        RemoveSpaceReturnZoom = RemoveSpaceReturnZoom.Replace("　", "")

                        RemoveSpaceReturnZoom = RemoveSpaceReturnZoom.Replace(Environment.NewLine, "")

                        RemovedChars = CharNumbers - RemoveSpaceReturnZoom.Length

                    End If

                    ZoomLength = ZoomLength + CharNumbers + RemovedChars

                    ' ReturnPosition holds the book indexes of the line breaks in order, followed
                    ' by -1. Subtracting SpacePositionFrom makes the next break relative to the
                    ' page, and a step that would pass it stops there and moves ReturnCounter on.
                    ' For example, with the page at 100 and a break at 112, a ZoomLength of 14
                    ' becomes 12.
                    If ReturnPosition(ReturnCounter) <> -1 Then

                        If ZoomLength >= ReturnPosition(ReturnCounter) - SpacePositionFrom Then

                            ZoomLength = ReturnPosition(ReturnCounter) - SpacePositionFrom

                            ReturnCounter = ReturnCounter + 1

                        End If

                        ' This keeps ZoomLength within the page length.
                        If ZoomLength >= DisplayCharacters Then

                            ZoomLength = DisplayCharacters

                        End If

                    ElseIf ReturnPosition(ReturnCounter) = -1 Then

                        If ZoomLength >= DisplayCharacters Then

                            ZoomLength = DisplayCharacters

                        End If

                    End If

                    ' PreZoomLength is the book index just after the highlighted part, where the
                    ' next step's space count starts.
                    PreZoomLength = SpacePositionFrom + ZoomLength

                    ' The highlighted part is drawn in black with FormerFont over the page.
                    ' MeasureString then puts in ZoomCharacters how many of its characters fit.
                    SplitBook = Book.Substring(SpacePositionFrom, ZoomLength)

                    If MenuID = 5 Then
                        GraphicalPage.DrawString(SplitBook & "　", FormerFont, Brushes.Black, GraphicalLayoutBook, Vertical)
                        GraphicalPage.MeasureString(SplitBook, FormerFont, GraphicalAreaBook, Vertical, ZoomCharacters, ZoomLines)

                    ElseIf MenuID = 6 Then
                        GraphicalPage.DrawString(SplitBook & "　", FormerFont, Brushes.Black, GraphicalLayoutBook, Horizontal)
                        GraphicalPage.MeasureString(SplitBook, FormerFont, GraphicalAreaBook, Horizontal, ZoomCharacters, ZoomLines)

                    End If

                    ' CharInterval is in milliseconds per character. At 500 per minute it is 1000
                    ' / (500 / 60) = 120, so a group of 5 takes 600 ms, minus the time already
                    ' spent drawing.
                    Speed = SpeedLength * CharInterval

                    DisplayTimeEnd = timeGetTime()

                    DisplayTimeDuration = DisplayTimeEnd - DisplayTimeStart

                    If Speed > DisplayTimeDuration Then

                        Speed = Speed - DisplayTimeDuration

                        Thread.Sleep(Speed)

                    End If

                    ' The page ends when the highlighted part measures as the whole page or has
                    ' reached its length, and the finished page stays on screen for PageFlipSpeed
                    ' ms.
                    If ZoomCharacters = DisplayCharacters Then

                        Thread.Sleep(PageFlipSpeed)

                        Exit Do

                    ElseIf ZoomLength >= DisplayCharacters Then

                        Thread.Sleep(PageFlipSpeed)

                        Exit Do

                    End If

                Loop

                ' The next page starts right after the characters that fitted on this one.
                SpacePositionFrom = SpacePositionFrom + DisplayCharacters

                ZoomLength = 0

                ' Once the end of the book is passed, reading starts over from the first
                ' character.
                If SpacePositionFrom >= TotalCharacters Then

                    SpacePositionFrom = 0

                    PreZoomLength = 0

                    ZoomLength = 0

                    ReturnCounter = 0

                    Thread.Sleep(PageFlipSpeed)

                End If

                ' Refresh repaints the form, which erases the drawn page before the next one is
                ' drawn.
                Me.Refresh()

            Loop

        ElseIf MenuID = 1 Or MenuID = 2 Then

            ' Character modes centre each group in the layout. ZoomCharSize is set to the start
            ' size only on a fresh start, so a nested run keeps the current zoom size.
            If StartButtonInitiateFlag = True Then

                Vertical.LineAlignment = StringAlignment.Center
                Vertical.Alignment = StringAlignment.Center

                Horizontal.LineAlignment = StringAlignment.Center
                Horizontal.Alignment = StringAlignment.Center

                ZoomCharSize = StartCharSize

            End If

            Do

                Application.DoEvents()

                If StopFlag = True Then

                    Me.Refresh()

                    Return

                End If

                If RestartFlag = True Then

                    Continue Do

                End If

                DisplayTimeStart = timeGetTime()

                ' In Visual Basic, And binds tighter than Or, so this reads DisplayPattern = 1 Or
                ' (DisplayPattern = 2 And ZoomCharSize = StartCharSize). A new group is taken for
                ' every single shot, and for zoom only when no zoom is under way.
                If DisplayPattern = 1 Or DisplayPattern = 2 And ZoomCharSize = StartCharSize Then

                    If RandomFlag = False Then

                        ' Sequential groups follow on from each other and wrap at the end. With 12
                        ' characters and groups of 5, the positions are 0, then 5, then 10; at 10
                        ' only the last 2 characters are shown, and the position returns to 0.
                        If CharPosition + CharNumbers < TotalCharacters Then

                            SplitBook = Book.Substring(CharPosition, CharNumbers)

                            CharPosition = CharPosition + CharNumbers

                        ElseIf CharPosition + CharNumbers = TotalCharacters Then

                            SplitBook = Book.Substring(CharPosition, CharNumbers)

                            CharPosition = 0

                        ElseIf CharPosition + CharNumbers > TotalCharacters Then

                            ' A position at or past the end restarts at 0 and shows no group on
                            ' this pass.
                            If CharPosition >= TotalCharacters Then

                                CharPosition = 0

                                Continue Do

                            Else

                                SplitBook = Book.Substring(CharPosition, TotalCharacters - CharPosition)

                                CharPosition = 0

                            End If

                        End If

                    ElseIf RandomFlag = True Then

                        ' RandomUpperLimit is TotalCharacters - CharNumbers, and Next excludes its
                        ' upper bound. A group taken this way always ends inside the book. Index 0
                        ' is never chosen because the lower bound is 1. The limit is taken again for
                        ' each group, as the group size stays editable while training runs.
                        RandomUpperLimit = TotalCharacters - CharNumbers

                        SplitBook = Book.Substring(RandomDisplay.Next(1, RandomUpperLimit), CharNumbers)

                    End If

                ElseIf DisplayPattern = 2 And ZoomCharSize <> StartCharSize Then

                    ' A zoom is under way, as when this handler is entered again by pause or
                    ' resume in the middle of a zoom, so the group saved in PreZoom is shown
                    ' again.
                    SplitBook = PreZoom

                End If

                If DisplayPattern = 2 And ZoomCharSize = StartCharSize Then

                    PreZoom = SplitBook

                End If

                If DisplayPattern = 1 Then

                    If MenuID = 1 Then

                        ' Refresh erases the previous group before the next one is drawn.
                        Me.Refresh()

                        GraphicalPage.DrawString(SplitBook & "　", FormerFont, Brushes.Black, GraphicalLayoutBook, Vertical)

                    ElseIf MenuID = 2 Then

                        Me.Refresh()

                        GraphicalPage.DrawString(SplitBook & "　", FormerFont, Brushes.Black, GraphicalLayoutBook, Horizontal)

                    End If

                    Speed = CharNumbers * CharInterval

                    DisplayTimeEnd = timeGetTime()

                    DisplayTimeDuration = DisplayTimeEnd - DisplayTimeStart

                    If Speed > DisplayTimeDuration Then

                        Speed = Speed - DisplayTimeDuration

                        Thread.Sleep(Speed)

                    End If

                ElseIf DisplayPattern = 2 Then

                    ' Here the whole of Speed is waited after the zoom, so a group lasts the zoom
                    ' time plus Speed. With a start size of 8 and CharSize 12, the zoom takes
                    ' about 40 steps of 30 ms, or 1.2 s plus drawing time, followed by 600 ms at
                    ' 500 per minute with 5 characters.
                    Speed = CharNumbers * CharInterval

                    Do

                        Application.DoEvents()

                        If StopFlag = True Then

                            Me.Refresh()

                            Return

                        End If

                        If RestartFlag = True Then

                            Continue Do

                        End If

                        ' Each step adds 0.1 pt and waits ZoomUpSpeed ms, which is 10, 30 or 50 by
                        ' the menu choice. The loop ends when the size reaches CharSize, or after
                        ' one step when the start size is already above it.
                        ZoomCharSize = ZoomCharSize + 0.1

                        ' The previous zoom font is disposed before it is replaced at each step.
                        ZoomFont.Dispose()

                        ZoomFont = New Font(FontCollection.Families(0), ZoomCharSize)

                        If MenuID = 1 Then

                            Me.Refresh()

                            GraphicalPage.DrawString(SplitBook & "　", ZoomFont, Brushes.Black, GraphicalLayoutBook, Vertical)

                        ElseIf MenuID = 2 Then

                            Me.Refresh()

                            GraphicalPage.DrawString(SplitBook & "　", ZoomFont, Brushes.Black, GraphicalLayoutBook, Horizontal)

                        End If

                        Thread.Sleep(ZoomUpSpeed)

                    Loop Until ZoomCharSize >= CharSize

                    ' Going back to the start size readies the next group and makes the next pass
                    ' take a new one.
                    ZoomCharSize = StartCharSize

                    Thread.Sleep(Speed)

                End If

            Loop

        End If

        ZoomFont.Dispose()

        FormerFont.Dispose()

        FontCollection.Dispose()

    End Sub

#End Region

#Region "サブルーチン"

    ''' <summary>
    ''' Reads the settings into shared fields and prepares Book for the current mode. Book must
    ''' already be loaded by BookSelection, and this runs only on a fresh start, so the book is
    ''' reshaped once per run.
    ''' </summary>
    Private Sub Initialization()

        ' With DisarmFlag False, speed is capped at 500 per minute and the group at 5 characters,
        ' the same caps the ValueChanged handlers apply.
        If DisarmFlag = False Then
            If SpeedNUD.Value > 500 Then
                SpeedNUD.Value = 500
                SpeedNUD.Refresh()
            End If

            If CharNumbersNUD.Value > 5 Then
                CharNumbersNUD.Value = 5
                CharNumbersNUD.Refresh()
            End If
        End If

        ReadPerMin = SpeedNUD.Value

        ' Milliseconds per character: 600 per minute gives 1000 / 10 = 100.
        CharInterval = 1000 / (ReadPerMin / 60)

        CharNumbers = CharNumbersNUD.Value

        CharSize = CharSizeNUD.Value

        If BookSizeCB.Text = "A5版" Then

            BookSize = 1

        ElseIf BookSizeCB.Text = "B5版" Then

            BookSize = 2

        End If

        If MenuID = 5 Or MenuID = 6 Then

            ReturnSpace = 0

            Book = Book.Insert(ReturnSpace, "　")

            Do

                ' Adding the length of the line break steps over it. When no break is left,
                ' IndexOf gives -1, so the sum is one less than that length and the loop ends.
                ' A break at the very end of the book leaves nothing to indent, so it ends too.
                ReturnSpace = Book.IndexOf(Environment.NewLine, ReturnSpace) + Environment.NewLine.Length

                If ReturnSpace = Environment.NewLine.Length - 1 Or ReturnSpace = Book.Length Then

                    Exit Do

                ElseIf Book.Substring(ReturnSpace, 1) = "　" Or Book.Substring(ReturnSpace, 1) = "「" Then

                Else

                    Book = Book.Insert(ReturnSpace, "　")

                End If

            Loop

            Dim k As Integer

            k = 0

            Do Until k = -1

                ' ReDim Preserve grows the array by one slot for each break and keeps the earlier
                ' entries.
                ReDim Preserve ReturnPosition(k)

                If k > 0 Then

                    ' The search starts one past the previous break, so the same break is not
                    ' found twice.
                    ReturnPosition(k) = Book.IndexOf(Environment.NewLine, ReturnPosition(k - 1) + 1)

                ElseIf k = 0 Then

                    ReturnPosition(k) = Book.IndexOf(Environment.NewLine)

                End If

                If ReturnPosition(k) = -1 Then

                    Exit Do

                End If

                k = k + 1

            Loop

            TotalCharacters = Book.Length

            ' The page-turn time is a number followed by 秒. The suffix is stripped and the number
            ' is turned into milliseconds, so 2秒 gives 2000.
            PageFlipTime = PageFlipTimeCB.Text

            PageFlipTime = PageFlipTime.Replace("秒", "")

            PageFlipTime = PageFlipTime * 1000

            PageFlipSpeed = Val(PageFlipTime)

            ' In the page loop, なし draws the background page in White, 薄い in WhiteSmoke, 普通 in
            ' LightGray and 濃い in Gray.
            If BookBackColorCB.Text = "なし" Then

                BookBackColor = 1

            ElseIf BookBackColorCB.Text = "薄い" Then

                BookBackColor = 2

            ElseIf BookBackColorCB.Text = "普通" Then

                BookBackColor = 3

            ElseIf BookBackColorCB.Text = "濃い" Then

                BookBackColor = 4

            End If

        ElseIf MenuID = 1 Or MenuID = 2 Then

            ' Character modes drop line breaks and half-width spaces, so groups are taken from
            ' continuous text; full-width spaces remain.
            Book = Book.Replace(Environment.NewLine, "")

            Book = Book.Replace(" ", "")

            TotalCharacters = Book.Length

            ' Both single-shot patterns map to 1 and both zoom patterns to 2. RandomFlag, set
            ' below, is what tells the random variants apart.
            If PatternCB.Text = "シングルショット" Or PatternCB.Text = "ランダムシングルショット" Then

                DisplayPattern = 1

            ElseIf PatternCB.Text = "ズームアップ" Or PatternCB.Text = "ランダムズームアップ" Then

                DisplayPattern = 2

                ' Val reads the leading number of the selected text.
                StartCharSize = Val(StartCharSizeCB.Text)

                If ZoomUpSpeedCB.Text = "速い" Then

                    ZoomUpSpeed = 10

                ElseIf ZoomUpSpeedCB.Text = "普通" Then

                    ZoomUpSpeed = 30

                ElseIf ZoomUpSpeedCB.Text = "遅い" Then

                    ZoomUpSpeed = 50

                End If

            End If

            If PatternCB.Text = "シングルショット" Or PatternCB.Text = "ズームアップ" Then

                RandomFlag = False

            ElseIf PatternCB.Text = "ランダムシングルショット" Or PatternCB.Text = "ランダムズームアップ" Then

                RandomFlag = True

                ' The limit is also taken again for each group inside the loop.
                RandomUpperLimit = TotalCharacters - CharNumbers

            End If

            ' Sequential reading starts at the first character on each fresh start.
            CharPosition = 0

        End If

        Head = 0

    End Sub

    ''' <summary>
    ''' Loads the chosen book's text into Book. The placeholder choice gives an empty book and a
    ''' message. An uploaded title is read from its .txt file in the user's SpeedReadingMaster
    ''' folder with the system's default encoding, and any other title is fetched from the
    ''' resources. InputCheck calls this to test the length, and StartButton_Click calls it again
    ''' when a run starts.
    ''' </summary>
    Private Sub BookSelection()

        BookTitle = BookCB.Text

        If BookCategoryCB.Text = "アップロード" And BookCB.Text = "新規アップロード" Then

            MessageBox.Show("図書を選択して下さい。")

            InputCheckFlag = False

            ' No book is loaded, so the checks after this one see an empty book.
            Book = ""

        ElseIf BookCategoryCB.Text = "アップロード" And BookCB.Text <> "新規アップロード" Then

            ' The path adds .txt back to the title, matching the listing that dropped it.
            Book = My.Computer.FileSystem.ReadAllText _
            (My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\SpeedReadingMaster\" & BookCB.Text & ".txt", System.Text.Encoding.Default)

        Else

            ' The resource is looked up by the title text itself, so each listed title must match
            ' a resource name.
            Book = My.Resources.ResourceManager.GetObject(BookTitle)

        End If

        ' MenuID 1 and 5, the two modes drawn with the Vertical format, get each ASCII digit
        ' replaced by its full-width form. Other modes return with the text unchanged.
        If MenuID = 1 Or MenuID = 5 Then

            Book = Book.Replace("0", "０")
            Book = Book.Replace("1", "１")
            Book = Book.Replace("2", "２")
            Book = Book.Replace("3", "３")
            Book = Book.Replace("4", "４")
            Book = Book.Replace("5", "５")
            Book = Book.Replace("6", "６")
            Book = Book.Replace("7", "７")
            Book = Book.Replace("8", "８")
            Book = Book.Replace("9", "９")

        Else

            Return

        End If

    End Sub

    ''' <summary>
    ''' Locks the book and layout choices while a run is going. SpeedNUD and CharNumbersNUD are
    ''' never disabled, so speed and group size can change during a run.
    ''' </summary>
    Private Sub InputDisable()

        BookCategoryCB.Enabled = False
        BookCB.Enabled = False
        CharSizeNUD.Enabled = False
        BookSizeCB.Enabled = False

        PageFlipMenu.Enabled = False
        BookBackColorMenu.Enabled = False
        CharacterTrainingMenu.Enabled = False

        PageFlipTimeCB.Enabled = False
        BookBackColorCB.Enabled = False

        PatternMenu.Enabled = False
        PatternCB.Enabled = False
        StartCharSizeMenu.Enabled = False
        StartCharSizeCB.Enabled = False
        ZoomUpSpeedMenu.Enabled = False
        ZoomUpSpeedCB.Enabled = False

    End Sub

    ''' <summary>
    ''' Enables the shared choices and only the controls that apply to the current MenuID: the
    ''' page-turn and background controls for 5 and 6, and the pattern and zoom controls for 1 and
    ''' 2.
    ''' </summary>
    Private Sub InputEnable()

        BookCategoryCB.Enabled = True
        BookCB.Enabled = True
        CharSizeNUD.Enabled = True
        BookSizeCB.Enabled = True

        If MenuID = 5 Or MenuID = 6 Then

            PageFlipMenu.Enabled = True
            BookBackColorMenu.Enabled = True
            CharacterTrainingMenu.Enabled = False

            PageFlipTimeCB.Enabled = True
            BookBackColorCB.Enabled = True

            PatternMenu.Enabled = False
            PatternCB.Enabled = False
            StartCharSizeMenu.Enabled = False
            StartCharSizeCB.Enabled = False
            ZoomUpSpeedMenu.Enabled = False
            ZoomUpSpeedCB.Enabled = False

        ElseIf MenuID = 1 Or MenuID = 2 Then

            PageFlipMenu.Enabled = False
            BookBackColorMenu.Enabled = False
            CharacterTrainingMenu.Enabled = True

            PageFlipTimeCB.Enabled = False
            BookBackColorCB.Enabled = False

            PatternMenu.Enabled = True
            PatternCB.Enabled = True
            StartCharSizeMenu.Enabled = True
            StartCharSizeCB.Enabled = True
            ZoomUpSpeedMenu.Enabled = True
            ZoomUpSpeedCB.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Saves the settings of the current mode on close, and ends a running loop as 停止 does.
    ''' </summary>
    Private Sub Training_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        StopFlag = True

        InputMemorise()

    End Sub

    ''' <summary>
    ''' The stop button is enabled only while paused. StopFlag makes each running loop level refresh
    ''' the form and return at its next DoEvents check.
    ''' </summary>
    Private Sub StopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopButton.Click

        StopFlag = True

        ' The label returns to 開始, so the next click starts a fresh run.
        StartButton.Text = "開始"
        StartButton.Refresh()

        InputEnable()

    End Sub

    ''' <summary>
    ''' Saves the current control values into the settings group of the current MenuID. Category and
    ''' book are stored as indexes, speed, group size and character size as numbers, and the rest as
    ''' combo-box text. When DisarmFlag is False, values over the caps are lowered first, so the
    ''' stored values stay within them.
    ''' </summary>
    Private Sub InputMemorise()

        If DisarmFlag = False Then
            If SpeedNUD.Value > 500 Then
                SpeedNUD.Value = 500
            End If
            If CharNumbersNUD.Value > 5 Then
                CharNumbersNUD.Value = 5
            End If
        End If


        If MenuID = 5 Then

            My.Settings.LastBookCategoryVerticalBook = BookCategoryCB.SelectedIndex

            My.Settings.LastBookVerticalBook = BookCB.SelectedIndex

            My.Settings.LastSpeedVerticalBook = SpeedNUD.Value

            My.Settings.LastCharNumbersVerticalBook = CharNumbersNUD.Value

            My.Settings.LastCharSizeVerticalBook = CharSizeNUD.Value

            My.Settings.LastBookSizeVerticalBook = BookSizeCB.Text

            My.Settings.LastFlipPageVerticalSpeed = PageFlipTimeCB.Text

            My.Settings.LastBookBackColorVertical = BookBackColorCB.Text

        ElseIf MenuID = 6 Then

            My.Settings.LastBookCategoryHorizontalBook = BookCategoryCB.SelectedIndex

            My.Settings.LastBookHorizontalBook = BookCB.SelectedIndex

            My.Settings.LastSpeedHorizontalBook = SpeedNUD.Value

            My.Settings.LastCharNumbersHorizontalBook = CharNumbersNUD.Value

            My.Settings.LastCharSizeHorizontalBook = CharSizeNUD.Value

            My.Settings.LastBookSizeHorizontalBook = BookSizeCB.Text

            My.Settings.LastFlipPageHorizontalSpeed = PageFlipTimeCB.Text

            My.Settings.LastBookBackColorHorizontal = BookBackColorCB.Text

        ElseIf MenuID = 1 Then

            My.Settings.LastBookCategoryVerticalChar = BookCategoryCB.SelectedIndex

            My.Settings.LastBookVerticalChar = BookCB.SelectedIndex

            My.Settings.LastSpeedVerticalChar = SpeedNUD.Value

            My.Settings.LastCharNumbersVerticalChar = CharNumbersNUD.Value

            My.Settings.LastCharSizeVerticalChar = CharSizeNUD.Value

            My.Settings.LastBookSizeVerticalChar = BookSizeCB.Text

            My.Settings.LastPatternVertical = PatternCB.Text

            My.Settings.LastStartCharSizeVertical = StartCharSizeCB.Text

            My.Settings.LastZoomUpSpeedVertical = ZoomUpSpeedCB.Text

        ElseIf MenuID = 2 Then

            My.Settings.LastBookCategoryHorizontalChar = BookCategoryCB.SelectedIndex

            My.Settings.LastBookHorizontalChar = BookCB.SelectedIndex

            My.Settings.LastSpeedHorizontalChar = SpeedNUD.Value

            My.Settings.LastCharNumbersHorizontalChar = CharNumbersNUD.Value

            My.Settings.LastCharSizeHorizontalChar = CharSizeNUD.Value

            My.Settings.LastBookSizeHorizontalChar = BookSizeCB.Text

            My.Settings.LastPatternHorizontal = PatternCB.Text

            My.Settings.LastStartCharSizeHorizontal = StartCharSizeCB.Text

            My.Settings.LastZoomUpSpeedHorizontal = ZoomUpSpeedCB.Text

        End If

    End Sub

    ''' <summary>
    ''' Restores the settings saved for the current MenuID. A stored index of -1, a number of 0 or
    ''' an empty text counts as never saved and is replaced by a default. Speed and group size are
    ''' restored only when DisarmFlag is True; otherwise they are set to 500 and 5.
    ''' </summary>
    Private Sub InputRecall()

        If MenuID = 5 Then

            ' The category comes first because changing its index raises
            ' BookCategoryCB_SelectedIndexChanged, which refills BookCB; only then is the saved
            ' book index applied to the new list.
            If My.Settings.LastBookCategoryVerticalBook <> -1 Then
                BookCategoryCB.SelectedIndex = My.Settings.LastBookCategoryVerticalBook
            Else
                BookCategoryCB.SelectedIndex = 0
            End If

            If My.Settings.LastBookVerticalBook <> -1 Then
                BookCB.SelectedIndex = My.Settings.LastBookVerticalBook
            Else
                BookCB.SelectedIndex = 0
            End If

            If My.Settings.LastSpeedVerticalBook <> 0 And DisarmFlag = True Then
                SpeedNUD.Value = My.Settings.LastSpeedVerticalBook
            Else
                SpeedNUD.Value = 500
            End If

            If My.Settings.LastCharNumbersVerticalBook <> 0 And DisarmFlag = True Then
                CharNumbersNUD.Value = My.Settings.LastCharNumbersVerticalBook
            Else
                CharNumbersNUD.Value = 5
            End If

            If My.Settings.LastCharSizeVerticalBook <> 0 Then
                CharSizeNUD.Value = My.Settings.LastCharSizeVerticalBook
            Else
                CharSizeNUD.Value = 12
            End If

            If My.Settings.LastFlipPageVerticalSpeed <> "" Then
                PageFlipTimeCB.Text = My.Settings.LastFlipPageVerticalSpeed
            Else
                PageFlipTimeCB.SelectedIndex = 10
            End If

            If My.Settings.LastBookBackColorVertical <> "" Then
                BookBackColorCB.Text = My.Settings.LastBookBackColorVertical
            Else
                BookBackColorCB.SelectedIndex = 1
            End If

            If My.Settings.LastBookSizeVerticalBook <> "" Then
                BookSizeCB.Text = My.Settings.LastBookSizeVerticalBook
            Else
                BookSizeCB.SelectedIndex = 0
            End If

        ElseIf MenuID = 6 Then

            If My.Settings.LastBookCategoryHorizontalBook <> -1 Then
                BookCategoryCB.SelectedIndex = My.Settings.LastBookCategoryHorizontalBook
            Else
                BookCategoryCB.SelectedIndex = 0
            End If

            If My.Settings.LastBookHorizontalBook <> -1 Then
                BookCB.SelectedIndex = My.Settings.LastBookHorizontalBook
            Else
                BookCB.SelectedIndex = 0
            End If

            If My.Settings.LastSpeedHorizontalBook <> 0 And DisarmFlag = True Then
                SpeedNUD.Value = My.Settings.LastSpeedHorizontalBook
            Else
                SpeedNUD.Value = 500
            End If

            If My.Settings.LastCharNumbersHorizontalBook <> 0 And DisarmFlag = True Then
                CharNumbersNUD.Value = My.Settings.LastCharNumbersHorizontalBook
            Else
                CharNumbersNUD.Value = 5
            End If

            If My.Settings.LastCharSizeHorizontalBook <> 0 Then
                CharSizeNUD.Value = My.Settings.LastCharSizeHorizontalBook
            Else
                CharSizeNUD.Value = 12
            End If

            If My.Settings.LastFlipPageHorizontalSpeed <> "" Then
                PageFlipTimeCB.Text = My.Settings.LastFlipPageHorizontalSpeed
            Else
                PageFlipTimeCB.SelectedIndex = 10
            End If

            If My.Settings.LastBookBackColorHorizontal <> "" Then
                BookBackColorCB.Text = My.Settings.LastBookBackColorHorizontal
            Else
                BookBackColorCB.SelectedIndex = 1
            End If

            If My.Settings.LastBookSizeHorizontalBook <> "" Then
                BookSizeCB.Text = My.Settings.LastBookSizeHorizontalBook
            Else
                BookSizeCB.SelectedIndex = 0
            End If

        ElseIf MenuID = 1 Then

            If My.Settings.LastBookCategoryVerticalChar <> -1 Then
                BookCategoryCB.SelectedIndex = My.Settings.LastBookCategoryVerticalChar
            Else
                BookCategoryCB.SelectedIndex = 0
            End If

            If My.Settings.LastBookVerticalChar <> -1 Then
                BookCB.SelectedIndex = My.Settings.LastBookVerticalChar
            Else
                BookCB.SelectedIndex = 0
            End If

            If My.Settings.LastSpeedVerticalChar <> 0 And DisarmFlag = True Then
                SpeedNUD.Value = My.Settings.LastSpeedVerticalChar
            Else
                SpeedNUD.Value = 500
            End If

            If My.Settings.LastCharNumbersVerticalChar <> 0 And DisarmFlag = True Then
                CharNumbersNUD.Value = My.Settings.LastCharNumbersVerticalChar
            Else
                CharNumbersNUD.Value = 5
            End If

            If My.Settings.LastCharSizeVerticalChar <> 0 Then
                CharSizeNUD.Value = My.Settings.LastCharSizeVerticalChar
            Else
                CharSizeNUD.Value = 12
            End If

            If My.Settings.LastBookSizeVerticalChar <> "" Then
                BookSizeCB.Text = My.Settings.LastBookSizeVerticalChar
            Else
                BookSizeCB.SelectedIndex = 0
            End If

            If My.Settings.LastPatternVertical <> "" Then
                PatternCB.Text = My.Settings.LastPatternVertical
            Else
                PatternCB.SelectedIndex = 0
            End If

            If My.Settings.LastStartCharSizeVertical <> "" Then
                StartCharSizeCB.Text = My.Settings.LastStartCharSizeVertical
            Else
                StartCharSizeCB.SelectedIndex = 0
            End If

            If My.Settings.LastZoomUpSpeedVertical <> "" Then
                ZoomUpSpeedCB.Text = My.Settings.LastZoomUpSpeedVertical
            Else
                ZoomUpSpeedCB.SelectedIndex = 0
            End If

        ElseIf MenuID = 2 Then

            If My.Settings.LastBookCategoryHorizontalChar <> -1 Then
                BookCategoryCB.SelectedIndex = My.Settings.LastBookCategoryHorizontalChar
            Else
                BookCategoryCB.SelectedIndex = 0
            End If

            If My.Settings.LastBookHorizontalChar <> -1 Then
                BookCB.SelectedIndex = My.Settings.LastBookHorizontalChar
            Else
                BookCB.SelectedIndex = 0
            End If

            If My.Settings.LastSpeedHorizontalChar <> 0 And DisarmFlag = True Then
                SpeedNUD.Value = My.Settings.LastSpeedHorizontalChar
            Else
                SpeedNUD.Value = 500
            End If

            If My.Settings.LastCharNumbersHorizontalChar <> 0 And DisarmFlag = True Then
                CharNumbersNUD.Value = My.Settings.LastCharNumbersHorizontalChar
            Else
                CharNumbersNUD.Value = 5
            End If

            If My.Settings.LastCharSizeHorizontalChar <> 0 Then
                CharSizeNUD.Value = My.Settings.LastCharSizeHorizontalChar
            Else
                CharSizeNUD.Value = 12
            End If

            If My.Settings.LastBookSizeHorizontalChar <> "" Then
                BookSizeCB.Text = My.Settings.LastBookSizeHorizontalChar
            Else
                BookSizeCB.SelectedIndex = 0
            End If

            If My.Settings.LastPatternHorizontal <> "" Then
                PatternCB.Text = My.Settings.LastPatternHorizontal
            Else
                PatternCB.SelectedIndex = 0
            End If

            If My.Settings.LastStartCharSizeHorizontal <> "" Then
                StartCharSizeCB.Text = My.Settings.LastStartCharSizeHorizontal
            Else
                StartCharSizeCB.SelectedIndex = 0
            End If

            If My.Settings.LastZoomUpSpeedHorizontal <> "" Then
                ZoomUpSpeedCB.Text = My.Settings.LastZoomUpSpeedHorizontal
            Else
                ZoomUpSpeedCB.SelectedIndex = 0
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs every check and shows a message for each one that fails, so one click can bring up
    ''' several messages. It only ever clears InputCheckFlag and never sets it.
    ''' </summary>
    Private Sub InputCheck()

        If BookCategoryCB.Text = "" Then

            MessageBox.Show("図書分類を選択して下さい。")

            InputCheckFlag = False

        End If

        If BookCB.Text = "" Then

            MessageBox.Show("図書を選択して下さい。")

            InputCheckFlag = False

        End If

        If BookSizeCB.Text = "" Then

            MessageBox.Show("表示サイズを選択して下さい。")

            InputCheckFlag = False

        End If

        ' Page modes need a page-turn time and a background choice; character modes need a
        ' pattern, and zoom patterns also need a start size and a zoom speed.
        If MenuID = 5 Or MenuID = 6 Then

            If PageFlipTimeCB.Text = "" Then

                MessageBox.Show("設定のページ捲り時間を選択して下さい。")

                InputCheckFlag = False

            End If

            If BookBackColorCB.Text = "" Then

                MessageBox.Show("設定の背景文字色を選択して下さい。")

                InputCheckFlag = False

            End If

        ElseIf MenuID = 1 Or MenuID = 2 Then

            If PatternCB.Text = "" Then

                MessageBox.Show("認識文字パターンを選択して下さい。")

                InputCheckFlag = False

            End If

            If (PatternCB.Text = "ズームアップ" Or PatternCB.Text = "ランダムズームアップ") And StartCharSizeCB.Text = "" Then

                MessageBox.Show("ズームアップするため、認識文字開始サイズを選択して下さい。")

                InputCheckFlag = False

            End If

            If (PatternCB.Text = "ズームアップ" Or PatternCB.Text = "ランダムズームアップ") And ZoomUpSpeedCB.Text = "" Then

                MessageBox.Show("ズームアップするため、ズームアップ速度を選択して下さい。")

                InputCheckFlag = False

            End If

        End If

        ' On 開始 only, the book is loaded to compare its length with the group size, then cleared
        ' so that StartButton_Click loads it afresh. A group as long as the book or longer is
        ' refused, so a 5-character book with groups of 5 fails.
        If BookCB.Text <> "" And StartButton.Text = "開始" Then

            BookSelection()

            TotalCharacters = Book.Length

            CharNumbers = CharNumbersNUD.Value

            If CharNumbers >= TotalCharacters Then

                MessageBox.Show("図書の文字数が認識文字数を下回っています。")

                InputCheckFlag = False

            End If

            BookTitle = ""

            Book = ""

        End If

        ' A5 needs Width / 2 above both 378 and 416, so a form 832 px wide or narrower is refused;
        ' at 800 px, 400 - 416 is -16. B5 likewise needs a width above 1058 px.
        If BookSizeCB.Text = "A5版" Then

            If Me.Size.Width - (Me.Size.Width / 2) - 378 <= 0 Or Me.Size.Width - (Me.Size.Width / 2) - 416 <= 0 Then

                MessageBox.Show("表示サイズ：A5版を表示するために、画面を大きくして下さい。")

                InputCheckFlag = False

            End If

        ElseIf BookSizeCB.Text = "B5版" Then

            If Me.Size.Width - (Me.Size.Width / 2) - 472 <= 0 Or Me.Size.Width - (Me.Size.Width / 2) - 529 <= 0 Then

                MessageBox.Show("表示サイズ：B5版を表示するために、画面を大きくして下さい。")

                InputCheckFlag = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' Keeps CharInterval in step with SpeedNUD during a run, since the loops read it at each step.
    ''' With DisarmFlag False, a value over 500 is set back to 500, which raises this handler again
    ''' with the capped value, and the LisenceKeyPurchase form is shown.
    ''' </summary>
    Private Sub SpeedNUD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedNUD.ValueChanged

        If DisarmFlag = False Then
            If SpeedNUD.Value > 500 Then
                SpeedNUD.Value = 500
                SpeedNUD.Refresh()
                LisenceKeyPurchase.Show()
            End If
        End If

        ReadPerMin = SpeedNUD.Value

        CharInterval = 1000 / (ReadPerMin / 60)

    End Sub

    ''' <summary>
    ''' The running loops read CharNumbers for each group, so a change here takes effect at the next
    ''' group. The cap of 5 with DisarmFlag False works as it does for speed.
    ''' </summary>
    Private Sub CharNumbersNUD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CharNumbersNUD.ValueChanged

        If DisarmFlag = False Then
            If CharNumbersNUD.Value > 5 Then
                CharNumbersNUD.Value = 5
                CharNumbersNUD.Refresh()
                LisenceKeyPurchase.Show()
            End If
        End If

        CharNumbers = CharNumbersNUD.Value

    End Sub

    ''' <summary>
    ''' Choosing the 新規アップロード placeholder in the アップロード category opens the Upload form.
    ''' </summary>
    Private Sub BookCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookCB.SelectedIndexChanged

        If BookCategoryCB.Text = "アップロード" And BookCB.Text = "新規アップロード" Then

            Upload.Show()

        End If

    End Sub

#End Region

End Class

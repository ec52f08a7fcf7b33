' Holds the program's global state as Public module members that every form can reach without
' qualification. Ten arrays list book entries by category, mostly in author_title form with some
' bare titles. The scalar fields hold display settings, positions, timings and flags, and each
' starts at its type default unless it is initialized here. Two text formats fix vertical and
' horizontal layout, and two native functions give a blocking sleep and a millisecond clock.
Imports System.Runtime.InteropServices
Module Module1
    Public SelectedText As String
    Public MenuID As Byte
    ''' <summary>
    ''' Each array is sized by its initializer, and reading past its last index throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public LiteratureBook() As String = New String() _
        {"フランダースの犬", "芥川龍之介_トロッコ", "芥川龍之介_蜘蛛の糸", "芥川龍之介_鼻", "芥川龍之介_羅生門", "菊池寛_真田幸村", "菊池寛_川中島合戦",
         "菊池寛_島原の乱", "菊池寛_賤ヶ岳合戦", "宮沢賢治_銀河鉄道の夜", "宮沢賢治_風の又三郎", "坂口安吾_禅僧", "山村暮鳥_ちるちるみちる", "正岡子規_花枕",
         "斉藤茂吉_念珠集", "石川啄木_雲は天才である", "赤ずきんちゃん", "太宰治_火の鳥", "太宰治_乞食学生", "太宰治_走れメロス", "島崎藤村_朝飯", "島崎藤村_二人の兄弟",
         "楠山正雄_ジャックと豆の木", "白雪姫", "樋口一葉_たけくらべ", "母を尋ねて三千里", "和田萬吉_竹取物語"}
    Public HistoryBook() As String = New String() _
        {"宮本百合子_世代の価値", "原勝郎_足利時代を論ず", "高山毅_福沢諭吉ペンは剣よりも強し", "国枝史郎_秀吉家康二英雄の対南洋外交", "柴田流星_残されたる江戸",
         "狩野亨吉_歴史の概念", "津田左右吉_日本歴史の研究に於ける科学的態度", "津田左右吉_歴史とは何か", "内藤湖南_応仁の乱に就て", "服部之総_咸臨丸その他",
         "濱田耕作_考古学教室の思ひ出話"}
    Public PhilosophyBook() As String = New String() _
        {"ガンヂー_非暴力", "戸坂潤_唯物論とファッシズム", "幸田露伴_道教に就いて", "三木清_親鸞", "三木清_哲学をどう学んでゆくか", "寺田寅彦_日本人の自然観", "新渡戸稲造_死の問題に対して",
         "福沢諭吉_経世の学また講究すべし", "福沢諭吉_物理学の要用", "福沢諭吉_瘠我慢の説瘠我慢の説"}
    Public GeneralBook() As String = New String() _
        {"宇野浩二_思ひ出すままに文藝春秋と菊池と", "芥川龍之介_愛読書の印象", "芥川龍之介_本の事", "宮本百合子_どう考えるかに就て",
         "宮本百合子_キングで得をするのは誰か", "宮本百合子_ジャーナリズムの航路", "宮本百合子_明日への新聞", "桐生悠々_科学的新聞記者",
         "戸坂潤_学会の純粋支持者として", "三木清_如何に読書すべきか", "寺田寅彦_一つの思考実験", "織田作之助_僕の読書法", "辻潤_書斎", "平田禿木_趣味としての読書"}
    Public NaturalScienceBook() As String = New String() _
        {"三上義夫_芸術と数学及び科学", "三上義夫_数学史の研究に就きて", "寺田寅彦_科学と文学", "寺田寅彦_神話と地球物理学",
         "寺田寅彦_物質群として見た動物群", "牧野富太郎_若き日の思い出"}
    Public SocialScienceBook() As String = New String() _
        {"加藤弘之_進化学より見たる哲学", "宮本百合子_願いは一つにまとめて", "宮本百合子_人民のために捧げられた生涯", "坂本竜馬_船中八策", "三木清_マルクス主義と唯物論",
         "寺田寅彦_アインシュタインの教育観", "新渡戸稲造_教育の最大目的", "新渡戸稲造_教育家の教育", "新渡戸稲造_国際聯盟とは如何なものか", "新渡戸稲造_自由の真髄",
         "仁科芳雄_ユネスコと科学", "竹越与三郎_日本の真の姿", "中井正一_実践について", "中井正一_知識と政治との遊離", "日本国憲法",
         "末弘厳太郎_小知恵にとらわれた現代の法律学", "末弘厳太郎_法学とは何か"}
    Public TechnologyBook() As String = New String() _
        {"桑原隲藏_紙の歴史", "池田菊苗_味の素発明の動機", "田畑修一郎_出雲鉄と安来節", "北大路魯山人_鮎の名所", "北大路魯山人_海にふぐ山にわらび",
         "北大路魯山人_美味い豆腐の話", "野上豐一郎_桂離宮", "豐田喜一郎_トヨタ電気自動車試作"}
    Public ArtBook() As String = New String() _
        {"宮沢賢治_農民芸術概論", "宮沢賢治_農民芸術概論綱要", "宮本百合子_国宝", "高村光太郎_自作肖像漫談", "高村光太郎_触覚の世界", "高村光太郎_美の日本的源泉",
         "高村光太郎_美術学校時代", "森鴎外_文芸の主義", "中井正一_新しい神話を追い求めつつ", "中井正一_壁", "津田左右吉_芸術と社会"}
    Public IndustryBook() As String = New String() _
        {"宮本百合子_郵便切手", "寺田寅彦_ラジオモンタージュ", "寺田寅彦_ラジオ雑感", "福沢諭吉_肉食之説", "有島武郎_狩太農場の解放"}
    Public LinguisticBook() As String = New String() _
        {"芥川竜之介_文部省の仮名遣改定案について", "小川未明_文章を作る人々の根本用意", "織田作之助_大阪の可能性", "折口信夫_辞書", "折口信夫_方言",
         "二葉亭四迷_エスペラントの話", "二葉亭四迷_余が翻訳の標準"}

    Public UploadBook, Book As String
    ''' <summary>
    ''' UShort holds only 0 to 65535, so assigning a negative or larger value throws
    ''' OverflowException under VB's default overflow checking.
    ''' </summary>
    Public ReadPerMin, CharNumbers, CharInterval As UShort
    Public CharSize As Byte
    Public StopFlag As Boolean
    Public Display As String
    Public Head As Integer
    Public Tail As Integer
    Public HeadTail As Integer
    Public Speed As Integer
    Public BookTitle As String
    Public RestartFlag As Boolean
    Public ZoomSize As Byte
    Public SpacePosition() As Integer
    Public ReturnPosition() As Integer
    Public BookSize As Byte
    Public DisplayCharacters, DisplayLines, ZoomCharacters, ZoomLines, TotalCharacters As Integer
    Public PageFlipSpeed As UShort
    Public PageFlipTime As String
    Public StartButtonInitiateFlag As Boolean
    Public LayoutX, LayoutY, LayoutWidth, LayoutHeight, CoverX, CoverY, CoverWidth, CoverHeight As UShort
    ''' <summary>
    ''' i and j are each one program-wide variable, so two loops that both use them overwrite each
    ''' other's counts.
    ''' </summary>
    Public i, j, SpacePositionFrom As Integer
    Public ZoomLength, PreZoomLength, SpeedLength, ReturnSpace As Integer
    Public BookBackColor As Byte
    Public BookBackColorFlag As Boolean
    Public InputCheckFlag As Boolean

    Public DisplayPattern As Byte
    Public RandomFlag As Boolean
    ''' <summary>
    ''' One Random is created when the module initializes and is then reused, so successive Next
    ''' calls continue a single sequence instead of starting again from a new seed.
    ''' </summary>
    Public RandomDisplay As New Random
    Public RandomUpperLimit As UShort
    Public CharPosition As Integer
    Public StartCharSize As Byte
    Public ZoomUpSpeed As Byte
    ''' <summary>
    ''' New String(0) {} creates one element at index 0, which starts as Nothing, so the array is
    ''' not empty.
    ''' </summary>
    Public PCID() As String = New String(0) {}
    Public LK1, LK, LK2 As String
    Public LK3 As Integer
    Public LK4 As String
    Public DisarmFlag As Boolean
    Public GraphicalRead As System.Drawing.Graphics
    Public GraphicalPage As System.Drawing.Graphics
    ''' <summary>
    ''' DirectionVertical stacks characters from top to bottom, and DirectionRightToLeft puts each
    ''' new line to the left of the one before, as in vertical Japanese text. LineLimit draws only
    ''' the lines that fit completely inside the layout rectangle.
    ''' </summary>
    Public Vertical As New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.DirectionRightToLeft Or System.Drawing.StringFormatFlags.DirectionVertical Or System.Drawing.StringFormatFlags.LineLimit)
    ''' <summary>
    ''' With no direction flags, text runs left to right and lines go downward, with the same
    ''' whole-line clipping.
    ''' </summary>
    Public Horizontal As New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.LineLimit)
    Public DisplayTimeStart, DisplayTimeEnd, DisplayTimeDuration As Long
    Public DisplaySize As Double
    Public UploadFile As String
    Public RemoveSpaceReturnZoom As String
    ''' <summary>
    ''' The DllImport attribute binds this empty body to the kernel32 export. The call blocks the
    ''' calling thread, so a form on that thread neither paints nor handles input until it returns.
    ''' </summary>
    <DllImport("kernel32", EntryPoint:="Sleep", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> Public Sub Sleep(ByVal dwMilliseconds As Integer)
    End Sub
    ''' <summary>
    ''' The native function returns an unsigned 32-bit millisecond count. Read into Integer, values
    ''' above 2,147,483,647 (about 24.8 days of uptime) come back negative.
    ''' </summary>
    <DllImport("winmm.dll", EntryPoint:="timeGetTime", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> Public Function timeGetTime() As Integer
    End Function
    Public RemovedChars As Integer
    Public ReturnCounter As Integer
    Public ZoomCharSize As Decimal
    Public PreZoom As String
End Module

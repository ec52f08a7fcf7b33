Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Font() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Font", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property ガンヂー_非暴力() As String
            Get
                Return ResourceManager.GetString("ガンヂー_非暴力", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property フランダースの犬() As String
            Get
                Return ResourceManager.GetString("フランダースの犬", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 三上義夫_数学史の研究に就きて() As String
            Get
                Return ResourceManager.GetString("三上義夫_数学史の研究に就きて", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 三上義夫_芸術と数学及び科学() As String
            Get
                Return ResourceManager.GetString("三上義夫_芸術と数学及び科学", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 三木清_マルクス主義と唯物論() As String
            Get
                Return ResourceManager.GetString("三木清_マルクス主義と唯物論", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 三木清_哲学をどう学んでゆくか() As String
            Get
                Return ResourceManager.GetString("三木清_哲学をどう学んでゆくか", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 三木清_如何に読書すべきか() As String
            Get
                Return ResourceManager.GetString("三木清_如何に読書すべきか", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 三木清_親鸞() As String
            Get
                Return ResourceManager.GetString("三木清_親鸞", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 中井正一_壁() As String
            Get
                Return ResourceManager.GetString("中井正一_壁", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 中井正一_実践について() As String
            Get
                Return ResourceManager.GetString("中井正一_実践について", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 中井正一_新しい神話を追い求めつつ() As String
            Get
                Return ResourceManager.GetString("中井正一_新しい神話を追い求めつつ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 中井正一_知識と政治との遊離() As String
            Get
                Return ResourceManager.GetString("中井正一_知識と政治との遊離", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 二葉亭四迷_エスペラントの話() As String
            Get
                Return ResourceManager.GetString("二葉亭四迷_エスペラントの話", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 二葉亭四迷_余が翻訳の標準() As String
            Get
                Return ResourceManager.GetString("二葉亭四迷_余が翻訳の標準", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 仁科芳雄_ユネスコと科学() As String
            Get
                Return ResourceManager.GetString("仁科芳雄_ユネスコと科学", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 内藤湖南_応仁の乱に就て() As String
            Get
                Return ResourceManager.GetString("内藤湖南_応仁の乱に就て", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 加藤弘之_進化学より見たる哲学() As String
            Get
                Return ResourceManager.GetString("加藤弘之_進化学より見たる哲学", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 北大路魯山人_海にふぐ山にわらび() As String
            Get
                Return ResourceManager.GetString("北大路魯山人_海にふぐ山にわらび", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 北大路魯山人_美味い豆腐の話() As String
            Get
                Return ResourceManager.GetString("北大路魯山人_美味い豆腐の話", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 北大路魯山人_鮎の名所() As String
            Get
                Return ResourceManager.GetString("北大路魯山人_鮎の名所", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 原勝郎_足利時代を論ず() As String
            Get
                Return ResourceManager.GetString("原勝郎_足利時代を論ず", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 和田萬吉_竹取物語() As String
            Get
                Return ResourceManager.GetString("和田萬吉_竹取物語", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 国枝史郎_秀吉家康二英雄の対南洋外交() As String
            Get
                Return ResourceManager.GetString("国枝史郎_秀吉家康二英雄の対南洋外交", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 坂口安吾_禅僧() As String
            Get
                Return ResourceManager.GetString("坂口安吾_禅僧", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 坂本竜馬_船中八策() As String
            Get
                Return ResourceManager.GetString("坂本竜馬_船中八策", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 太宰治_乞食学生() As String
            Get
                Return ResourceManager.GetString("太宰治_乞食学生", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 太宰治_火の鳥() As String
            Get
                Return ResourceManager.GetString("太宰治_火の鳥", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 太宰治_走れメロス() As String
            Get
                Return ResourceManager.GetString("太宰治_走れメロス", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宇野浩二_思ひ出すままに文藝春秋と菊池と() As String
            Get
                Return ResourceManager.GetString("宇野浩二_思ひ出すままに文藝春秋と菊池と", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮本百合子_キングで得をするのは誰か() As String
            Get
                Return ResourceManager.GetString("宮本百合子_キングで得をするのは誰か", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮本百合子_ジャーナリズムの航路() As String
            Get
                Return ResourceManager.GetString("宮本百合子_ジャーナリズムの航路", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮本百合子_どう考えるかに就て() As String
            Get
                Return ResourceManager.GetString("宮本百合子_どう考えるかに就て", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮本百合子_世代の価値() As String
            Get
                Return ResourceManager.GetString("宮本百合子_世代の価値", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮本百合子_人民のために捧げられた生涯() As String
            Get
                Return ResourceManager.GetString("宮本百合子_人民のために捧げられた生涯", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮本百合子_国宝() As String
            Get
                Return ResourceManager.GetString("宮本百合子_国宝", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮本百合子_明日への新聞() As String
            Get
                Return ResourceManager.GetString("宮本百合子_明日への新聞", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮本百合子_郵便切手() As String
            Get
                Return ResourceManager.GetString("宮本百合子_郵便切手", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮本百合子_願いは一つにまとめて() As String
            Get
                Return ResourceManager.GetString("宮本百合子_願いは一つにまとめて", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮沢賢治_農民芸術概論() As String
            Get
                Return ResourceManager.GetString("宮沢賢治_農民芸術概論", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮沢賢治_農民芸術概論綱要() As String
            Get
                Return ResourceManager.GetString("宮沢賢治_農民芸術概論綱要", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮沢賢治_銀河鉄道の夜() As String
            Get
                Return ResourceManager.GetString("宮沢賢治_銀河鉄道の夜", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 宮沢賢治_風の又三郎() As String
            Get
                Return ResourceManager.GetString("宮沢賢治_風の又三郎", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 寺田寅彦_アインシュタインの教育観() As String
            Get
                Return ResourceManager.GetString("寺田寅彦_アインシュタインの教育観", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 寺田寅彦_ラジオモンタージュ() As String
            Get
                Return ResourceManager.GetString("寺田寅彦_ラジオモンタージュ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 寺田寅彦_ラジオ雑感() As String
            Get
                Return ResourceManager.GetString("寺田寅彦_ラジオ雑感", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 寺田寅彦_一つの思考実験() As String
            Get
                Return ResourceManager.GetString("寺田寅彦_一つの思考実験", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 寺田寅彦_日本人の自然観() As String
            Get
                Return ResourceManager.GetString("寺田寅彦_日本人の自然観", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 寺田寅彦_物質群として見た動物群() As String
            Get
                Return ResourceManager.GetString("寺田寅彦_物質群として見た動物群", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 寺田寅彦_神話と地球物理学() As String
            Get
                Return ResourceManager.GetString("寺田寅彦_神話と地球物理学", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 寺田寅彦_科学と文学() As String
            Get
                Return ResourceManager.GetString("寺田寅彦_科学と文学", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 小川未明_文章を作る人々の根本用意() As String
            Get
                Return ResourceManager.GetString("小川未明_文章を作る人々の根本用意", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 山村暮鳥_ちるちるみちる() As String
            Get
                Return ResourceManager.GetString("山村暮鳥_ちるちるみちる", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 島崎藤村_二人の兄弟() As String
            Get
                Return ResourceManager.GetString("島崎藤村_二人の兄弟", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 島崎藤村_朝飯() As String
            Get
                Return ResourceManager.GetString("島崎藤村_朝飯", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 平田禿木_趣味としての読書() As String
            Get
                Return ResourceManager.GetString("平田禿木_趣味としての読書", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 幸田露伴_道教に就いて() As String
            Get
                Return ResourceManager.GetString("幸田露伴_道教に就いて", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 戸坂潤_唯物論とファッシズム() As String
            Get
                Return ResourceManager.GetString("戸坂潤_唯物論とファッシズム", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 戸坂潤_学会の純粋支持者として() As String
            Get
                Return ResourceManager.GetString("戸坂潤_学会の純粋支持者として", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 折口信夫_方言() As String
            Get
                Return ResourceManager.GetString("折口信夫_方言", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 折口信夫_辞書() As String
            Get
                Return ResourceManager.GetString("折口信夫_辞書", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 斉藤茂吉_念珠集() As String
            Get
                Return ResourceManager.GetString("斉藤茂吉_念珠集", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 新渡戸稲造_国際聯盟とは如何なものか() As String
            Get
                Return ResourceManager.GetString("新渡戸稲造_国際聯盟とは如何なものか", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 新渡戸稲造_教育の最大目的() As String
            Get
                Return ResourceManager.GetString("新渡戸稲造_教育の最大目的", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 新渡戸稲造_教育家の教育() As String
            Get
                Return ResourceManager.GetString("新渡戸稲造_教育家の教育", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 新渡戸稲造_死の問題に対して() As String
            Get
                Return ResourceManager.GetString("新渡戸稲造_死の問題に対して", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 新渡戸稲造_自由の真髄() As String
            Get
                Return ResourceManager.GetString("新渡戸稲造_自由の真髄", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 日本国憲法() As String
            Get
                Return ResourceManager.GetString("日本国憲法", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 有島武郎_狩太農場の解放() As String
            Get
                Return ResourceManager.GetString("有島武郎_狩太農場の解放", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 服部之総_咸臨丸その他() As String
            Get
                Return ResourceManager.GetString("服部之総_咸臨丸その他", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 末弘厳太郎_小知恵にとらわれた現代の法律学() As String
            Get
                Return ResourceManager.GetString("末弘厳太郎_小知恵にとらわれた現代の法律学", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 末弘厳太郎_法学とは何か() As String
            Get
                Return ResourceManager.GetString("末弘厳太郎_法学とは何か", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property 本() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("本", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property 本開き() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("本開き", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property 柴田流星_残されたる江戸() As String
            Get
                Return ResourceManager.GetString("柴田流星_残されたる江戸", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 桐生悠々_科学的新聞記者() As String
            Get
                Return ResourceManager.GetString("桐生悠々_科学的新聞記者", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 桑原隲藏_紙の歴史() As String
            Get
                Return ResourceManager.GetString("桑原隲藏_紙の歴史", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 森鴎外_文芸の主義() As String
            Get
                Return ResourceManager.GetString("森鴎外_文芸の主義", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 楠山正雄_ジャックと豆の木() As String
            Get
                Return ResourceManager.GetString("楠山正雄_ジャックと豆の木", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 樋口一葉_たけくらべ() As String
            Get
                Return ResourceManager.GetString("樋口一葉_たけくらべ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 正岡子規_花枕() As String
            Get
                Return ResourceManager.GetString("正岡子規_花枕", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 母を尋ねて三千里() As String
            Get
                Return ResourceManager.GetString("母を尋ねて三千里", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 池田菊苗_味の素発明の動機() As String
            Get
                Return ResourceManager.GetString("池田菊苗_味の素発明の動機", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 津田左右吉_日本歴史の研究に於ける科学的態度() As String
            Get
                Return ResourceManager.GetString("津田左右吉_日本歴史の研究に於ける科学的態度", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 津田左右吉_歴史とは何か() As String
            Get
                Return ResourceManager.GetString("津田左右吉_歴史とは何か", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 津田左右吉_芸術と社会() As String
            Get
                Return ResourceManager.GetString("津田左右吉_芸術と社会", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 濱田耕作_考古学教室の思ひ出話() As String
            Get
                Return ResourceManager.GetString("濱田耕作_考古学教室の思ひ出話", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 牧野富太郎_若き日の思い出() As String
            Get
                Return ResourceManager.GetString("牧野富太郎_若き日の思い出", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 狩野亨吉_歴史の概念() As String
            Get
                Return ResourceManager.GetString("狩野亨吉_歴史の概念", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 田畑修一郎_出雲鉄と安来節() As String
            Get
                Return ResourceManager.GetString("田畑修一郎_出雲鉄と安来節", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 白雪姫() As String
            Get
                Return ResourceManager.GetString("白雪姫", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property 目() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("目", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property 石川啄木_雲は天才である() As String
            Get
                Return ResourceManager.GetString("石川啄木_雲は天才である", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 福沢諭吉_物理学の要用() As String
            Get
                Return ResourceManager.GetString("福沢諭吉_物理学の要用", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 福沢諭吉_瘠我慢の説瘠我慢の説() As String
            Get
                Return ResourceManager.GetString("福沢諭吉_瘠我慢の説瘠我慢の説", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 福沢諭吉_経世の学また講究すべし() As String
            Get
                Return ResourceManager.GetString("福沢諭吉_経世の学また講究すべし", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 福沢諭吉_肉食之説() As String
            Get
                Return ResourceManager.GetString("福沢諭吉_肉食之説", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 竹越与三郎_日本の真の姿() As String
            Get
                Return ResourceManager.GetString("竹越与三郎_日本の真の姿", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 織田作之助_僕の読書法() As String
            Get
                Return ResourceManager.GetString("織田作之助_僕の読書法", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 織田作之助_大阪の可能性() As String
            Get
                Return ResourceManager.GetString("織田作之助_大阪の可能性", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 芥川竜之介_文部省の仮名遣改定案について() As String
            Get
                Return ResourceManager.GetString("芥川竜之介_文部省の仮名遣改定案について", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 芥川龍之介_トロッコ() As String
            Get
                Return ResourceManager.GetString("芥川龍之介_トロッコ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 芥川龍之介_愛読書の印象() As String
            Get
                Return ResourceManager.GetString("芥川龍之介_愛読書の印象", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 芥川龍之介_本の事() As String
            Get
                Return ResourceManager.GetString("芥川龍之介_本の事", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 芥川龍之介_羅生門() As String
            Get
                Return ResourceManager.GetString("芥川龍之介_羅生門", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 芥川龍之介_蜘蛛の糸() As String
            Get
                Return ResourceManager.GetString("芥川龍之介_蜘蛛の糸", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 芥川龍之介_鼻() As String
            Get
                Return ResourceManager.GetString("芥川龍之介_鼻", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 菊池寛_島原の乱() As String
            Get
                Return ResourceManager.GetString("菊池寛_島原の乱", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 菊池寛_川中島合戦() As String
            Get
                Return ResourceManager.GetString("菊池寛_川中島合戦", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 菊池寛_真田幸村() As String
            Get
                Return ResourceManager.GetString("菊池寛_真田幸村", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 菊池寛_賤ヶ岳合戦() As String
            Get
                Return ResourceManager.GetString("菊池寛_賤ヶ岳合戦", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 豐田喜一郎_トヨタ電気自動車試作() As String
            Get
                Return ResourceManager.GetString("豐田喜一郎_トヨタ電気自動車試作", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 赤ずきんちゃん() As String
            Get
                Return ResourceManager.GetString("赤ずきんちゃん", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 辻潤_書斎() As String
            Get
                Return ResourceManager.GetString("辻潤_書斎", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 野上豐一郎_桂離宮() As String
            Get
                Return ResourceManager.GetString("野上豐一郎_桂離宮", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 高山毅_福沢諭吉ペンは剣よりも強し() As String
            Get
                Return ResourceManager.GetString("高山毅_福沢諭吉ペンは剣よりも強し", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 高村光太郎_美の日本的源泉() As String
            Get
                Return ResourceManager.GetString("高村光太郎_美の日本的源泉", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 高村光太郎_美術学校時代() As String
            Get
                Return ResourceManager.GetString("高村光太郎_美術学校時代", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 高村光太郎_自作肖像漫談() As String
            Get
                Return ResourceManager.GetString("高村光太郎_自作肖像漫談", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property 高村光太郎_触覚の世界() As String
            Get
                Return ResourceManager.GetString("高村光太郎_触覚の世界", resourceCulture)
            End Get
        End Property
    End Module
End Namespace

''' <summary>
''' Lets the user pick a level from 1 to 5 on one of twelve rating scales. Each scale has five level
''' statements, four yes/no boundary questions and five judging hints. Setting _スケール fills the
''' public string fields with one scale's text. The Shown handler then shows the title, highlights
''' the level already in _Selectレベル and attaches the hints as tooltips. Hovering a picture shows
''' that level's statement and the questions above and below it, and clicking stores the level in
''' _Selectレベル and closes the form. The Shown handler reads _スケール's text and _Selectレベル only once,
''' so the caller must set both before the form is shown and read _Selectレベル after it closes.
''' </summary>
Public Class Dlg_R4_ICFレベル
    ''' <summary>
    ''' Scale index last given to _スケール, returned unchanged by the getter; the text fields are
    ''' filled only inside the setter.
    ''' </summary>
    Private mスケール As Integer
    ''' <summary>
    ''' The setter does the real work: it picks a scale by index and copies its text into the public
    ''' fields. An index outside 0 to 11 matches no Case, so the fields keep whatever they held
    ''' before, which is Nothing on a new instance. Setting the property again with another index
    ''' overwrites the previous scale's text.
    ''' </summary>
    Public Property _スケール As Integer
        Get
            Return mスケール
        End Get
        Set(value As Integer)
            ' The raw value is stored before the Select, so the getter returns it even when no
            ' Case matches.
            mスケール = value
            ' The cases each fill the same group of fields, so switching scales replaces all of
            ' the earlier text. For a boundary n_m, the タイトル and 説明 fields name and explain the
            ' criterion. 上へ is the answer that keeps level n, and 下へ is the answer that drops to
            ' level m.
            Select Case mスケール
                Case 0
                    ' Scale titles carry their own section numbering, and lblタイトル shows them as
                    ' given.
                    Strスケールタイトル = "2.基本動作のスケール"
                    ' Each 状態 string states a level and why it failed the criterion above it;
                    ' Setレベルn shows it in lblレベル説明.
                    Strレベル5_状態 = "両足での立位の保持を行なっている"
                    Strレベル4_状態 = "立位の保持は行なっていないが、座位での乗り移りは行なっている"
                    Strレベル3_状態 = "座位での乗り移りは行なっていないが、座位（端座位）の保持は行なっている"
                    Strレベル2_状態 = "座位（端座位）の保持は行なっていないが、寝返りは行なっている"
                    Strレベル1_状態 = "寝返りは行なっていない"
                    ' The 5_4 boundary is the question asked at level 5. For example, with this
                    ' scale, a person who keeps a standing position stays at level 5, and one who
                    ' does not drops to level 4.
                    Strレベル5_4_タイトル = "立位の保持"
                    Strレベル4_3_タイトル = "座位での乗り移り"
                    Strレベル3_2_タイトル = "座位（端座位）の保持"
                    Strレベル2_1_タイトル = "寝返り"
                    Strレベル5_4_説明 = "両足で、つかまらずに立位を保持すること"
                    Strレベル4_3_説明 = "車椅子などからベッドへ移動する時のように、ある面に座った状態から、同等あるいは異なる高さの他の座面へと移動すること"
                    Strレベル3_2_説明 = "ベッド等に、背もたれもなく「つかまらない」で、安定して座っていること（端座位）"
                    Strレベル2_1_説明 = "寝返りをすること（つかまる・つかまらないに関わらず）"
                    ' Every boundary in this scale uses the same pair of answer words. Other
                    ' scales vary the wording, so the words are stored per boundary rather than
                    ' shared.
                    Strレベル5_4_上へ = "行なっている"
                    Strレベル4_3_上へ = "行なっている"
                    Strレベル3_2_上へ = "行なっている"
                    Strレベル2_1_上へ = "行なっている"
                    Strレベル5_4_下へ = "行なっていない"
                    Strレベル4_3_下へ = "行なっていない"
                    Strレベル3_2_下へ = "行なっていない"
                    Strレベル2_1_下へ = "行なっていない"
                    ' The 判断 strings become tooltips on the level pictures. The embedded vbCrLf
                    ' breaks split them into several tooltip lines, so keep the breaks when
                    ' editing the text.
                    Strレベル5_判断 = "一定の時間（3 分間）程度つかまらずに立位を保っている場合は、レベル５と判断する。" & vbCrLf & "リハ室など、特殊な状況で、監視下にのみ行なっている場合はレベル５と判断せず、レベル４とする。"
                    Strレベル4_判断 = "レベル４は、立位の保持は行なっていないけれど、椅子と車椅子の間や、椅子とベッドの間の移乗は、" & vbCrLf & "普段から行なっている場合はレベル４である。それよりもやや難易度の高い立位からベッドの移乗を" & vbCrLf & "行なっている場合は、立位保持の状態でレベル５かどうか、で判断する。"
                    Strレベル3_判断 = "座位での移乗は行なっていないが、背もたれがない状態の座位保持を行なっている" & vbCrLf & "場合がレベル３である。いわゆる端座位である。リハビリの時のみ、監視下で行える場合はレベル２と判断する。"
                    Strレベル2_判断 = "端座位も、座位での移乗も行えず、床上での寝返りを行なっている場合がレベル２" & vbCrLf & "となる。円背や亀背などで、寝返りが行えなくても、たとえば座位での移乗を行な" & vbCrLf & "っている場合はレベル４となる。その他の状態と併せて判断をする。"
                    Strレベル1_判断 = "寝返りを普段から行なっておらず、体位変換を他者に頼っている場合がレベル１である。"
                ' Scale 1 assigns the same fields as scale 0 but in a different order; the order
                ' does not matter because all the fields are set before the form uses them.
                Case 1
                    Strスケールタイトル = "3-a.歩行・移動のスケール"
                    Strレベル5_4_タイトル = "外出状況"
                    Strレベル4_3_タイトル = "昇り降り"
                    Strレベル3_2_タイトル = "安定した歩行"
                    Strレベル2_1_タイトル = "施設内での移動"
                    Strレベル5_4_説明 = "公共交通機関（バス・JR・飛行機等）を利用して外出する（杖等の補助具の使用の有無は問わない）"
                    Strレベル4_3_説明 = "階段を5段以上「手すりに頼らず昇り降りする」こと"
                    Strレベル3_2_説明 = "安定した歩行をすること（杖と装具の双方を用いてもかまわない）"
                    Strレベル2_1_説明 = "施設内の平面を移動すること（車椅子、歩行器、手すりなどの補助手段の使用の有無は問わない）"
                    Strレベル5_状態 = "公共交通機関等を利用した外出を行なっている"
                    Strレベル4_状態 = "公共交通機関等を利用した外出は行なっていないが、手すりに頼らないで安定した階段の昇り降りを行なっている"
                    Strレベル3_状態 = "手すりに頼らない安定した階段の昇り降りは行なっていないが、平らな場所での安定した歩行は行なっている"
                    Strレベル2_状態 = "安定した歩行は行なっていないが、施設内の移動は行なっている"
                    Strレベル1_状態 = "施設内の移動を行なっていない"
                    Strレベル5_4_上へ = "行なっている"
                    Strレベル4_3_上へ = "行なっている"
                    Strレベル3_2_上へ = "行なっている"
                    Strレベル2_1_上へ = "行なっている"
                    Strレベル5_4_下へ = "行なっていない"
                    Strレベル4_3_下へ = "行なっていない"
                    Strレベル3_2_下へ = "行なっていない"
                    Strレベル2_1_下へ = "行なっていない"
                    ' Long hints are concatenated with explicit line breaks, so each one shows as
                    ' a multi-line tooltip.
                    Strレベル5_判断 = "普段から公共交通機関に乗り、外出している場合である。例外的に、公共交通機関" & vbCrLf & "が近くにないという事態が考えられる。そのような場合は、階段の昇り降りに加えて、買い物などを自家用車等を用いて行なっているような場合にレベル５と判断する。"
                    Strレベル4_判断 = "一人で公共交通機関による外出はできないけれど、屋内の階段であれば５段程度自" & vbCrLf & "分で昇り降りを普段から行なっている場合が該当する。リハビリなどで一時的に、" & vbCrLf & "階段昇降を監視下で行なっているような場合は、これには該当しない。"
                    Strレベル3_判断 = "レベル３は、階段は登れないが、屋内平面は、杖や装具を使用してでも歩いている" & vbCrLf & "場合である。判断に困るのは、施設内の手すりである。ここでは、「施設内の手すり" & vbCrLf & "は用いずに」、歩いている場合としている。"
                    Strレベル2_判断 = "安定した歩行は行なっていないけれども、車椅子、歩行器、手すりなどのすべての" & vbCrLf & "補助手段を用いて、屋内平面の移動を行なっている場合をレベル２と判断する。"
                    Strレベル1_判断 = "車椅子や、その他の移動手段を使っても、自分で普段から施設内の平面の移動を行" & vbCrLf & "なっていない場合はレベル１と判断する。"
                ' Scale 2 uses わかる and わからない as its answer pair instead of the 行なっている pair.
                Case 2
                    Strスケールタイトル = "4-a.認知機能～オリエンテーション（見当識）のスケール"
                    Strレベル5_4_タイトル = "年月日"
                    Strレベル4_3_タイトル = "場所の名称"
                    Strレベル3_2_タイトル = "他者に関する見当識"
                    Strレベル2_1_タイトル = "自分の名前"
                    Strレベル5_4_説明 = "年月日がわかるか（±1日の誤差）"
                    Strレベル4_3_説明 = "現在いる場所の、種類がわかるか"
                    Strレベル3_2_説明 = "その場にいる人がだれだかわかるか（例えば家族か、職員か、が判れば可）"
                    Strレベル2_1_説明 = "自分の名前がわかるか"
                    Strレベル5_状態 = "年月日がわかる"
                    Strレベル4_状態 = "年月日はわからないが、現在いる場所の種類はわかる"
                    Strレベル3_状態 = "場所の名称や種類はわからないが、その場にいる人が誰だかわかる"
                    Strレベル2_状態 = "その場にいる人が誰だかわからないが、自分の名前はわかる"
                    Strレベル1_状態 = "自分の名前がわからない"
                    ' These words appear in the OK label beside the boundary question, telling the
                    ' user which answer keeps the higher level.
                    Strレベル5_4_上へ = "わかる"
                    Strレベル4_3_上へ = "わかる"
                    Strレベル3_2_上へ = "わかる"
                    Strレベル2_1_上へ = "わかる"
                    Strレベル5_4_下へ = "わからない"
                    Strレベル4_3_下へ = "わからない"
                    Strレベル3_2_下へ = "わからない"
                    Strレベル2_1_下へ = "わからない"
                    Strレベル5_判断 = "年月日が＋／－1 日の誤差でわかっているかどうか、確認する。日によって、わか" & vbCrLf & "ったりわからなかったりする場合は、わかると判断してかまわない。"
                    Strレベル4_判断 = "年月日がわからない場合、現在いる場所の種類がわかるかどうかで判断する。たと" & vbCrLf & "えば、自宅か、老健施設か、病院かの3 つの選択肢を与えて、正確であればわかる" & vbCrLf & "と判断する。"
                    Strレベル3_判断 = "場所の種類がわからない場合、目の前でこの調査を行ったり、世話をしている人が、" & vbCrLf & "家族か、施設の職員か、あるいは友人か、がわかるかどうかである。家族、施設職" & vbCrLf & "員、友人の３つの選択肢を与えて、正確であればわかると判断する。"
                    Strレベル2_判断 = "目の前の人がだれかわからない場合、自分の名前が言えるかどうかを判断する。"
                    Strレベル1_判断 = "自分の名前が言えない場合が該当する。"
                ' Scale 3 mixes answer words by boundary: the 4_3 and 2_1 boundaries use 理解している,
                ' and the other two use 行なっている.
                Case 3
                    Strスケールタイトル = "4-b．認知機能～コミュニケーションのスケール"
                    Strレベル5_4_タイトル = "複雑な人間関係の保持"
                    Strレベル4_3_タイトル = "書き言葉の受容"
                    Strレベル3_2_タイトル = "日常会話"
                    Strレベル2_1_タイトル = "話し言葉の理解"
                    ' A description can hold a line break followed by an example line, and that
                    ' break shows in the description label.
                    Strレベル5_4_説明 = "様々な状況で、他者を理解し、他者が不快にならないように感情や衝動を抑え、常識に基づいて人間関係を保とうとすること" & vbCrLf & "（例）普通の人間関係"
                    Strレベル4_3_説明 = "書き言葉のメッセージを読みとり、理解している。"
                    Strレベル3_2_説明 = "1対1で「違和感のない（適切でつじつまのあった）」対話や意見交換をすること" & vbCrLf & "（例）日常の当たり前の会話；友人関係、日常生活、季節等"
                    Strレベル2_1_説明 = "スタッフや家族の話し言葉（音声言語）を理解すること" & vbCrLf & "（例）例示の理解"
                    Strレベル5_状態 = "複雑な人間関係を保っている"
                    Strレベル4_状態 = "複雑な人間関係は保っていないが、書き言葉は理解している"
                    Strレベル3_状態 = "書き言葉は理解していないが日常会話は行なっている"
                    Strレベル2_状態 = "日常会話は行なっていないが、話し言葉は理解している"
                    Strレベル1_状態 = "話し言葉の理解はできない"
                    Strレベル5_4_上へ = "行なっている"
                    ' Here the 4_3 answer differs from the 5_4 answer, so the previous and next
                    ' label groups can show different wording on the same screen.
                    Strレベル4_3_上へ = "理解している"
                    Strレベル3_2_上へ = "行なっている"
                    Strレベル2_1_上へ = "理解している"
                    Strレベル5_4_下へ = "行なっていない"
                    Strレベル4_3_下へ = "理解していない"
                    Strレベル3_2_下へ = "行なっていない"
                    Strレベル2_1_下へ = "理解していない"
                    Strレベル5_判断 = "施設内で、他の利用者や、介護職員、医師などと、それぞれの役割を理解し、感情" & vbCrLf & "や衝動を抑え、トラブルを起こさず生活できている場合をレベル５とする。"
                    Strレベル4_判断 = "新聞や本などはもちろん、壁に張り出してあるスケジュールや、各種の案内等を理" & vbCrLf & "解しているかどうかに基づいて判断する。"
                    Strレベル3_判断 = "普段から、簡単な日常会話を、職員あるいは他の利用者と行なっているかどうかに" & vbCrLf & "基づいて判断する。話を聞くだけではなく、自らも話をしている場合がレベル３で" & vbCrLf & "ある。"
                    Strレベル2_判断 = "普段会話は成立しないが、職員や他の利用者の話は理解している場合はレベル２と" & vbCrLf & "判断する。"
                    Strレベル1_判断 = "話し言葉の理解ができない場合が該当する。感覚失語等で言語が理解できない場合" & vbCrLf & "はこのレベルになる。"
                ' Scale 4 uses the できる and できない pair for all four boundaries.
                Case 4
                    Strスケールタイトル = "4-c.認知機能～精神活動のスケール"
                    Strレベル5_4_タイトル = "時間管理"
                    Strレベル4_3_タイトル = "簡単な算術計算"
                    Strレベル3_2_タイトル = "長期記憶"
                    Strレベル2_1_タイトル = "意識状態"
                    Strレベル5_4_説明 = "現在の時刻がわかり、かつ一時間後に何をおこなうか理解し、普段から自分で管理している。"
                    ' The description carries its own note line about the passing threshold,
                    ' separated by vbCrLf.
                    Strレベル4_3_説明 = "７＋８、６＋５などの一桁同士の単純な加算ができるか。" & vbCrLf & "※おおむね7割程度正解すれば、できると判断する。"
                    Strレベル3_2_説明 = "過去の自伝的な記憶について正しく、再生することができるか"
                    Strレベル2_1_説明 = "調査前24時間以内の起きている時間帯に意識の混濁があったか"
                    Strレベル5_状態 = "時間管理ができる"
                    Strレベル4_状態 = "時間管理はできないが、簡単な算術計算はできる"
                    Strレベル3_状態 = "簡単な算術計算はできないが、記憶の再生はできる"
                    Strレベル2_状態 = "記憶の再生はできないが、意識混濁はない"
                    Strレベル1_状態 = "意識の混濁があった"
                    Strレベル5_4_上へ = "できる"
                    Strレベル4_3_上へ = "できる"
                    Strレベル3_2_上へ = "できる"
                    Strレベル2_1_上へ = "できる"
                    Strレベル5_4_下へ = "できない"
                    Strレベル4_3_下へ = "できない"
                    Strレベル3_2_下へ = "できない"
                    Strレベル2_1_下へ = "できない"
                    Strレベル5_判断 = "たとえば入浴や食事、リハビリの時刻になると、自らその準備をするなど、普段か" & vbCrLf & "ら時間を理解して、管理ができているかどうかに基づいて判断する。"
                    Strレベル4_判断 = "時間管理ができない場合に、単純な加算ができるかどうか、概ね7 割程度正解でき" & vbCrLf & "ればできるとする。"
                    Strレベル3_判断 = "簡単な算術計算ができない場合、長期記憶について聞き取りを行う。たとえば、最" & vbCrLf & "終学歴や、結婚など数十年前におきたと考えられることについて、スムースに記憶" & vbCrLf & "を再生することができるようであれば、レベル３と判断する。"
                    Strレベル2_判断 = "過去の自伝的な記憶について、正しく再生することができない場合、意識混濁があ" & vbCrLf & "るかどうかに基づいて判断する。せん妄等で一時的な意識混濁があるかどうかは、" & vbCrLf & "ここでは判断せず、通常の利用者の状態で判断することとする。"
                    Strレベル1_判断 = "レベル１の場合、せん妄や重度の認知症のため、意識混濁がある場合を含む。"
                ' Scale 5 follows the same field layout, so Setレベル methods need no per-scale
                ' logic.
                Case 5
                    Strスケールタイトル = "5-a. 食事～嚥下機能のスケール"
                    Strレベル5_4_タイトル = "咬断（固いもの）"
                    Strレベル4_3_タイトル = "吸引"
                    Strレベル3_2_タイトル = "嚥下（固形物）"
                    Strレベル2_1_タイトル = "嚥下（嚥下食）"
                    Strレベル5_4_説明 = "肉などを含む普通の食事を噛んで食べること"
                    Strレベル4_3_説明 = "ストロー・吸い飲み等を使用して、水分・流動物をむせずに口腔内に吸引すること"
                    Strレベル3_2_説明 = "噛んだ（口内でつぶした）あるいは柔らかくした食べ物（普通食、粥食、軟食等）を、ノドの奥まで運び、口の中にため込まず、飲み込むこと"
                    Strレベル2_1_説明 = "嚥下をしやすいように処理した食べ物（ペースト食やゼリー食）をノドの奥まで運び、口の中にため込まず、飲み込むこと"
                    Strレベル5_状態 = "肉などを含む普通の食事を、噛んで食べることを行なっている"
                    Strレベル4_状態 = "肉などを含む普通の食事を噛んで食べることは行なっていないが、ストローなどでむせずに飲むことは行なっている。"
                    Strレベル3_状態 = "むせずに吸引することは行なっていないが、固形物の嚥下は行なっている"
                    Strレベル2_状態 = "固形物の嚥下は行なっていないが、嚥下食の嚥下は行なっている"
                    Strレベル1_状態 = "嚥下食の嚥下を行なっていない（食べ物の嚥下を行なっていない）"
                    Strレベル5_4_上へ = "行なっている"
                    Strレベル4_3_上へ = "行なっている"
                    Strレベル3_2_上へ = "行なっている"
                    Strレベル2_1_上へ = "行なっている"
                    Strレベル5_4_下へ = "行なっていない"
                    Strレベル4_3_下へ = "行なっていない"
                    Strレベル3_2_下へ = "行なっていない"
                    Strレベル2_1_下へ = "行なっていない"
                    ' This hint is joined from five segments, so the tooltip shows five lines.
                    Strレベル5_判断 = "固めの食事（肉など）を含む普通の食事を噛んで食べているかどうかを判断する。" & vbCrLf & "ら義歯（入れ歯）の使用の有無は問わない。もし、義歯が破損していて、最近は咬断" & vbCrLf & "を行なっていないのであれば、この項目は「行なっていない」と判断し、より下位" & vbCrLf & "のレベルを選択することになる。ICF コード b5101 は、「前歯で食物を噛み切る機能」" & vbCrLf & "のことを示しているが、ここでは、特に固めの食べ物を噛み切ることを判断基準としている。"
                    Strレベル4_判断 = "ストロー、吸い飲み等を使用して、水分・流動物をむせずに飲むことを普段から行" & vbCrLf & "なっているかどうかで判断する。もし、硬いものは噛み切れないけれど、やわらか" & vbCrLf & "いものを口の中で粉砕でき、かつ吸引ができるような場合はレベル４となる。"
                    Strレベル3_判断 = "咬断や吸引はできないけれど、口の中に充分柔らかい食べ物を入れれば、飲み込み" & vbCrLf & "を行う場合がレベル３である。ｂ5103 は歯と舌によって食物を口の中で扱う機能を" & vbCrLf & "示しているが、ここでは、口腔内に食べ物を溜め込まず、嚥下を行なっているかど" & vbCrLf & "うかで判断する。もし水分やとろみがついた食事のみ嚥下を行なっている場合はレ" & vbCrLf & "ベル２と判断する。"
                    Strレベル2_判断 = "柔らかいもののみ、口腔内に食べ物を溜め込まず、嚥下を行なっているかどうかで" & vbCrLf & "判断する。嚥下食であれば飲み込みができる場合はレベル２と判断する。"
                    Strレベル1_判断 = "柔らかいものであっても（例えば嚥下食）飲み込みができず、普段から行なってい" & vbCrLf & "ない場合、あるいは、誤嚥の危険性が高く、嚥下を行なっていない場合はレベル１" & vbCrLf & "と判断する。胃ろうの使用はレベル１と判断する。"
                ' Scale 6 is laid out in the same way; only the strings differ.
                Case 6
                    Strスケールタイトル = "5-b．食事～食事動作および食事介助のスケール"
                    Strレベル5_4_タイトル = "食べること"
                    Strレベル4_3_タイトル = "食べこぼし"
                    Strレベル3_2_タイトル = "食事の際の特別なセッティング"
                    Strレベル2_1_タイトル = "食事の直接介助"
                    Strレベル5_4_説明 = "提供された食べ物を、箸やフォーク等を使って、食べこぼしなく上手に食べること"
                    Strレベル4_3_説明 = "提供された食べ物を、「食べこぼしはあるが」、何とか自分で食べること"
                    Strレベル3_2_説明 = "姿勢や食べ物の位置の調整、摂食関連補助具の準備が必要である"
                    Strレベル2_1_説明 = "食事の際に直接的な介助（食べさせる）が必要である（食事途中からの介助を含む）"
                    Strレベル5_状態 = "箸やフォークを使って食べこぼしせず、上手に食べることを行なっている"
                    Strレベル4_状態 = "箸やフォークを使って上手に食べることは行なっていないが、食べこぼししながらも、何とか自分で食べることを行なっている。"
                    Strレベル3_状態 = "自分で食べることを行なっていないが、食事の際に特別なセッティングをすれば自分で食べることを行なっている"
                    Strレベル2_状態 = "食事の際に特別なセッティングをしても自分で食べることを行なっていないが、直接的な介助があれば食べることを行なっている"
                    Strレベル1_状態 = "直接的な介助をしても食べることを行なっていない（食べることを行なっていない）"
                    Strレベル5_4_上へ = "行なっている"
                    Strレベル4_3_上へ = "行なっている"
                    Strレベル3_2_上へ = "行なっている"
                    Strレベル2_1_上へ = "行なっている"
                    Strレベル5_4_下へ = "行なっていない"
                    Strレベル4_3_下へ = "行なっていない"
                    Strレベル3_2_下へ = "行なっていない"
                    Strレベル2_1_下へ = "行なっていない"
                    Strレベル5_判断 = "レベル５は、提供された食べ物を箸やフォーク、スプーン、ナイフ等を使用して、" & vbCrLf & "上手に食べているかどうかで判断する。食べこぼし等があったり、食べ物を小さく" & vbCrLf & "加工したり工夫をして食べている場合はレベル５未満のいずれかとして判断する。" & vbCrLf & "もし、食べこぼし等があり、普段から介助により周囲をきれいに保っているような" & vbCrLf & "場合はレベル４と判断する。"
                    Strレベル4_判断 = "提供された食べ物を、食べこぼし等はあるが、なんとか自分で食べている場合はレベル４と判断する。"
                    Strレベル3_判断 = "食事の際、本人の姿勢や食べ物の位置の調整などが必要かどうかで判断する。皿の" & vbCrLf & "位置の工夫や、特別な補助具の準備などの特別なセッティングを行わなくても食べ" & vbCrLf & "ている場合はレベル４以上と判断し、それ以外は食べこぼしの状態などで判断する。" & vbCrLf & "もし、特別なセッティング（皿の位置の工夫や、特別な補助具の準備など）を行な" & vbCrLf & "って食べている場合はレベル３と判断する。"
                    Strレベル2_判断 = "食事の準備だけでなく、食べる動作にも介助を行なっている場合はレベル２である。" & vbCrLf & "食事途中からの介助を含む。"
                    Strレベル1_判断 = "食事の動作に対する直接介助を行なっても食べることができない場合はレベル１と" & vbCrLf & "判断する。"
                ' Scale 7's level 1 statement describes a separate condition rather than only
                ' failing the 2_1 criterion, but the picker treats it like any other level.
                Case 7
                    Strスケールタイトル = "6-a．排泄の動作"
                    Strレベル5_4_タイトル = "排泄の後始末"
                    Strレベル4_3_タイトル = "ズボンやパンツの上げ下ろし"
                    Strレベル3_2_タイトル = "洋式便器への移乗"
                    Strレベル2_1_タイトル = "床上での排泄"
                    ' The doubled vbCrLf leaves a blank line between the description and its note
                    ' in the description label.
                    Strレベル5_4_説明 = "排泄の後に種々の後始末をすること" & vbCrLf & vbCrLf & "※排泄後に拭く、水洗を流す、汚染した便器や周囲を拭く、ポータブルトイレの処理、尿器の処理等を含む"
                    Strレベル4_3_説明 = "排泄の際、ズボン・パンツ等の上げ降ろしを自分ですること"
                    Strレベル3_2_説明 = "洋式便器への移乗と、洋式便器からの移乗"
                    Strレベル2_1_説明 = "トイレへの移乗が行えないため、床上で排泄を行なっている。"
                    Strレベル5_状態 = "排泄の後始末を行なっている"
                    Strレベル4_状態 = "排泄の後始末は行なっていないが、ズボン・パンツの上げ下ろしは行なっている"
                    Strレベル3_状態 = "ズボン・パンツの上げ下ろしは行なっていないが、洋式便器への移乗は行なっている"
                    Strレベル2_状態 = "洋式トイレの移乗が自分で行えないため、介助が必要、または普段から床上で排泄を行なっている。"
                    Strレベル1_状態 = "尿閉（膀胱瘻を含む）や医療的な身体管理のために膀胱等へのカテーテルなどを使用している"
                    Strレベル5_4_上へ = "行なっている"
                    Strレベル4_3_上へ = "行なっている"
                    Strレベル3_2_上へ = "行なっている"
                    Strレベル2_1_上へ = "行なっている"
                    Strレベル5_4_下へ = "行なっていない"
                    Strレベル4_3_下へ = "行なっていない"
                    Strレベル3_2_下へ = "行なっていない"
                    Strレベル2_1_下へ = "行なっていない"
                    Strレベル5_判断 = "排尿後の後始末も含めて、排尿動作が自立している場合、レベル５と判断する。判" & vbCrLf & "断基準は、排尿後に、拭く、水洗を流す等の後始末を行なっている場合である。"
                    Strレベル4_判断 = "レベル４は尿意の意識に対応してトイレに行き、自分でズボンの上げ下ろしまで行" & vbCrLf & "なっているかどうかを判断する。この前提は、次のレベルの洋式トイレへの、移乗" & vbCrLf & "を行なっていることが前提になる場合が多いが、ナースコールを押し、介助者にト" & vbCrLf & "イレまで連れていけば、その後は介助なしにズボンの上げ下げを行なっている場合" & vbCrLf & "はレベル４と判断する。"
                    Strレベル3_判断 = "レベル３は、洋式便所への移乗は自立している場合が含まれる。もし、トイレまで" & vbCrLf & "の移動は、介助が必要であっても、トイレ内での移乗を自分で行なっている場合が" & vbCrLf & "該当する。在宅で調査される場合、洋式トイレがなく、和式トイレのみであり、こ" & vbCrLf & "の活動を行なっていない場合は、行なっていないと判断する。その際にズボンの上" & vbCrLf & "げ下ろし等を自分で行なっている場合はレベル４となる。"
                    Strレベル2_判断 = "洋式便所への移乗に、介助を要する場合である。トイレ内の移乗の際、姿勢の保持" & vbCrLf & "を自分で行なっていないような場合はレベル２となる。また、ポータブルトイレを" & vbCrLf & "含めて移乗ができず、洋式トイレ（ポータブルを含む）を利用していない場合は、" & vbCrLf & "行なっていないと判断する。"
                    Strレベル1_判断 = "トイレの移乗が行えない場合や、医療的な理由などで、床上で排泄を行なっている" & vbCrLf & "場合が該当する。カテーテルを使用している場合はレベル１に該当する。"
                ' Scale 8 keeps the same five levels and four boundaries as the others.
                Case 8
                    Strスケールタイトル = "7-a．入浴動作のスケール"
                    Strレベル5_4_タイトル = "安定した浴槽の出入りと洗身"
                    Strレベル4_3_タイトル = "第三者の援助なしで入浴"
                    Strレベル3_2_タイトル = "浴室内での坐位保持"
                    Strレベル2_1_タイトル = "入浴の実施"
                    Strレベル5_4_説明 = "一人で危なげなく浴槽に入り、身体を洗う等の浴室内動作も安定して（特に不安なく）普通に入浴を行なっている"
                    Strレベル4_3_説明 = "日頃の入浴や清潔の状態や皮膚の洗い残し等により、入浴の不十分さが認識されている。しかし、浴室内で第三者の援助は行われていない（自分でシャワー浴のみを行う場合を含む）"
                    Strレベル3_2_説明 = "浴室内での坐位保持は安定しているが、見守り・指示・手を添える・洗身の不十分なところを手伝う程度の第三者の援助で入浴できている"
                    Strレベル2_1_説明 = "浴室内での座位保持が不安定（またはできない）で、入浴時には第三者の全面的な援助が必要である。特殊浴（機械浴）、車椅子浴、ネットを用いたリフト浴を含む"
                    Strレベル5_状態 = "安定した浴槽の出入りと洗身を行なっている"
                    Strレベル4_状態 = "安定した浴槽の出入りと洗身は行なっていないが、第三者の援助なしで入浴を行なっている"
                    Strレベル3_状態 = "第三者の援助なしで入浴することは行なっていないが、一般浴室内での坐位保持は行なっている。その他、入浴に必要なさまざまな介助がなされている"
                    Strレベル2_状態 = "浴室内での坐位保持を行なっておらず、一般浴での入浴を行なっていないが、入浴（特浴など）は行なっている"
                    Strレベル1_状態 = "入浴は行なっていない"
                    Strレベル5_4_上へ = "行なっている"
                    Strレベル4_3_上へ = "行なっている"
                    Strレベル3_2_上へ = "行なっている"
                    Strレベル2_1_上へ = "行なっている"
                    Strレベル5_4_下へ = "行なっていない"
                    Strレベル4_3_下へ = "行なっていない"
                    Strレベル3_2_下へ = "行なっていない"
                    Strレベル2_1_下へ = "行なっていない"
                    Strレベル5_判断 = "普段使用している浴槽で、洗身を含め入浴動作全般を行なっている場合をレベル５とする。"
                    Strレベル4_判断 = "日ごろの入浴はなんとか自分で行なっているが、不十分であることが認識されてい" & vbCrLf & "る場合である。普段一人でシャワーのみしか使用していない場合で、かつ洗浄が不" & vbCrLf & "十分である場合が該当する。自分でシャワー浴のみを行う場合が該当するが、地域" & vbCrLf & "性などから入浴を行わない場合は、洗い残しの程度から判断することになる。見守" & vbCrLf & "りのみの援助が行われているような場合はレベル４である。"
                    Strレベル3_判断 = "浴室内での坐位保持は安定しているが、見守り・指示・手を添える・洗身の不十分" & vbCrLf & "なところを手伝う程度の第三者の援助で入浴している場合である。レベル４との違" & vbCrLf & "いは、レベル４が普段から自分で行なっている場合で、レベル３は普段から介助が" & vbCrLf & "なされている場合である。"
                    Strレベル2_判断 = "レベル３と比較して、浴室内で座位保持を行なっていない場合がレベル２となる。"
                    Strレベル1_判断 = "レベル１は入浴を行なっていない場合である。"
                ' Scale 9 starts the last group of scales, and its field layout is unchanged.
                Case 9
                    Strスケールタイトル = "8-a．整容～口腔ケアのスケール"
                    Strレベル5_4_タイトル = "口腔ケア"
                    Strレベル4_3_タイトル = "歯みがき"
                    Strレベル3_2_タイトル = "歯みがきのセッティング"
                    Strレベル2_1_タイトル = "うがい"
                    Strレベル5_4_説明 = "口唇の乾燥を防いだり、義歯の手入れなど、口腔ケアについては自分で行なっている"
                    Strレベル4_3_説明 = "歯磨きを普段から自分でセッティングして行なっている"
                    Strレベル3_2_説明 = "普段から、歯磨きのセッティングをすれば、自分で歯磨きを行う"
                    Strレベル2_1_説明 = "「うがい」だけであれば自分で行なっている"
                    Strレベル5_状態 = "義歯の手入れなどの口腔ケアを自分で行なっている"
                    Strレベル4_状態 = "義歯の手入れなどの口腔ケアは自分では行なっていないが、歯みがきは自分でセッティングして行なっている"
                    Strレベル3_状態 = "自分でセッティングして歯を磨くことは行なっていないが、セッティングをすれば、自分で歯みがきを行なっている"
                    Strレベル2_状態 = "歯みがきのセッティングをしても自分では歯みがきを行なっていないが、「うがい」は自分で行なっている"
                    Strレベル1_状態 = "「うがい」を自分で行なっていない"
                    Strレベル5_4_上へ = "行なっている"
                    Strレベル4_3_上へ = "行なっている"
                    Strレベル3_2_上へ = "行なっている"
                    Strレベル2_1_上へ = "行なっている"
                    Strレベル5_4_下へ = "行なっていない"
                    Strレベル4_3_下へ = "行なっていない"
                    Strレベル3_2_下へ = "行なっていない"
                    Strレベル2_1_下へ = "行なっていない"
                    Strレベル5_判断 = "普段から口唇の乾燥を防ぐことや、義歯の手入れなど、口腔ケアについては自分で" & vbCrLf & "行なっている場合にレベル５と判断する。"
                    ' The hints may refer to other levels by number; this is only text and does
                    ' not affect which picture is highlighted.
                    Strレベル4_判断 = "口唇の乾燥を防ぐことや義歯の手入れなどの口腔ケアは自分では行なっていないけ" & vbCrLf & "れど、歯みがきは普段から自分で行なっている場合が該当する。上肢の麻痺などが" & vbCrLf & "あり自分で行なっていない場合は、レベル３以下となる。総義歯の場合は、総義歯" & vbCrLf & "の手入れを自分で行なっていればレベル５、行なっていない場合はレベル３、その" & vbCrLf & "他、うがいの状態でレベル２、または１と判断する。"
                    Strレベル3_判断 = "レベル３は、普段から自分でセッティングして歯を磨くことは行なっていないけれ" & vbCrLf & "ど、セッティングをすれば、自分で歯みがきを行なっている場合が該当する。"
                    Strレベル2_判断 = "歯みがきのセッティングをしても、自分では歯みがきを行なっていないけれども、" & vbCrLf & "「うがい」のように口をすすぐことだけであれば自分で行なっている場合をレベル" & vbCrLf & "２と判断する。"
                    Strレベル1_判断 = "「うがい」のように口をすすぐことも自分で行なっていない場合で、口腔ケア全般" & vbCrLf & "に介助を必要とする場合はレベル１と判断する。"
                ' Scale 10 uses the same 行なっている answer pair on all boundaries.
                Case 10
                    Strスケールタイトル = "8-b．整容～整容のスケール"
                    Strレベル5_4_タイトル = "爪きり"
                    Strレベル4_3_タイトル = "髭そり・スキンケア・整髪"
                    Strレベル3_2_タイトル = "洗顔"
                    Strレベル2_1_タイトル = "手洗い"
                    Strレベル5_4_説明 = "手足のつめを切ることを普段から自分で行なっている"
                    Strレベル4_3_説明 = "髭剃り（男性）やスキンケア（女性）、髪の毛を整えることを普段から自分で行なっている"
                    Strレベル3_2_説明 = "洗顔（洗面台で、あるいは濡れタオルで顔を拭くことを）を普段から自分で行なっている"
                    Strレベル2_1_説明 = "手洗いを普段から自分で行なっている"
                    Strレベル5_状態 = "爪を切ることを自分で行なっている"
                    Strレベル4_状態 = "爪を切ることは自分で行なっていないが、髭剃りやスキンケア、整髪は自分で行なっている"
                    Strレベル3_状態 = "髭剃りやスキンケア、整髪は自分で行なっていないが、洗顔は自分で行なっている"
                    Strレベル2_状態 = "洗顔は自分で行なっていないが、手洗いは自分で行なっている"
                    Strレベル1_状態 = "手洗いを自分で行なっていない"
                    Strレベル5_4_上へ = "行なっている"
                    Strレベル4_3_上へ = "行なっている"
                    Strレベル3_2_上へ = "行なっている"
                    Strレベル2_1_上へ = "行なっている"
                    Strレベル5_4_下へ = "行なっていない"
                    Strレベル4_3_下へ = "行なっていない"
                    Strレベル3_2_下へ = "行なっていない"
                    Strレベル2_1_下へ = "行なっていない"
                    Strレベル5_判断 = "普段から爪切りを使って手足の爪を切ることを自分で行なっている場合はレベル５" & vbCrLf & "と判断する。"
                    Strレベル4_判断 = "普段から手足の爪を切ることは自分では行なっていないけれど、髭剃り（男性）や" & vbCrLf & "スキンケア（女性）、髪の毛を整えることを普段から自分で行なっている場合が該当" & vbCrLf & "する。"
                    Strレベル3_判断 = "レベル３は、普段から自分で髭剃り（男性）やスキンケア（女性）、髪の毛を整える" & vbCrLf & "ことを自分で行なっていないけれど、洗面台で洗顔することや、あるいは濡れタオ" & vbCrLf & "ルで顔を拭くことを普段から自分で行なっている場合が該当する。"
                    Strレベル2_判断 = "洗面台で洗顔することや、あるいは濡れタオルで顔を拭くことを普段から自分で行" & vbCrLf & "なっていないけれども、手洗いは普段から自分で行なっている場合はレベル２と判" & vbCrLf & "断する。寝たきりであっても、普段からたらいや洗面器に汲んだ水で手洗いを行な" & vbCrLf & "っている場合はレベル２と判断する。"
                    Strレベル1_判断 = "普段から手洗いも自分で行なっていない場合で、整容全般に介助を必要とする場合" & vbCrLf & "はレベル１と判断する。"
                ' Scale 11 is the highest index handled; values above it fall through the Select
                ' without matching.
                Case 11
                    Strスケールタイトル = "8-c．整容～衣服の着脱のスケール"
                    Strレベル5_4_タイトル = "衣類の整え"
                    Strレベル4_3_タイトル = "ズボンやパンツの着脱"
                    Strレベル3_2_タイトル = "ボタンのかけはずし"
                    Strレベル2_1_タイトル = "上衣の片袖を通す"
                    Strレベル5_4_説明 = "衣服を畳んだり整理することは自分で行なっている"
                    Strレベル4_3_説明 = "ズボン・パンツ等の着脱は自分で行なっている"
                    Strレベル3_2_説明 = "更衣の際にボタンのかけはずしは自分で行なっている"
                    Strレベル2_1_説明 = "上衣の片袖を通すことは自分で行なっている"
                    Strレベル5_状態 = "衣服を畳んだり整理することは自分で行なっている"
                    Strレベル4_状態 = "衣服を畳んだり整理することを自分で行っていないが、ズボンやパンツの着脱は自分で行なっている"
                    Strレベル3_状態 = "ズボンやパンツの着脱を自分で行なっていないが、更衣の際のボタンのかけはずしは自分で行なっている"
                    Strレベル2_状態 = "更衣の際のボタンのかけはずしを自分で行なっていないが、上衣の片袖を通すことは自分で行なっている"
                    Strレベル1_状態 = "上衣の片袖を通すことを自分で行なっていない"
                    Strレベル5_4_上へ = "行なっている"
                    Strレベル4_3_上へ = "行なっている"
                    Strレベル3_2_上へ = "行なっている"
                    Strレベル2_1_上へ = "行なっている"
                    Strレベル5_4_下へ = "行なっていない"
                    Strレベル4_3_下へ = "行なっていない"
                    Strレベル3_2_下へ = "行なっていない"
                    Strレベル2_1_下へ = "行なっていない"
                    Strレベル5_判断 = "普段から衣服を畳んだり、脱いだ衣服を整理することを自分で行なっている場合は" & vbCrLf & "レベル５と判断する。"
                    Strレベル4_判断 = "普段から衣服を畳んだり、脱いだ衣服を整理することは自分では行なっていないけ" & vbCrLf & "れど、ズボン・パンツ等の着脱を普段から自分で行なっている場合が該当する。立" & vbCrLf & "位保持ができない場合、床に座った状態でもズボン・パンツ等の着脱を行なってい" & vbCrLf & "る場合はレベル４と判断する。"
                    Strレベル3_判断 = "レベル３は、普段からズボン・パンツ等の着脱は自分で行なっていないけれど、更" & vbCrLf & "衣の際の上着のボタンのかけはずしや、ジッパーを上げ下げすることは自分で行な" & vbCrLf & "っている場合が該当する。ボタン・ジッパーを用いていない場合、マジックテープ" & vbCrLf & "の衣服を普段から用いている場合も、マジックテープの着脱を自分で行なっている" & vbCrLf & "場合はレベル３と判断する。"
                    Strレベル2_判断 = "更衣の際の上着のボタンのかけはずしや、ジッパーを上げ下げすることは普段から" & vbCrLf & "自分で行なっていないけれども、上衣の片袖を通すことは普段から自分で行なって" & vbCrLf & "いる場合はレベル２と判断する。"
                    Strレベル1_判断 = "普段から上衣の片袖を通すことも自分で行なっていない場合で、衣服の着脱全般に" & vbCrLf & "介助を必要とする場合はレベル１と判断する。"
            End Select
        End Set
    End Property

    ''' <summary>
    ''' These public fields are written by the _スケール setter and read by the Shown handler and the
    ''' Setレベル methods. A caller may also overwrite them after setting _スケール and before showing the
    ''' form.
    ''' </summary>
    Public Strスケールタイトル As String
    ''' <summary>
    ''' Level statements: field n is shown in lblレベル説明 when level n is displayed.
    ''' </summary>
    Public Strレベル5_状態 As String
    Public Strレベル4_状態 As String
    Public Strレベル3_状態 As String
    Public Strレベル2_状態 As String
    Public Strレベル1_状態 As String
    ''' <summary>
    ''' Each boundary title is used twice. The 5_4 title is the next question when level 5 is shown
    ''' and the previous question when level 4 is shown.
    ''' </summary>
    Public Strレベル5_4_タイトル As String
    Public Strレベル4_3_タイトル As String
    Public Strレベル3_2_タイトル As String
    Public Strレベル2_1_タイトル As String
    ''' <summary>
    ''' Boundary explanations go into the 判定_内容 labels, paired with the title of the same boundary.
    ''' </summary>
    Public Strレベル5_4_説明 As String
    Public Strレベル4_3_説明 As String
    Public Strレベル3_2_説明 As String
    Public Strレベル2_1_説明 As String
    ''' <summary>
    ''' Answer words that keep the higher level of a boundary, shown in the _OK labels.
    ''' </summary>
    Public Strレベル5_4_上へ As String
    Public Strレベル4_3_上へ As String
    Public Strレベル3_2_上へ As String
    Public Strレベル2_1_上へ As String
    ''' <summary>
    ''' Answer words that drop to the lower level, shown in the _NG labels.
    ''' </summary>
    Public Strレベル5_4_下へ As String
    Public Strレベル4_3_下へ As String
    Public Strレベル3_2_下へ As String
    Public Strレベル2_1_下へ As String
    ''' <summary>
    ''' Judging hints are attached as tooltips: level 5 goes to PictureBox1 and level 1 goes to
    ''' PictureBox5.
    ''' </summary>
    Public Strレベル5_判断 As String
    Public Strレベル4_判断 As String
    Public Strレベル3_判断 As String
    Public Strレベル2_判断 As String
    Public Strレベル1_判断 As String
    ''' <summary>
    ''' On entry this holds the preselected level, and on exit the level the user clicked. If the
    ''' form closes without a click, the entry value remains. A value outside 1 to 5 highlights no
    ''' panel and leaves the detail labels as designed until the user hovers.
    ''' </summary>
    Public Property _Selectレベル As Integer
    ''' <summary>
    ''' Created in code rather than by the designer; it must exist before the Shown handler assigns
    ''' tooltips.
    ''' </summary>
    Private ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Hover color, kept different from the pink used for the recorded selection, so the user can
    ''' tell a hovered level from the chosen one.
    ''' </summary>
    Dim SelectedColor As Color = Color.Orange

    ''' <summary>
    ''' The ToolTip is built after InitializeComponent, so the pictures already exist when Shown
    ''' later calls SetToolTip on them.
    ''' </summary>
    Public Sub New()
        ' デザイナーの呼び出し
        InitializeComponent()

        ' コンストラクタに初期化処理を追記します
        ToolTip1 = New System.Windows.Forms.ToolTip

    End Sub

    ''' <summary>
    ''' Runs once when the form first appears, so _スケール and _Selectレベル must be set before then. The
    ''' handler shows the title, highlights the preselected level, fills the detail labels, and
    ''' attaches the hint tooltips.
    ''' </summary>
    Private Sub Dlg_R4_ICFレベル_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Copies the title chosen by the _スケール setter. If no scale was set, the field is Nothing.
        lblタイトル.Text = Strスケールタイトル

        ' Pictures and panels are numbered from the top, so level n maps to panel 6 minus n. For
        ' example, _Selectレベル = 2 calls Setレベル2 and colors pnl絵の背景4 pink.
        Select Case _Selectレベル
            Case 5
                Setレベル5()
                pnl絵の背景1.BackColor = Color.Pink
            Case 4
                Setレベル4()
                pnl絵の背景2.BackColor = Color.Pink
            Case 3
                Setレベル3()
                pnl絵の背景3.BackColor = Color.Pink
            Case 2
                Setレベル2()
                pnl絵の背景4.BackColor = Color.Pink
            Case 1
                Setレベル1()
                pnl絵の背景5.BackColor = Color.Pink
        End Select

        ' Tooltips are attached after the Select, so they are set even when no level was
        ' preselected.
        ToolTip1.SetToolTip(PictureBox1, Strレベル5_判断)
        ToolTip1.SetToolTip(PictureBox2, Strレベル4_判断)
        ToolTip1.SetToolTip(PictureBox3, Strレベル3_判断)
        ToolTip1.SetToolTip(PictureBox4, Strレベル2_判断)
        ToolTip1.SetToolTip(PictureBox5, Strレベル1_判断)
    End Sub

    ''' <summary>
    ''' The level is stored before Close, so a caller reading _Selectレベル after the form closes gets
    ''' 5. The other click handlers work the same way with levels 4 to 1.
    ''' </summary>
    Private Sub PictureBox1__MyClick(sender As Object, e As EventArgs) Handles PictureBox1.Click
        _Selectレベル = 5
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking the second picture records level 4.
    ''' </summary>
    Private Sub PictureBox2__MyClick(sender As Object, e As EventArgs) Handles PictureBox2.Click
        _Selectレベル = 4
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking the third picture records level 3.
    ''' </summary>
    Private Sub PictureBox3__MyClick(sender As Object, e As EventArgs) Handles PictureBox3.Click
        _Selectレベル = 3
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking the fourth picture records level 2.
    ''' </summary>
    Private Sub PictureBox4__MyClick(sender As Object, e As EventArgs) Handles PictureBox4.Click
        _Selectレベル = 2
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking the bottom picture records level 1, the lowest level on every scale.
    ''' </summary>
    Private Sub PictureBox5_MyClick(sender As Object, e As EventArgs) Handles PictureBox5.Click
        _Selectレベル = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hovering only previews: it fills the detail labels for level 5 and tints the panel orange,
    ''' but leaves _Selectレベル unchanged. The labels keep this level's text after the mouse leaves,
    ''' until another picture is hovered.
    ''' </summary>
    Private Sub PictureBox1_MouseHover(sender As Object, e As EventArgs) Handles PictureBox1.MouseHover
        Setレベル5()
        pnl絵の背景1.BackColor = SelectedColor
    End Sub

    ''' <summary>
    ''' Restores the panel to pink if level 5 is the recorded selection, otherwise to the form's own
    ''' background, so only the selection stays highlighted.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        If _Selectレベル = 5 Then
            pnl絵の背景1.BackColor = Color.Pink
        Else
            pnl絵の背景1.BackColor = Me.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Previews level 4 in the same way as the level 5 hover.
    ''' </summary>
    Private Sub PictureBox2_MouseHover(sender As Object, e As EventArgs) Handles PictureBox2.MouseHover
        Setレベル4()
        pnl絵の背景2.BackColor = SelectedColor
    End Sub

    ''' <summary>
    ''' Keeps the pink only when 4 is the recorded level.
    ''' </summary>
    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        If _Selectレベル = 4 Then
            pnl絵の背景2.BackColor = Color.Pink
        Else
            pnl絵の背景2.BackColor = Me.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Previews level 3.
    ''' </summary>
    Private Sub PictureBox3_MouseHover(sender As Object, e As EventArgs) Handles PictureBox3.MouseHover
        Setレベル3()
        pnl絵の背景3.BackColor = SelectedColor
    End Sub

    ''' <summary>
    ''' Keeps the pink only when 3 is the recorded level.
    ''' </summary>
    Private Sub PictureBox3_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox3.MouseLeave
        If _Selectレベル = 3 Then
            pnl絵の背景3.BackColor = Color.Pink
        Else
            pnl絵の背景3.BackColor = Me.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Previews level 2 on the fourth panel.
    ''' </summary>
    Private Sub PictureBox4_MouseHover(sender As Object, e As EventArgs) Handles PictureBox4.MouseHover
        Setレベル2()
        pnl絵の背景4.BackColor = SelectedColor
    End Sub

    ''' <summary>
    ''' Keeps the pink only when 2 is the recorded level.
    ''' </summary>
    Private Sub PictureBox4_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox4.MouseLeave
        If _Selectレベル = 2 Then
            pnl絵の背景4.BackColor = Color.Pink
        Else
            pnl絵の背景4.BackColor = Me.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Previews level 1 on the bottom panel.
    ''' </summary>
    Private Sub PictureBox5_MouseHover(sender As Object, e As EventArgs) Handles PictureBox5.MouseHover
        Setレベル1()
        pnl絵の背景5.BackColor = SelectedColor
    End Sub

    ''' <summary>
    ''' Keeps the pink only when 1 is the recorded level.
    ''' </summary>
    Private Sub PictureBox5_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox5.MouseLeave
        If _Selectレベル = 1 Then
            pnl絵の背景5.BackColor = Color.Pink
        Else
            pnl絵の背景5.BackColor = Me.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Level 5 has no level above it, so the previous boundary group is blanked and only the 5_4
    ''' boundary appears, as the next question.
    ''' </summary>
    Private Sub Setレベル5()
        ' Both label groups are made visible on every call; the top level relies on empty text
        ' rather than hidden labels to show nothing.
        lbl前_Visible(True)
        lbl次_Visible(True)

        lblレベル.Text = "5"
        lblレベル説明.Text = Strレベル5_状態

        ' Blank text clears anything left from an earlier hover on another level.
        lbl前の判定_タイトル.Text = ""
        lbl前の判定_内容.Text = ""
        lbl前のレベル.Text = ""
        lbl前のレベル_OK.Text = ""
        lbl前のレベル_NG.Text = ""

        ' The next question, for example standing on scale 0, decides between staying at 5 and
        ' dropping to レベル４.
        lbl次の判定_タイトル.Text = Strレベル5_4_タイトル
        lbl次の判定_内容.Text = Strレベル5_4_説明
        lbl次のレベル.Text = "レベル４"
        lbl次のレベル_OK.Text = Strレベル5_4_上へ
        lbl次のレベル_NG.Text = Strレベル5_4_下へ
    End Sub

    ''' <summary>
    ''' A middle level shows two boundaries: the one above (5_4), whose failure led here, and the
    ''' one below (4_3), which decides whether it drops further.
    ''' </summary>
    Private Sub Setレベル4()
        lbl前_Visible(True)
        lbl次_Visible(True)

        lblレベル.Text = "4"
        lblレベル説明.Text = Strレベル4_状態

        ' The previous group reuses the 5_4 strings that Setレベル5 shows as its next group, so both
        ' views describe the same boundary in the same words.
        lbl前の判定_タイトル.Text = Strレベル5_4_タイトル
        lbl前の判定_内容.Text = Strレベル5_4_説明
        lbl前のレベル.Text = "レベル５"
        lbl前のレベル_OK.Text = Strレベル5_4_上へ
        lbl前のレベル_NG.Text = Strレベル5_4_下へ

        ' The next boundary is 4_3, and lbl次のレベル names the level reached by the 下へ answer.
        lbl次の判定_タイトル.Text = Strレベル4_3_タイトル
        lbl次の判定_内容.Text = Strレベル4_3_説明
        lbl次のレベル.Text = "レベル３"
        lbl次のレベル_OK.Text = Strレベル4_3_上へ
        lbl次のレベル_NG.Text = Strレベル4_3_下へ
    End Sub

    ''' <summary>
    ''' Same pattern one level lower: previous is 4_3 and next is 3_2.
    ''' </summary>
    Private Sub Setレベル3()
        lbl前_Visible(True)
        lbl次_Visible(True)

        lblレベル.Text = "3"
        lblレベル説明.Text = Strレベル3_状態

        lbl前の判定_タイトル.Text = Strレベル4_3_タイトル
        lbl前の判定_内容.Text = Strレベル4_3_説明
        lbl前のレベル.Text = "レベル４"
        lbl前のレベル_OK.Text = Strレベル4_3_上へ
        lbl前のレベル_NG.Text = Strレベル4_3_下へ

        lbl次の判定_タイトル.Text = Strレベル3_2_タイトル
        lbl次の判定_内容.Text = Strレベル3_2_説明
        lbl次のレベル.Text = "レベル２"
        lbl次のレベル_OK.Text = Strレベル3_2_上へ
        lbl次のレベル_NG.Text = Strレベル3_2_下へ
    End Sub

    ''' <summary>
    ''' Previous is 3_2 and next is 2_1. The 2_1 boundary is the last question any scale asks.
    ''' </summary>
    Private Sub Setレベル2()
        lbl前_Visible(True)
        lbl次_Visible(True)
        lblレベル.Text = "2"
        lblレベル説明.Text = Strレベル2_状態

        lbl前の判定_タイトル.Text = Strレベル3_2_タイトル
        lbl前の判定_内容.Text = Strレベル3_2_説明
        lbl前のレベル.Text = "レベル３"
        lbl前のレベル_OK.Text = Strレベル3_2_上へ
        lbl前のレベル_NG.Text = Strレベル3_2_下へ

        lbl次の判定_タイトル.Text = Strレベル2_1_タイトル
        lbl次の判定_内容.Text = Strレベル2_1_説明
        lbl次のレベル.Text = "レベル１"
        lbl次のレベル_OK.Text = Strレベル2_1_上へ
        lbl次のレベル_NG.Text = Strレベル2_1_下へ
    End Sub

    ''' <summary>
    ''' Level 1 has no level below it, so only the 2_1 boundary is shown, as the previous question,
    ''' and the next group is blanked.
    ''' </summary>
    Private Sub Setレベル1()
        lbl前_Visible(True)
        lbl次_Visible(True)
        lblレベル.Text = "1"
        lblレベル説明.Text = Strレベル1_状態

        lbl前の判定_タイトル.Text = Strレベル2_1_タイトル
        lbl前の判定_内容.Text = Strレベル2_1_説明
        lbl前のレベル.Text = "レベル２"
        lbl前のレベル_OK.Text = Strレベル2_1_上へ
        lbl前のレベル_NG.Text = Strレベル2_1_下へ

        ' Clearing the next group stops text from a previously hovered level from remaining beside
        ' level 1.
        lbl次の判定_タイトル.Text = ""
        lbl次の判定_内容.Text = ""
        lbl次のレベル.Text = ""
        lbl次のレベル_OK.Text = ""
        lbl次のレベル_NG.Text = ""
    End Sub

    ''' <summary>
    ''' Sets the visibility of the five labels that describe the boundary above the shown level, as
    ''' one group.
    ''' </summary>
    Private Sub lbl前_Visible(IsShow As Boolean)
        lbl前の判定_タイトル.Visible = IsShow
        lbl前の判定_内容.Visible = IsShow
        lbl前のレベル.Visible = IsShow
        lbl前のレベル_OK.Visible = IsShow
        lbl前のレベル_NG.Visible = IsShow
    End Sub

    ''' <summary>
    ''' Sets the visibility of the five labels that describe the boundary below the shown level, as
    ''' one group.
    ''' </summary>
    Private Sub lbl次_Visible(IsShow As Boolean)
        lbl次の判定_タイトル.Visible = IsShow
        lbl次の判定_内容.Visible = IsShow
        lbl次のレベル.Visible = IsShow
        lbl次のレベル_OK.Visible = IsShow
        lbl次のレベル_NG.Visible = IsShow
    End Sub
End Class

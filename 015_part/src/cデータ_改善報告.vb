' Holds one improvement-report record and turns it into a printed form. LoadData and SaveData copy
' every field to and from an FCLib.cAdo by column name. Print改善報告 clears the shared page list
' m印刷処理.PrintDataListOfList and lets printHeader lay out positioned c印刷_Cell objects, then shows
' the result in a preview. printHeader draws the fixed header block and then the free-text and
' follow sections, which go through 複数行印刷メソッド/Print複数行 and 写真印刷メソッド. Those helpers share the
' current cell list pdList and the running vertical position RefTop by reference; when RefTop
' reaches 2600 they start a new page list at top 150.
Imports FCLib

Public Class cデータ_改善報告
	Public 更新キー As String
	Public PK_改善報告Key As Integer
	Public 処理状態Key As Integer 'デフォルトで設定する
	Public 件名 As String
	Public 発見日 As Date
	Public 発見時間 As Date
	Public 発生場所Key As Integer
	Public 発生場所_フロア As String
	Public 発生場所_詳細 As String
	Public 事故者被害者名 As String
	Public 発見者報告者名 As String
	Public 共同報告者_職員Key1 As String
	Public 共同報告者_職員Key2 As String
	Public 共同報告者_職員Key3 As String
	Public 共同報告者_グループKey As String
	Public 区分1_事故 As String
	Public 区分2_ヒヤリハット As String
	Public 区分3_苦情 As String
	Public 区分4_予防 As String

	Public 区分5_提案 As String

  Public 統計Key1 As Integer
  Public 統計Key2 As Integer
  Public 統計Key3 As Integer
  Public 統計Key4 As Integer
  Public 統計Key5 As Integer
  Public 統計Key6 As Integer
  Public 統計_その他 As String
  Public 病院入院_有無 As String
  Public Is入院 As String
  Public Is通院 As String
  Public 病院 As String
  Public 病院連絡先 As String
  Public 病院名_科_医師名 As String
  Public 治療の概要 As String
  Public 死亡年月日 As Date
  Public 損害賠償等の状況 As String
  Public Is行政報告 As String
  Public 行政報告年月日 As Date
  Public 行政報告者 As String
  Public 行政報告者との関係 As String


  ''' <summary>
  ''' Counts only the entries whose FK_フォロー設定Key is 0. These are the same entries that printHeader
  ''' prints in the last loop, headed by the writer's name.
  ''' </summary>
  Public ReadOnly Property _フォロー数() As Integer
    Get
			Dim r As Integer = 0
			Dim c書式_コメントRireki As cデータ_改善報告_フォロー
			For Each c書式_コメントRireki In Me.Listコメント
				If c書式_コメントRireki.FK_フォロー設定Key = 0 Then
          r += 1
				End If
			Next
			Return r
		End Get
	End Property
	''' <summary>
	''' Entries with a nonzero FK_フォロー設定Key are printed as follow items under their setting's item
	''' name. Entries with key 0 are printed afterwards as progress records.
	''' </summary>
	Public Listコメント As New Generic.List(Of cデータ_改善報告_フォロー)

	Public ReadOnly Property _分類文字列() As String
    Get
      Dim Msg As String = ""
      ' Empty and Nothing strings both concatenate as "", so "未設定" is returned only when all five
      ' category fields are empty. 区分3 to 区分5 are used only for this check and never appear in the
      ' returned text.
      If Msg = (Me.区分1_事故 & Me.区分2_ヒヤリハット & Me.区分4_予防 & Me.区分3_苦情 & Me.区分5_提案) Then
        Return "未設定"
      End If

      ' Each half is padded to a fixed width so the text lines up in lists. For example, 区分1 set
      ' and 区分2 empty gives "事故・" followed by six spaces. Only 区分3 set gives twelve spaces.
      Dim L As String = ""
			If Me.区分1_事故 <> "" Then
				L &= "事故・"
			Else
				L &= Space(6)
			End If
			If Me.区分2_ヒヤリハット <> "" Then
				L &= "ヒヤリ"
			Else
				L &= Space(6)
			End If
      Return L
    End Get
	End Property

  Public Sub LoadData(ByVal ado As FCLib.cAdo)
    With ado
      Me.更新キー = .GetString("更新キー")
      Me.PK_改善報告Key = .GetInt("PK_改善報告Key")
      Me.処理状態Key = .GetInt("処理状態Key") 'デフォルトで設定する
      Me.件名 = .GetString("件名")
      Me.発見日 = .GetDate("発見日")
      Me.発見時間 = .GetDate("発見時間")
      Me.発生場所Key = .GetInt("発生場所Key")
      Me.発生場所_フロア = .GetString("発生場所_フロア")
      Me.発生場所_詳細 = .GetString("発生場所_詳細")
      Me.事故者被害者名 = .GetString("事故者被害者名")
      Me.発見者報告者名 = .GetString("発見者報告者名")
      Me.共同報告者_職員Key1 = .GetString("共同報告者_職員Key1")
      Me.共同報告者_職員Key2 = .GetString("共同報告者_職員Key2")
      Me.共同報告者_職員Key3 = .GetString("共同報告者_職員Key3")
      Me.共同報告者_グループKey = .GetString("共同報告者_グループKey")
      Me.区分1_事故 = .GetString("区分1_事故")
      Me.区分2_ヒヤリハット = .GetString("区分2_ヒヤリハット")
      ' The 区分4_予防 field maps to column 区分3_予防, and 区分3_苦情 maps to column 区分4_苦情. SaveData writes
      ' them back with the same mapping, so any change has to be made in both methods together.
      Me.区分4_予防 = .GetString("区分3_予防")
      Me.区分3_苦情 = .GetString("区分4_苦情")
      Me.区分5_提案 = .GetString("区分5_提案")
      Me.統計Key1 = .GetInt("統計Key1")
      Me.統計Key2 = .GetInt("統計Key2")
      Me.統計Key3 = .GetInt("統計Key3")
      Me.統計Key4 = .GetInt("統計Key4")
      Me.統計Key5 = .GetInt("統計Key5")
      Me.統計Key6 = .GetInt("統計Key6")
      Me.統計_その他 = .GetString("統計_その他")
      Me.病院入院_有無 = .GetString("病院入院_有無")
      Me.Is入院 = .GetString("Is入院")
      Me.Is通院 = .GetString("Is通院")
      Me.病院 = .GetString("病院")
      Me.病院連絡先 = .GetString("病院連絡先")
      Me.病院名_科_医師名 = .GetString("病院名_科_医師名")
      Me.治療の概要 = .GetString("治療の概要")
      Me.死亡年月日 = .GetDate("死亡年月日")
      Me.損害賠償等の状況 = .GetString("損害賠償等の状況")
      Me.Is行政報告 = .GetString("Is行政報告")
      Me.行政報告年月日 = .GetDate("行政報告年月日")
      Me.行政報告者 = .GetString("行政報告者")
      Me.行政報告者との関係 = .GetString("行政報告者との関係")
    End With
  End Sub
  ''' <summary>
  ''' 更新キー is read in LoadData but is not written here.
  ''' </summary>
  Public Sub SaveData(ByVal ado As FCLib.cAdo)
    With ado
      .SetInt("PK_改善報告Key", Me.PK_改善報告Key)
      .SetInt("処理状態Key", Me.処理状態Key) 'デフォルトで設定する
      .SetString("件名", Me.件名)
      .SetDate("発見日", Me.発見日)
      .SetDate("発見時間", Me.発見時間)
      .SetInt("発生場所Key", Me.発生場所Key)
      .SetString("発生場所_フロア", Me.発生場所_フロア)
      .SetString("発生場所_詳細", Me.発生場所_詳細)
      .SetString("事故者被害者名", Me.事故者被害者名)
      .SetString("発見者報告者名", Me.発見者報告者名)
      .SetString("共同報告者_職員Key1", Me.共同報告者_職員Key1)
      .SetString("共同報告者_職員Key2", Me.共同報告者_職員Key2)
      .SetString("共同報告者_職員Key3", Me.共同報告者_職員Key3)
      .SetString("共同報告者_グループKey", Me.共同報告者_グループKey)
      .SetString("区分1_事故", Me.区分1_事故)
      .SetString("区分2_ヒヤリハット", Me.区分2_ヒヤリハット)
      .SetString("区分3_予防", Me.区分4_予防)
      .SetString("区分4_苦情", Me.区分3_苦情)
      .SetString("区分5_提案", Me.区分5_提案)
      .SetInt("統計Key1", Me.統計Key1)
      .SetInt("統計Key2", Me.統計Key2)
      .SetInt("統計Key3", Me.統計Key3)
      .SetInt("統計Key4", Me.統計Key4)
      .SetInt("統計Key5", Me.統計Key5)
      .SetInt("統計Key6", Me.統計Key6)
      .SetString("統計_その他", Me.統計_その他)
      .SetString("病院入院_有無", Me.病院入院_有無)
      .SetString("Is入院", Me.Is入院)
      .SetString("Is通院", Me.Is通院)
      .SetString("病院", Me.病院)
      .SetString("病院連絡先", Me.病院連絡先)
      .SetString("病院名_科_医師名", Me.病院名_科_医師名)
      .SetString("治療の概要", Me.治療の概要)
      .SetDate("死亡年月日", Me.死亡年月日)
      .SetString("損害賠償等の状況", Me.損害賠償等の状況)
      .SetString("Is行政報告", Me.Is行政報告)
      .SetDate("行政報告年月日", Me.行政報告年月日)
      .SetString("行政報告者", Me.行政報告者)
      .SetString("行政報告者との関係", Me.行政報告者との関係)
    End With
  End Sub

  Public Sub Print改善報告()
    ' Must be reset before printHeader runs, because printHeader and its helpers append each
    ' page's cell list to this list.
    m印刷処理.PrintDataListOfList = New Generic.List(Of Generic.List(Of c印刷_Cell))

    '印刷用引数作成------------------------------

    Dim frm印刷プレビュー As New c印刷プレビュー(en.印刷_方向.縦_Portrait,
																				"簡易アセスメント")
    Dim pdCellList As New List(Of c印刷_Cell)

    'ヘッダー部分
    printHeader(pdCellList)
    ' Shows every page from 0 up to the last page the layout added, which can be more than one
    ' once long text or photos cause page breaks.
    frm印刷プレビュー.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
  End Sub


  ''' <summary>
  ''' Builds each cell by CellCopy from a neighbour below, to the right, or diagonally, then adjusts
  ''' Top, Left, Width and text. The label column is 300 wide and the value cells fill up to
  ''' printWidth. pdList is ByRef because the helpers replace it with a new list at each page break.
  ''' </summary>
  Private Sub printHeader(ByRef pdList As Generic.List(Of c印刷_Cell))
    Dim printWidth As Integer = m印刷処理.PrintableSize.Width
    '①事故＿ヒヤリハット　報告書
    Dim c1事故_ヒヤリ As New c印刷_Cell
    pdList.Add(c1事故_ヒヤリ)
    With c1事故_ヒヤリ
      .NoFrame = True
      .Fontname = "ＭＳ ゴシック"
      .Fontsize = 14
      .FontBold = False
      If Me.区分1_事故 <> "" Then
        .Text1 &= "■"
      Else
        .Text1 &= "□"
      End If
      .Text1 &= "事故　"
      If Me.区分2_ヒヤリハット <> "" Then
        .Text1 &= "■"
      Else
        .Text1 &= "□"
      End If
      .Text1 &= "ヒヤリハット　"
      .Text1 &= "報告書"
      .TextAlignH = en.印刷セル_テキスト印刷位置.中央
      .TextAlignV = en.印刷セル_テキスト印刷位置.中央
      .Left = 0
      .Top = 80
      .Height = 60
      .Width = printWidth
    End With

    '　②件名--------------------------------
    Dim c2件名 As c印刷_Cell
    ' Copied below the title and then moved down another 50, which leaves a gap between the title
    ' and the table.
    c2件名 = c1事故_ヒヤリ.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    '作成
    With c2件名
      .Top += 50
      .NoFrame = False
      .TextAlignH = en.印刷セル_テキスト印刷位置.中央
      .Fontsize = 11
      .FontBold = True
      .Text1 = "件　　名"
      .Width = 300
      .Height = 60
    End With

    Dim c2件名_value As c印刷_Cell = c2件名.CellCopy(pdList, en.印刷セル_コピー方向.右へ)
    '作成
    With c2件名_value
      .TextAlignH = en.印刷セル_テキスト印刷位置.左
      .FontBold = False
      .Fontsize = 10
      .Text1 = Me.件名
      .Width = printWidth - .Width
    End With

    '　③発生日時--------------------------------
    Dim c3発生 As c印刷_Cell
    c3発生 = c2件名.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    '作成
    With c3発生
      .Text1 = "発　　生"
    End With

    'value
    Dim c3発生_value As c印刷_Cell = c2件名_value.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    '作成
    With c3発生_value
      ' A null discovery date prints blank year/month/day placeholders so the form can be filled
      ' in by hand. Otherwise the date comes from 和暦YMD followed by 曜日_カッコつき1文字.
      If FCLib.mAdo.isNullDate(発見日) Then
        .Text1 = "　　年　月　日　（　）"
      Else
        .Text1 = FCLib.fc.d日付関係.和暦YMD(発見日, False) & FCLib.fc.d日付関係.曜日_カッコつき1文字(発見日)
      End If
      .Text1 &= "　"
      If FCLib.mAdo.isNullDate(発見時間) Then
        .Text1 &= "　：　"
      Else
        .Text1 &= FCLib.fc.d日付関係.時間HM(発見時間, False)
      End If
    End With

    '　②発生場所--------------------------------
    Dim c2発生場所 As c印刷_Cell
    c2発生場所 = c3発生.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    'タイトル
    With c2発生場所
      .Text1 = "発生場所"
    End With

    Dim c2発生場所_value As c印刷_Cell = c3発生_value.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c2発生場所_value
      ' The location key is looked up to get its name. The free-text detail goes in a second cell
      ' that takes the rest of the line.
      .Text1 = m改善報告.Get改善報告_発生場所(Me.発生場所Key).発生場所名
      .Width = 500
    End With

    Dim c2発生場所_value2 As c印刷_Cell = c2発生場所_value.CellCopy(pdList, en.印刷セル_コピー方向.右へ)
    '作成
    With c2発生場所_value2
      .Text1 = Me.発生場所_詳細
      .Width = printWidth - .Left  '残り全部
    End With

    '　事故者・被害者 --------------------------------
    Dim c事故者被害者 As c印刷_Cell = c2発生場所.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c事故者被害者
      .Width = 300
      .Text1 = "事故者・被害者"
    End With

    ' Name, birth date and sex all come from this single cache lookup, keyed by the stored victim
    ' field.
    Dim cm事故者被害者_利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(Me.事故者被害者名)

    Dim c事故者被害者_value As c印刷_Cell = c2発生場所_value.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c事故者被害者_value
      .Text1 = cm事故者被害者_利用者情報.simei
      .Width = 500
    End With

    Dim c事故者被害者_value2 As c印刷_Cell = c事故者被害者_value.CellCopy(pdList, en.印刷セル_コピー方向.右へ)
    With c事故者被害者_value2
      ' The age is computed at the discovery date 発見日, not at print time.
      .Text1 = "生年月日:" & FCLib.fc.d日付関係.和暦YMD(cm事故者被害者_利用者情報.birth, False) & " 当時 " & FCLib.fc.d日付関係.年齢(cm事故者被害者_利用者情報.birth, Me.発見日) & "歳"
      .Width = 700
    End With

    Dim c事故者被害者_value3 As c印刷_Cell = c事故者被害者_value2.CellCopy(pdList, en.印刷セル_コピー方向.右へ)
    '作成
    With c事故者被害者_value3
      .Text1 = cm事故者被害者_利用者情報.seibetu
      .Width = 100
    End With

    Dim c事故者被害者_value4 As c印刷_Cell = c事故者被害者_value3.CellCopy(pdList, en.印刷セル_コピー方向.右へ)
    '作成
    With c事故者被害者_value4
      ' An empty framed cell that closes the row out to the right edge.
      .Width = printWidth - .Left
    End With

    '　報告者グループ --------------------------------
    Dim c報告者 As c印刷_Cell = c事故者被害者.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c報告者
      .Text1 = "報告者"
      ' Doubling the height lets the "報告者" label span both the reporter row and the co-reporter
      ' row below it.
      .Height += c報告者.Height
    End With

    Dim c報告者_value As c印刷_Cell = c事故者被害者_value.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c報告者_value
      .Text1 = mCashManager.Get職員情報(Me.発見者報告者名).氏名
      .Width = printWidth - .Left
    End With

    Dim c報告者グループ As c印刷_Cell = c報告者_value.CellCopy(pdList, en.印刷セル_コピー方向.斜め右下へ)
    With c報告者グループ
      ' The 20 spaces keep the brackets open. The group key is printed raw into a frameless cell
      ' laid over this gap.
      .Text1 = "報告グループ（" & Space(20) & "）"
      .Left += 300
      .NoFrame = True
      .Width = 500
    End With

    Dim c報告者グループ_value1 As c印刷_Cell = c報告者グループ.CellCopy(pdList, en.印刷セル_コピー方向.斜め右下へ)
    With c報告者グループ_value1
      .Text1 = Me.共同報告者_グループKey
      .Left += 300
      .NoFrame = True
      .Width = 270
    End With

    '共同報告者
    Dim c共同報告者 As c印刷_Cell = c報告者_value.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c共同報告者
      ' The 50 spaces leave room inside the brackets for the three co-reporter names. Those names
      ' are overlaid as frameless 270-wide cells further right.
      .Text1 = "共同報告者（" & Space(50) & "）"
      .Width = printWidth - .Left
    End With

    Dim c共同報告者_value1 As c印刷_Cell = c共同報告者.CellCopy(pdList, en.印刷セル_コピー方向.斜め右下へ)
    With c共同報告者_value1
      .Text1 = mCashManager.Get職員情報(Me.共同報告者_職員Key1).氏名
      .Left += 300
      .NoFrame = True
      .Width = 270
    End With

    Dim c共同報告者_value2 As c印刷_Cell = c共同報告者_value1.CellCopy(pdList, en.印刷セル_コピー方向.右へ)
    With c共同報告者_value2
      .Text1 = mCashManager.Get職員情報(Me.共同報告者_職員Key2).氏名
    End With
    Dim c共同報告者_value3 As c印刷_Cell = c共同報告者_value2.CellCopy(pdList, en.印刷セル_コピー方向.右へ)
    With c共同報告者_value3
      .Text1 = mCashManager.Get職員情報(Me.共同報告者_職員Key3).氏名
    End With
    '　種別 --------------------------------
    Dim c種別 As c印刷_Cell = c報告者.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c種別
      .Top += 50
      .Text1 = "種　別"
    End With

    ' Half the label height, so that two text rows fit beside the label: the statistics items and
    ' the "その他" line.
    Dim value2Height As Integer = c種別.Height / 2  '2行にする計算
    Dim c種別_value As c印刷_Cell = c共同報告者.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c種別_value
      .Top += 50
      .Width = printWidth - .Left
    End With

    Dim printheightMax As Integer = c種別_value.Width
    Dim rArray() As Integer = {Me.統計Key1, Me.統計Key2, Me.統計Key3, Me.統計Key4, Me.統計Key5, Me.統計Key6}
    Dim c種別_value3 As c印刷_Cell = c種別_value.CellCopy(pdList, en.印刷セル_コピー方向.斜め右下へ)
    With c種別_value3
      .NoFrame = True
      ' Keys equal to 0 are skipped. For example, keys {3,0,5,0,0,0} print two item names, each
      ' followed by a full-width space.
      For i As Integer = 0 To rArray.Length - 1
        If rArray(i) <> 0 Then
          .Text1 &= m改善報告.Get改善報告_統計(rArray(i)).項目名 & "　"
        End If
      Next

      .Height = value2Height
      ' printheightMax actually holds the value column's width, so this cell is one sixth of it.
      .Width = printheightMax / 6
    End With

    Dim c種別_value4 As c印刷_Cell = c種別_value.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c種別_value4
      .Text1 = "その他:" & Me.統計_その他
    End With
    '　病院 --------------------------------
    Dim c病院1 As c印刷_Cell = c種別.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c病院1
      .Top += 50
      .Text1 = "病　　院"
      ' The tall label spans the four value rows to its right: the check-box row, hospital name,
      ' contact and department/doctor.
      .Height = 240
    End With

    Dim c病院_value1 As c印刷_Cell = c種別_value4.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c病院_value1
      .Top = c病院1.Top
      If Me.Is入院 <> "" Then
        .Text1 = "■"
      Else
        .Text1 = "□"
      End If
      .Text1 &= "入院　　"
      If Me.Is通院 <> "" Then
        .Text1 &= "■"
      Else
        .Text1 &= "□"
      End If
      .Text1 &= "通院"
      .Width = printWidth - .Left
    End With

    Dim c病院_value2 As c印刷_Cell = c病院_value1.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c病院_value2
      .Text1 = "病 院 名:" & Me.病院
    End With
    Dim c病院_value3 As c印刷_Cell = c病院_value2.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c病院_value3
      .Text1 = "連 絡 先:" & Me.病院連絡先
    End With
    Dim c病院_value4 As c印刷_Cell = c病院_value3.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c病院_value4
      .Text1 = "科／医師:" & Me.病院名_科_医師名
    End With
    ' Registers the first page. Cells added later to this same list object still land on page one
    ' until a helper swaps pdList for a new page.
    m印刷処理.PrintDataListOfList.Add(pdList)
    'フォロー以外-------------------------------------------

    Dim RefTop As Integer = c病院1.Top + c病院1.Height

    複数行印刷メソッド(printWidth, pdList, RefTop, 複数行リスト("治療の概要", 5, Me.治療の概要, 40, 2), False)

    Dim c死亡年月日 As c印刷_Cell = c病院1.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c死亡年月日
      ' Top is overwritten because the cell copied from c病院1 would sit right under the hospital
      ' label, not under the treatment text.
      .Top = RefTop
      .Text1 = "死亡年月日"
      .Height = 50
    End With
    Dim c死亡年月日_value1 As c印刷_Cell = c病院_value4.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With c死亡年月日_value1
      .Top = c死亡年月日.Top
      .Height = c死亡年月日.Height
      If Not FCLib.mAdo.isNullDate(Me.死亡年月日) Then
        .Text1 = FCLib.fc.d日付関係.和暦YMD(Me.死亡年月日, False)
      End If
    End With


    ' The 50 leaves a gap before the damages text block.
    RefTop = c死亡年月日.Top + c死亡年月日.Height + 50
    複数行印刷メソッド(printWidth, pdList, RefTop, 複数行リスト("損害賠償等の状　　　　況", 6, Me.損害賠償等の状況, 40, 2), False)

    '行政報告   ----------------------------------------------
    Dim C行政報告 As c印刷_Cell = c死亡年月日.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With C行政報告
      .Top = RefTop
      .Text1 = "行政報告"
      ' Height 150 spans the three 50-high value rows: reporter, relation and report date.
      .Height = 150
    End With

    Dim C行政報告_value1 As c印刷_Cell = c死亡年月日_value1.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With C行政報告_value1
      .Top = C行政報告.Top
      .Height = 50
      .Text1 = "報告者：" & mCashManager.Get職員情報(Me.行政報告者).氏名
    End With

    Dim C行政報告_value2 As c印刷_Cell = C行政報告_value1.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With C行政報告_value2
      .Text1 = "関　係：" & Me.行政報告者との関係
    End With

    Dim C行政報告_value3 As c印刷_Cell = C行政報告_value2.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
    With C行政報告_value3
      .Text1 = "報告年月日："
      If Not FCLib.mAdo.isNullDate(Me.行政報告年月日) Then
        .Text1 &= FCLib.fc.d日付関係.和暦YMD(Me.行政報告年月日, False)
      End If
    End With


    'フォロー -------------------------------------------------

    RefTop = C行政報告.Top + C行政報告.Height + 50

    For Each gd As cデータ_改善報告_フォロー In Me.Listコメント
      If gd.FK_フォロー設定Key <> 0 Then
        複数行印刷メソッド(printWidth, pdList, RefTop, 複数行リスト(m改善報告.Get改善報告_フォロー設定(gd.FK_フォロー設定Key).項目名, 6, gd.内容, 40, 2), False)
        写真印刷メソッド(printWidth, pdList, RefTop, gd)
        ' When the text and photo have pushed RefTop to 2600 or more, a fresh page list is started
        ' at top 150 for the next entry.
        If RefTop >= 2600 Then

          RefTop = 150
          pdList = New Generic.List(Of c印刷_Cell)
          m印刷処理.PrintDataListOfList.Add(pdList)
        End If
      End If
    Next

    '経過記録 -------------------------------------------------
    For Each gd As cデータ_改善報告_フォロー In Me.Listコメント
      If gd.FK_フォロー設定Key = 0 Then
        複数行印刷メソッド(printWidth, pdList, RefTop, 複数行リスト(mCashManager.Get職員情報(gd.記入者).氏名, 10, gd.内容, 40, 1), True)
        写真印刷メソッド(printWidth, pdList, RefTop, gd)
        If RefTop >= 2600 Then

          RefTop = 150
          pdList = New Generic.List(Of c印刷_Cell)
          m印刷処理.PrintDataListOfList.Add(pdList)
        End If
      End If
    Next

  End Sub

  ''' <summary>
  ''' Returns a list holding one list with one c複数行. The heading and body are each split into line
  ''' arrays, and both are resized to the same upper bound 行数. This lets Print複数行 use the heading
  ''' cell's height for the whole row.
  ''' </summary>
  Private Function 複数行リスト(ByVal i見出し As String, ByVal i見出し文字数 As Integer, ByVal i内容 As String, ByVal i横文字数 As Integer, ByVal i最低行数 As Integer) As Generic.List(Of Generic.List(Of m印刷処理.c複数行))
    Dim returnList As New Generic.List(Of Generic.List(Of m印刷処理.c複数行))
    Dim LineCount As Integer
    Dim f As New Generic.List(Of m印刷処理.c複数行) : Dim tempstr As New m印刷処理.c複数行 : Dim StrPears() As Integer : Dim Pointer As Integer = 0 '次の検索ポインター
    ReDim StrPears(0) : Pointer = 0 : LineCount = 0 'ポインタを初期化
    With f
      f = New Generic.List(Of m印刷処理.c複数行)
      tempstr = New m印刷処理.c複数行
      tempstr.見出し = m印刷処理.MakeSentence(i見出し, i見出し文字数, vbCrLf, False)
      tempstr.本文 = mBrivariaModule.行指定MakeSentence(i内容, i横文字数, i最低行数)
      ReDim Preserve tempstr.見出し(tempstr.行数)
      ReDim Preserve tempstr.本文(tempstr.行数)
      f.Add(tempstr)
      returnList.Add(f)
    End With
    Return returnList
  End Function

  ''' <summary>
  ''' Collects every page list that 複数行印刷メソッド has used or created, across all calls on this
  ''' instance.
  ''' </summary>
  Dim ThisBlockPdList As New Generic.List(Of Generic.List(Of c印刷_Cell))
  Private Sub 複数行印刷メソッド(ByVal printWidth As Integer, ByRef pdList As Generic.List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal GyoList As Generic.List(Of Generic.List(Of m印刷処理.c複数行)), Optional ByVal Isフォロー As Boolean = False)
    Dim GyoKaisu As Integer = 0
    Dim PagedGyoList As New Generic.List(Of Generic.List(Of Generic.List(Of m印刷処理.c複数行)))

    ' The first page's line capacity comes from the space left above 2600 at 40 per row. For
    ' example, RefTop 1000 gives (2600-1000)/40 = 40 lines. RefTop 2580 gives 0.5, which CInt
    ' rounds to 0.
    PagedGyoList = m印刷処理.ChangePageList(GyoList, CInt((2600 - RefTop) / 40), 60)
    ThisBlockPdList.Add(pdList)
    Dim PageNo As Integer = 0
    For Each gyogyoList As Generic.List(Of Generic.List(Of m印刷処理.c複数行)) In PagedGyoList
      PageNo += 1
      ' Every page after the first restarts at top 150 with a new cell list, added to the
      ' document's pages. Because pdList and RefTop are ByRef, the caller continues on that page.
      If PageNo <> 1 Then
        RefTop = 150
        pdList = New Generic.List(Of c印刷_Cell)
        m印刷処理.PrintDataListOfList.Add(pdList)
        ThisBlockPdList.Add(pdList)
      End If
      GyoKaisu = 0
      For Each gy As Generic.List(Of m印刷処理.c複数行) In gyogyoList
        GyoKaisu += 1
        Print複数行(PageNo, pdList, RefTop, gy, GyoKaisu, printWidth, Isフォロー)
      Next

    Next

  End Sub

  Private Sub Print複数行(ByVal PageNo As Integer, ByRef pdList As Generic.List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As Generic.List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer, ByVal Isフォロー As Boolean)
    Dim RowHeight As Integer = 40
    Dim CellNo As Integer = 0
    Dim TestTop2 As Integer = RefTop

    ' Line text is read from index 1 up, so index 0 is never printed. Padding to upper bound 1
    ' makes GyoBuffer(1) safe even for an empty array.
    Dim GyoBuffer As String() = StrList.Item(0).見出し '印刷用の行バッファーにコピー

    If GyoBuffer.Length <= 1 Then
      ReDim Preserve GyoBuffer(1)
    End If
    ' If the first heading line contains a carriage return, rows shrink from 40 to 10 high.
    If InStr(GyoBuffer(1), vbCr) > 0 Then RowHeight = 10

    Dim cdata As c印刷_Cell = New c印刷_Cell
    pdList.Add(cdata)
    With cdata
      If Isフォロー Then
        .Fontname = "ＭＳ ゴシック"
        .Fontsize = 10
        .FontBold = False
        .TextAlignH = en.印刷セル_テキスト印刷位置.右
      Else
        .Fontname = "ＭＳ ゴシック"
        .Fontsize = 11
        .FontBold = True
        .TextAlignH = en.印刷セル_テキスト印刷位置.中央
      End If
        .Text1 = ""
        .NoFrame = False
        .Top = RefTop
        .Left = 0
        ' The height is rows times row height plus 10 for the text's top offset. For example, 3
        ' heading lines (Length 4) at 40 gives 3*40+10 = 130.
        .Height = (GyoBuffer.Length - 1) * RowHeight + 10
        .Width = 300

    End With
    ' RefTop moves only by the heading cell's height. The body cell copied to its right is
    ' expected to share that height.
    RefTop = cdata.Top + cdata.Height
    Dim cComment As c印刷_Cell
    cComment = cdata.CellCopy(cdata, pdList, en.印刷セル_コピー方向.斜め右下へ, 1)
    With cComment
      .NoFrame = True
      .Text1 = GyoBuffer(1)
      .Top += 10
      If Isフォロー Then
        ' In follow mode the heading text is shifted 10 left so that right-aligned text sits clear
        ' of the frame.
        .Left -= 10
      End If
      .Height = RowHeight
    End With


    ' Each further heading line is copied directly below the previous one.
    For c As Integer = 2 To GyoBuffer.Length - 1
      cComment = cComment.CellCopy(cComment, pdList, en.印刷セル_コピー方向.下へ, 1)
      cComment.Text1 = GyoBuffer(c)
    Next
    GyoBuffer = StrList.Item(0).本文 '印刷用の行バッファーにコピー
    If GyoBuffer.Length <= 1 Then
      ReDim Preserve GyoBuffer(1)
    End If

    ' The framed body cell sits to the right of the heading, takes the rest of the width and has a
    ' white background.
    cdata = cdata.CellCopy(cdata, pdList, en.印刷セル_コピー方向.右へ, 1)
    With cdata
      .NoFrame = False
      .Width = printWidth - .Left
      .BackColor = Color.White
    End With

    cComment = cdata.CellCopy(cdata, pdList, en.印刷セル_コピー方向.斜め右下へ, 1)
    '作成
    With cComment
      .Fontsize = 10
      .FontBold = False
      .NoFrame = True
      .Text1 = GyoBuffer(1)
      .TextAlignH = en.印刷セル_テキスト印刷位置.左
      .Top += 5
      .Height = RowHeight
      .BackColor = Color.White
    End With

    ' Body lines stack below the first the same way the heading lines do.
    For c As Integer = 2 To GyoBuffer.Length - 1
      cComment = cComment.CellCopy(cComment, pdList, en.印刷セル_コピー方向.下へ, 1)
      cComment.Text1 = GyoBuffer(c)
    Next

  End Sub

  Private Sub 写真印刷メソッド(ByVal printWidth As Integer, ByRef pdList As Generic.List(Of c印刷_Cell), ByRef RefTop As Integer, gd As cデータ_改善報告_フォロー)
    Dim cData As c印刷_Cell
    ' This is the size of the large square thumbnail. For example, printWidth 2000 gives 980,
    ' inside a frame 1000 high.
    Dim imgHeight As Integer = printWidth / 2 - 20
    ' With no photos only a 50 gap is added, which separates this entry from the next one.
    If gd.画像情報1 = "" And gd.画像情報2 = "" And gd.画像情報3 = "" And gd.画像情報4 = "" And gd.画像情報5 = "" Then
      RefTop += 50
    Else
      ' A new page is started when the photo box would run past 2600.
      If imgHeight + RefTop >= 2600 Then
        RefTop = 150
        pdList = New Generic.List(Of c印刷_Cell)
        m印刷処理.PrintDataListOfList.Add(pdList)
      End If

      cData = New c印刷_Cell
      pdList.Add(cData)
      With cData
        .Top = RefTop
        .Left = 0
        .NoFrame = False
        .Width = printWidth
        .Height = CInt(printWidth / 2)
      End With
      ' RefTop is moved past the frame plus a 50 gap before the images are placed, since the image
      ' cells are positioned relative to the frame.
      RefTop = cData.Top + cData.Height + 50
      ' Only slot 1 set: one large thumbnail, shifted right by printWidth/4 - 20 (480 for
      ' printWidth 2000). Every other combination uses the five-slot layout.
      If gd.画像情報1 <> "" And gd.画像情報2 = "" And gd.画像情報3 = "" And gd.画像情報4 = "" And gd.画像情報5 = "" Then
        cData = cData.CellCopy(pdList, en.印刷セル_コピー方向.斜め右下へ)
        With cData
          .AttrHardCopy = True
          Dim cImage As New MyImage
          cImage._Data2Screen(gd.画像情報1)
          .img_data = cImage.createThumbnail(cImage._MyOrgImage, imgHeight, imgHeight, True)
          .Left += CInt(printWidth / 4) - 20
          .Top += 10
          .Width = imgHeight
          .Height = imgHeight
        End With
      Else
        cData = cData.CellCopy(pdList, en.印刷セル_コピー方向.斜め右下へ)
        With cData
          .AttrHardCopy = True
          Dim cImage1 As New MyImage
          cImage1._Data2Screen(gd.画像情報1)
          .img_data = cImage1.createThumbnail(cImage1._MyOrgImage, imgHeight, imgHeight, True)
          .Left += 10
          .Top += 10
          .Width = imgHeight
          .Height = imgHeight
        End With
        ' Size of the four small thumbnails. For example, printWidth 2000 gives (2000-60)/4 = 485.
        Dim imgHeight2 As Integer = CInt((printWidth - 60) / 4)

        cData = cData.CellCopy(pdList, en.印刷セル_コピー方向.右へ)
        With cData
          .AttrHardCopy = True
          Dim cImage2 As New MyImage
          cImage2._Data2Screen(gd.画像情報2)
          .img_data = cImage2.createThumbnail(cImage2._MyOrgImage, imgHeight2, imgHeight2, True)
          .Left += 10

          .Width = imgHeight2
          .Height = imgHeight2
        End With

        ' Remembers slot 2's cell so that slot 4 can go beneath it. Slots 2 to 5 then form a
        ' two-by-two grid to the right of the large image.
        Dim c上の列 As c印刷_Cell = cData
        cData = cData.CellCopy(pdList, en.印刷セル_コピー方向.右へ)

        With cData
          .AttrHardCopy = True
          Dim cImage3 As New MyImage
          cImage3._Data2Screen(gd.画像情報3)
          .img_data = cImage3.createThumbnail(cImage3._MyOrgImage, imgHeight2, imgHeight2, True)
          .Left += 10
        End With

        cData = c上の列.CellCopy(pdList, en.印刷セル_コピー方向.下へ)
        With cData
          .AttrHardCopy = True
          Dim cImage4 As New MyImage
          cImage4._Data2Screen(gd.画像情報4)
          .img_data = cImage4.createThumbnail(cImage4._MyOrgImage, imgHeight2, imgHeight2, True)
          .Top += 10
        End With

        cData = cData.CellCopy(pdList, en.印刷セル_コピー方向.右へ)
        With cData
          .AttrHardCopy = True
          Dim cImage5 As New MyImage
          cImage5._Data2Screen(gd.画像情報5)
          .img_data = cImage5.createThumbnail(cImage5._MyOrgImage, imgHeight2, imgHeight2, True)
          .Left += 10
        End With
      End If
    End If
  End Sub

End Class

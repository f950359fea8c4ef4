' Keeps the company's registration row in memory, and for each service type code holds an office
' number, a provider key and a display name. These live both in named fields and in three
' string-keyed dictionaries. LoadData_Ado runs the base load, copies the invoice and debit-date
' wording columns into private fields, then calls set事業所番号, which fills every per-type entry from
' mCashManager; it then hands the recordset to the cache. SaveData_Ado calls set事業所番号 again before
' the base save and refreshes the cache afterwards. The two Set methods for invoice details and
' debit wording skip SaveData_Ado and write their columns at once through their own update
' recordset.
Imports FCLib

''' <summary>
''' Company settings for the care provider, held as one row of M_登録情報_自社. Each service type code has
''' a key field (自己_PK_事業所_xx) and an office number field (自己_事業所番号_xx). The office numbers are
''' always refilled from the keys by set事業所番号, on load and again before save.
''' </summary>
Public Class cデータ_登録_自社情報
    Inherits cデータ_基本

    Public ログ更新情報 As String

    '2018/01/19 add---------
    Public 請求_請求書備考 As String '350文字
    ''' <summary>
    ''' Both remark fields are public and are set only by Set請求書用_名称や住所など, which cuts them to 350
    ''' with Mid_半角文字数指定. The overridden LoadData_Ado does not read them itself.
    ''' </summary>
    Public 請求_領収書備考 As String '350文字
    '---------------------------------

    '-----ADD STR ------------------------------------------------------------------
    '2016/10/27 項目を追加・桁数変更した場合、テーブル構造の定義は、V2D_テーブル_テーブル項目に設定する
    '           また、ログ取得が必要な項目属性にすることで、変更時にログに残せる項目となる

    '---------------- サービス種類コード　追加項目
    Public 自己_PK_事業所_43 As String
    ''' <summary>
    ''' Each 自己_PK_事業所_xx holds the provider key for one service type code. set事業所番号 looks each key
    ''' up in the cache to fill the matching number field and the three dictionary entries, so a
    ''' change of office is made by changing the key.
    ''' </summary>
    Public 自己_PK_事業所_46 As String
    Public 自己_PK_事業所_11 As String
    Public 自己_PK_事業所_12 As String
    Public 自己_PK_事業所_13 As String
    Public 自己_PK_事業所_14 As String
    Public 自己_PK_事業所_15 As String
    Public 自己_PK_事業所_16 As String
    Public 自己_PK_事業所_17 As String
    Public 自己_PK_事業所_31 As String
    Public 自己_PK_事業所_71 As String
    Public 自己_PK_事業所_72 As String
    Public 自己_PK_事業所_61 As String
    Public 自己_PK_事業所_62 As String
    Public 自己_PK_事業所_63 As String
    Public 自己_PK_事業所_64 As String
    Public 自己_PK_事業所_65 As String
    Public 自己_PK_事業所_66 As String
    Public 自己_PK_事業所_67 As String
    Public 自己_PK_事業所_34 As String
    Public 自己_PK_事業所_74 As String

    Public 自己_PK_事業所_99 As String

    ''' <summary>
    ''' Any value assigned straight to one of these number fields is replaced the next time set事業所番号
    ''' runs, because the number is taken again from the cache entry for the key.
    ''' </summary>
    Public 自己_事業所番号_43 As String
    Public 自己_事業所番号_46 As String
    Public 自己_事業所番号_11 As String
    Public 自己_事業所番号_12 As String
    Public 自己_事業所番号_13 As String
    Public 自己_事業所番号_14 As String
    Public 自己_事業所番号_15 As String
    Public 自己_事業所番号_16 As String
    Public 自己_事業所番号_17 As String
    Public 自己_事業所番号_31 As String
    Public 自己_事業所番号_71 As String
    Public 自己_事業所番号_72 As String
    Public 自己_事業所番号_61 As String
    Public 自己_事業所番号_62 As String
    Public 自己_事業所番号_63 As String
    Public 自己_事業所番号_64 As String
    Public 自己_事業所番号_65 As String
    Public 自己_事業所番号_66 As String
    Public 自己_事業所番号_67 As String
    Public 自己_事業所番号_34 As String
    Public 自己_事業所番号_74 As String

    Public 自己_事業所番号_99 As String

    '-- H30.4制度改正対応
    Public サービス提供票用名称 As String

    '---------------- サービス種類コード　追加項目
    Public 自己_PK_事業所_32 As String
    Public 自己_PK_事業所_37 As String

    Public 自己_PK_事業所_36 As String
    Public 自己_PK_事業所_33 As String
    Public 自己_PK_事業所_35 As String

    Public 自己_PK_事業所_51 As String
    Public 自己_PK_事業所_54 As String
    Public 自己_PK_事業所_21 As String
    Public 自己_PK_事業所_24 As String

    Public 自己_PK_事業所_52 As String
    Public 自己_PK_事業所_22 As String
    Public 自己_PK_事業所_25 As String

    Public 自己_PK_事業所_38 As String
    Public 自己_PK_事業所_39 As String
    Public 自己_PK_事業所_27 As String
    Public 自己_PK_事業所_28 As String

    Public 自己_PK_事業所_2A As String
    Public 自己_PK_事業所_2B As String
    Public 自己_PK_事業所_55 As String

    '---------------- 事業所　追加項目
    Public 自己_事業所番号_32 As String
    Public 自己_事業所番号_37 As String

    Public 自己_事業所番号_36 As String
    Public 自己_事業所番号_33 As String
    Public 自己_事業所番号_35 As String

    Public 自己_事業所番号_51 As String
    Public 自己_事業所番号_54 As String
    Public 自己_事業所番号_21 As String
    Public 自己_事業所番号_24 As String

    Public 自己_事業所番号_52 As String
    Public 自己_事業所番号_22 As String
    Public 自己_事業所番号_25 As String

    Public 自己_事業所番号_38 As String
    Public 自己_事業所番号_39 As String
    Public 自己_事業所番号_27 As String
    Public 自己_事業所番号_28 As String

    Public 自己_事業所番号_2A As String
    Public 自己_事業所番号_2B As String

    Public 自己_事業所番号_55 As String
    '-----ADD END ----------------------------------------------------------------
    Public ReadOnly Property 事業所番号() As String
        Get
            ' This is the office number captured at authentication, not the number taken from the
            ' loaded offices (m事業所番号).
            Return m認証時_事業所番号
        End Get
    End Property
    '-----ADD STR ------------------------------------------------------------------
    'ｱｰｶｲﾌﾞ時に、自己_PK_事業者ではなく、FK_事業所番号へ変更する。
    'ﾍﾝｶしなくても、登録状態がおかしくなるわけではない
    Public ReadOnly Property FK_事業所番号() As String
        Get
            Dim s事業所番号 = 事業所番号
            ' Every type is read through the indexers, so the loop sees only entries already
            ' written by set事業所番号 or Set自社_事業所情報. If the authenticated number is empty, the first
            ' type with no entry also reads as empty and is taken as a match.
            For Each サービス種類 As String In mCashManager.mServiceSyuruiCode
                ' The first service type whose office number equals the authenticated office
                ' number wins, in the order of mServiceSyuruiCode. Its provider key, resolved
                ' through the cache, is the result.
                If s事業所番号 = Me.自己_事業所番号リスト(サービス種類) Then
                    ' The cache is asked again with the dictionary's provider key, and the
                    ' PK_サービス事業者 of the entry it returns is the result.
                    Dim sV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業者リスト(サービス種類))
                    Return sV2.PK_サービス事業者
                End If
            Next
            ' Returns an empty string when no service type carries the authenticated office
            ' number.
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' The field initializer runs inside the two-argument constructor. The parameterless
    ''' constructor reads the same value again after chaining, so both paths end with it set.
    ''' </summary>
    Private m認証時_事業所番号 As String = PropDB.FC_認証時の事業所番号(False)

    ''' <summary>
    ''' All three dictionaries are keyed by the type code as text, such as "11" or "2A". They are
    ''' filled by Set事業所情報 during set事業所番号, and by Set自社_事業所情報.
    ''' </summary>
    Private dc自己_事業所番号リスト As New Dictionary(Of String, String)
    Private dc自己_PK_事業者リスト As New Dictionary(Of String, String)
    Private dc自己_事業所名称リスト As New Dictionary(Of String, String)

    ''' <summary>
    ''' As the Default property, this indexer is what Me.自己_事業所番号リスト(x) reaches in FK_事業所番号 and
    ''' Get_New_JikoJigyosyoNo. The parameter is untyped, so it is Object and takes either a number
    ''' or a string.
    ''' </summary>
    Default Public Property 自己_事業所番号リスト(ByVal syurui) As String
        Get
            ' Only the getter maps the code "1" to "11"; the setter stores whatever key it is
            ' given. Keys are compared as strings, so 11 and "11" reach the same entry.
            If syurui.ToString.Equals("1") Then
                ' Assigning 11 puts an Integer into the Object parameter. The ToString calls that
                ' follow turn it back into "11".
                syurui = 11
            End If
            If dc自己_事業所番号リスト.ContainsKey(syurui.ToString) Then
                Return dc自己_事業所番号リスト.Item(syurui.ToString)
            End If
            ' An unknown service type reads as an empty string rather than throwing.
            Return ""
        End Get
        Set(value As String)
            ' The setter overwrites an existing entry or adds a new one, so repeated sets for one
            ' type never fail on a duplicate key.
            If dc自己_事業所番号リスト.ContainsKey(syurui.ToString) Then
                dc自己_事業所番号リスト(syurui.ToString) = value
            Else
                dc自己_事業所番号リスト.Add(syurui.ToString, value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This follows the same rules as the office number indexer: "1" reads as "11", a missing type
    ''' reads as an empty string, and a set either adds or overwrites.
    ''' </summary>
    Public Property 自己_PK_事業者リスト(ByVal syurui) As String
        Get
            If syurui.ToString.Equals("1") Then
                syurui = 11
            End If
            If dc自己_PK_事業者リスト.ContainsKey(syurui.ToString) Then
                Return dc自己_PK_事業者リスト.Item(syurui.ToString)
            End If
            Return ""
        End Get
        Set(value As String)
            ' The setter does not map "1". Setting with "1" creates a "1" entry, but a later get
            ' with "1" looks up "11" instead, so that entry is never read back by a get.
            If dc自己_PK_事業者リスト.ContainsKey(syurui.ToString) Then
                dc自己_PK_事業者リスト(syurui.ToString) = value
            Else
                dc自己_PK_事業者リスト.Add(syurui.ToString, value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds the per-type display names that Set事業所情報 takes from GetKobetuMeisyo. It uses the same
    ''' "1" mapping, empty-string default and add-or-overwrite setter as the other two indexers.
    ''' </summary>
    Public Property 自己_事業所名称リスト(ByVal syurui) As String
        Get
            If syurui.ToString.Equals("1") Then
                syurui = 11
            End If
            If dc自己_事業所名称リスト.ContainsKey(syurui.ToString) Then
                Return dc自己_事業所名称リスト.Item(syurui.ToString)
            End If
            Return ""
        End Get
        Set(value As String)
            If dc自己_事業所名称リスト.ContainsKey(syurui.ToString) Then
                dc自己_事業所名称リスト(syurui.ToString) = value
            Else
                dc自己_事業所名称リスト.Add(syurui.ToString, value)
            End If
        End Set
    End Property
    '-----ADD END ------------------------------------------------------------------

    '2017/03/16 add START------------------------------------------------
    Public ReadOnly Property 事業所名称() As String
        Get
            ' m事業所名称 is the name of the office that FK_事業所番号 resolves to, set near the end of
            ' set事業所番号. It stays Nothing until a load or save has run that method.
            Return m事業所名称
        End Get
    End Property
    ''' <summary>
    ''' The private office fields below are filled from the same cache entry as m事業所名称, in set事業所番号.
    ''' </summary>
    Private m正式名称 As String
    Private m事業所名称 As String
    Private m事業所番号 As String
    Private m名称 As String
    Private m郵便番号 As String
    Private m電話番号 As String
    Private mFAX番号 As String
    Private m住所 As String

    ''' <summary>
    ''' The invoice name and address fields are read from the 請求時_ columns and 施設_施設長氏名 in
    ''' LoadData_Ado. They change only through Set請求書用_名称や住所など.
    ''' </summary>
    Private m請求_名称 As String
    Private m請求_郵便番号 As String
    Private m請求_都道府県 As String
    Private m請求_市区町村 As String
    Private m請求_住所1 As String
    Private m請求_住所2 As String
    Private m請求_TEL As String
    Private m請求_施設長氏名 As String
    ''' <summary>
    ''' Hands back the invoice heading values through ByRef arguments. The office number is m事業所番号,
    ''' the number of the office found for the authenticated number, while every other value comes
    ''' from the 請求時_ columns or 施設_施設長氏名.
    ''' </summary>
    Public Sub Get請求書用_名称や住所など(ByRef o事業所番号 As String, ByRef o請求書_事業所名称 As String, ByRef o郵便番号 As String, ByRef o都道府県 As String, ByRef o市区町村 As String,
                                    ByRef o住所1 As String, ByRef o住所2 As String, ByRef o電話番号 As String, ByRef o施設長氏名 As String)
        o事業所番号 = m事業所番号
        o請求書_事業所名称 = m請求_名称
        o郵便番号 = m請求_郵便番号
        o都道府県 = m請求_都道府県
        o市区町村 = m請求_市区町村
        o住所1 = m請求_住所1
        o住所2 = m請求_住所2
        o電話番号 = m請求_TEL
        o施設長氏名 = m請求_施設長氏名
    End Sub
    Public Sub Set請求書用_名称や住所など(ByVal i事業所名称 As String, ByVal i郵便番号 As String, ByVal i都道府県 As String, ByVal i市区町村 As String,
                                    ByVal i住所1 As String, ByVal i住所2 As String, ByVal iTel As String, ByVal i請求書備考 As String, ByVal i領収書備考 As String, ByVal i施設長氏名 As String)
        ' The method opens its own update recordset on M_登録情報_自社 instead of going through
        ' SaveData_Ado. These columns are written at once, and no other field of this object is
        ' saved by the call.
        Dim adomst As FCLib.cAdo = fc.AdoObj_Upd
        adomst.GetRs_Update("M_登録情報_自社", "")
        ' Nothing is written, and the in-memory values stay unchanged, when the company row does
        ' not exist.
        If adomst.EOF = False Then
            ' The name and both address lines are cut to 100 with Mid_半角文字数指定, and the remarks to
            ' 350. Postal code, prefecture, city, phone and director name are stored as given.
            m請求_名称 = fc.s文字関係.Mid_半角文字数指定(i事業所名称, 100, False)
            m請求_郵便番号 = i郵便番号
            m請求_都道府県 = i都道府県
            m請求_市区町村 = i市区町村
            m請求_住所1 = fc.s文字関係.Mid_半角文字数指定(i住所1, 100, False)
            m請求_住所2 = fc.s文字関係.Mid_半角文字数指定(i住所2, 100, False)
            m請求_TEL = iTel
            請求_請求書備考 = fc.s文字関係.Mid_半角文字数指定(i請求書備考, 350, False)
            請求_領収書備考 = fc.s文字関係.Mid_半角文字数指定(i領収書備考, 350, False)
            m請求_施設長氏名 = i施設長氏名
            ' Each column is written from the trimmed in-memory value. A later Get请求 call
            ' therefore returns exactly what went to the row.
            adomst.SetString("請求時_名称", m請求_名称)
            adomst.SetString("請求時_住所_郵便番号", m請求_郵便番号)
            adomst.SetString("請求時_住所_都道府県", m請求_都道府県)
            adomst.SetString("請求時_住所_市区町村", m請求_市区町村)
            adomst.SetString("請求時_住所_その他", m請求_住所1)
            adomst.SetString("請求時_住所_その他2", m請求_住所2)
            adomst.SetString("請求時_TEL", m請求_TEL)
            adomst.SetString("請求_請求書備考", 請求_請求書備考)
            adomst.SetString("請求_領収書備考", 請求_領収書備考)
            adomst.SetString("施設_施設長氏名", m請求_施設長氏名)
            ' The in-memory fields are set before the write, so they already hold the new values
            ' even if Update fails.
            adomst.Update()
        End If
        ' Only this local reference is cleared; the recordset is not kept by the object between
        ' calls.
        adomst = Nothing
    End Sub


    '2017/10/27 add STR-------------------------
    Public 集金代行会社 As String
    Public 集金代行会社_汎用_コード区分 As String
    Public 集金代行会社_汎用_新規コード As String
    Public 集金代行会社_汎用_顧客番号上14桁 As String

    ''' <summary>
    ''' These hold the wording printed before and after the debit date on user invoices, and the
    ''' print flag as text. All three are read in LoadData_Ado and replaced together by
    ''' Set利用者請求_口座引き落とし日関連.
    ''' </summary>
    Private 利用者請求_口座引き落とし日文言_前 As String
    Private 利用者請求_口座引き落とし日文言_後 As String
    Private 利用者請求_口座引き落とし日印字有無 As String
    ''' <summary>
    ''' oIs印字 is Optional, so callers that need only the wording can omit it. The method still
    ''' assigns it in every case.
    ''' </summary>
    Public Sub Get利用者請求_口座引き落とし日関連(ByRef o前 As String, ByRef o後 As String, Optional ByRef oIs印字 As Boolean = True)
        o前 = 利用者請求_口座引き落とし日文言_前
        o後 = 利用者請求_口座引き落とし日文言_後
        ' Only the exact stored value "有" turns printing on. An empty or unloaded setting reads as
        ' no printing.
        If "有" = 利用者請求_口座引き落とし日印字有無 Then
            oIs印字 = True
        Else
            oIs印字 = False
        End If
    End Sub
    ''' <summary>
    ''' Like the invoice setter, this writes straight to M_登録情報_自社 through its own update recordset.
    ''' Each wording is cut to 50 with Mid_半角文字数指定, so longer text is stored shortened, and the
    ''' getter returns the shortened form.
    ''' </summary>
    Public Sub Set利用者請求_口座引き落とし日関連(ByVal i前 As String, ByVal i後 As String, ByVal iIs印字 As Boolean)
        Dim adomst As FCLib.cAdo = fc.AdoObj_Upd
        adomst.GetRs_Update("M_登録情報_自社", "")
        ' This writes only when the company row exists; otherwise the in-memory wording and flag
        ' keep their old values.
        If adomst.EOF = False Then
            利用者請求_口座引き落とし日文言_前 = fc.s文字関係.Mid_半角文字数指定(i前, 50, False)
            利用者請求_口座引き落とし日文言_後 = fc.s文字関係.Mid_半角文字数指定(i後, 50, False)
            ' The flag is stored as the text "有" or "無", the same values the getter tests.
            If iIs印字 = True Then
                利用者請求_口座引き落とし日印字有無 = "有"
            Else
                利用者請求_口座引き落とし日印字有無 = "無"
            End If
            ' The three columns are written from the in-memory values just set, so the object and
            ' the row agree after a successful Update.
            adomst.SetString("利用者請求_口座引き落とし日文言_前", 利用者請求_口座引き落とし日文言_前)
            adomst.SetString("利用者請求_口座引き落とし日文言_後", 利用者請求_口座引き落とし日文言_後)
            adomst.SetString("利用者請求_口座引き落とし日印字有無", 利用者請求_口座引き落とし日印字有無)
            adomst.Update()
        End If
        adomst = Nothing
    End Sub
    '2017/10/27 add END ------------------------

    Public Sub New()
        ' Chains to the main constructor with no item list and the company table name. The
        ' authenticated office number is then read a second time, after the field initializers
        ' have run.
        Me.New(Nothing, "M_登録情報_自社")
        m認証時_事業所番号 = PropDB.FC_認証時の事業所番号(False)
    End Sub

    ''' <summary>
    ''' The find condition is set first. Names are then registered with ModifyList: every office
    ''' number field except the one for 99, plus サービス提供票用名称, FK_事業所番号 and 事業所番号.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' Only rows with a non-null 更新キー are found.
        SQL_Find = "[更新キー] Is Not Null"

        ' Two of the names in this list, FK_事業所番号 and 事業所番号, are read-only properties rather than
        ' fields. The rest are public fields declared above.
        ModifyList("自己_事業所番号_43")
        ModifyList("自己_事業所番号_46")
        ModifyList("自己_事業所番号_11")
        ModifyList("自己_事業所番号_12")
        ModifyList("自己_事業所番号_13")
        ModifyList("自己_事業所番号_14")
        ModifyList("自己_事業所番号_15")
        ModifyList("自己_事業所番号_16")
        ModifyList("自己_事業所番号_17")
        ModifyList("自己_事業所番号_31")
        ModifyList("自己_事業所番号_34")
        ModifyList("自己_事業所番号_61")
        ModifyList("自己_事業所番号_62")
        ModifyList("自己_事業所番号_63")
        ModifyList("自己_事業所番号_64")
        ModifyList("自己_事業所番号_65")
        ModifyList("自己_事業所番号_66")
        ModifyList("自己_事業所番号_67")
        ModifyList("自己_事業所番号_71")
        ModifyList("自己_事業所番号_72")
        ModifyList("自己_事業所番号_74")
        ModifyList("サービス提供票用名称")
        ModifyList("FK_事業所番号")
        ModifyList("事業所番号")
        ModifyList("自己_事業所番号_32")
        ModifyList("自己_事業所番号_37")
        ModifyList("自己_事業所番号_33")
        ModifyList("自己_事業所番号_36")
        ModifyList("自己_事業所番号_35")
        ModifyList("自己_事業所番号_51")
        ModifyList("自己_事業所番号_54")
        ModifyList("自己_事業所番号_21")
        ModifyList("自己_事業所番号_24")
        ModifyList("自己_事業所番号_52")
        ModifyList("自己_事業所番号_22")
        ModifyList("自己_事業所番号_25")
        ModifyList("自己_事業所番号_38")
        ModifyList("自己_事業所番号_39")
        ModifyList("自己_事業所番号_27")
        ModifyList("自己_事業所番号_28")
        ModifyList("自己_事業所番号_2A")
        ModifyList("自己_事業所番号_2B")
        ModifyList("自己_事業所番号_55")
    End Sub

    ''' <summary>
    ''' Order matters here. set事業所番号 runs after the base load and the column reads, and the cache is
    ''' updated last, once the dictionaries and m事業所番号 are filled.
    ''' </summary>
    Public Overrides Function LoadData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean
        Dim ret = MyBase.LoadData_Ado(adoObj)
        ' If the base load fails, none of the invoice fields, office numbers or defaults below are
        ' set.
        If ret = False Then
            Return ret
        End If
        '用途　チェック帳票　請求情報　請求書領収書のタイトルとして事業所名を自社登録で設定する方法を利用
        m請求_名称 = adoObj.GetString("請求時_名称")
        m請求_郵便番号 = adoObj.GetString("請求時_住所_郵便番号")
        m請求_都道府県 = adoObj.GetString("請求時_住所_都道府県")
        m請求_市区町村 = adoObj.GetString("請求時_住所_市区町村")
        m請求_住所1 = adoObj.GetString("請求時_住所_その他")
        m請求_住所2 = adoObj.GetString("請求時_住所_その他2")
        m請求_TEL = adoObj.GetString("請求時_TEL")
        m請求_施設長氏名 = adoObj.GetString("施設_施設長氏名")
        利用者請求_口座引き落とし日文言_前 = adoObj.GetString("利用者請求_口座引き落とし日文言_前")
        利用者請求_口座引き落とし日文言_後 = adoObj.GetString("利用者請求_口座引き落とし日文言_後")
        利用者請求_口座引き落とし日印字有無 = adoObj.GetString("利用者請求_口座引き落とし日印字有無")
        '2017/03/16 add END --------------------------------------------------

        set事業所番号()

        ' An empty transfer month setting defaults to "0.翌月".
        If "" = 振替月_区分 Then
            振替月_区分 = "0.翌月"
        End If

        '管理情報_自社情報に作成した追加情報なので、移動しておいた
        mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(adoObj)

        Return ret
    End Function

    '------------------------------------------------------
    '事業所情報をセット
    '------------------------------------------------------
    Private Sub set事業所番号()

        'スポットロードになるので、少し時間かかるかも

        Dim jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_43)
        ' Every block below follows the same three steps for one type code: look up the key, copy
        ' the number, then mirror number, key and name into the dictionaries. Adding a service
        ' type needs a key field, a number field, a block here, a branch in Set自社_事業所情報 and, for
        ' saving, a ModifyList entry.
        Me.自己_事業所番号_43 = jjV2.事業所番号
        ' The code is passed as a literal string, so the dictionary keys written here are exactly
        ' "43", "46" and so on.
        Set事業所情報("43", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_46)
        Me.自己_事業所番号_46 = jjV2.事業所番号
        Set事業所情報("46", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_11)
        Me.自己_事業所番号_11 = jjV2.事業所番号
        Set事業所情報("11", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_12)
        Me.自己_事業所番号_12 = jjV2.事業所番号
        Set事業所情報("12", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_13)
        Me.自己_事業所番号_13 = jjV2.事業所番号
        Set事業所情報("13", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_14)
        Me.自己_事業所番号_14 = jjV2.事業所番号
        Set事業所情報("14", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_15)
        Me.自己_事業所番号_15 = jjV2.事業所番号
        Set事業所情報("15", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_16)
        Me.自己_事業所番号_16 = jjV2.事業所番号
        Set事業所情報("16", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_17)
        Me.自己_事業所番号_17 = jjV2.事業所番号
        Set事業所情報("17", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_31)
        Me.自己_事業所番号_31 = jjV2.事業所番号
        Set事業所情報("31", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_34)
        Me.自己_事業所番号_34 = jjV2.事業所番号
        Set事業所情報("34", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_61)
        Me.自己_事業所番号_61 = jjV2.事業所番号
        Set事業所情報("61", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_62)
        Me.自己_事業所番号_62 = jjV2.事業所番号
        Set事業所情報("62", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_63)
        Me.自己_事業所番号_63 = jjV2.事業所番号
        Set事業所情報("63", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_64)
        Me.自己_事業所番号_64 = jjV2.事業所番号
        Set事業所情報("64", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_65)
        Me.自己_事業所番号_65 = jjV2.事業所番号
        Set事業所情報("65", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_66)
        Me.自己_事業所番号_66 = jjV2.事業所番号
        Set事業所情報("66", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_67)
        Me.自己_事業所番号_67 = jjV2.事業所番号
        Set事業所情報("67", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_71)
        Me.自己_事業所番号_71 = jjV2.事業所番号
        Set事業所情報("71", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_72)
        Me.自己_事業所番号_72 = jjV2.事業所番号
        Set事業所情報("72", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_74)
        Me.自己_事業所番号_74 = jjV2.事業所番号
        Set事業所情報("74", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_32)
        Me.自己_事業所番号_32 = jjV2.事業所番号
        Set事業所情報("32", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_37)
        Me.自己_事業所番号_37 = jjV2.事業所番号
        Set事業所情報("37", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_36)
        Me.自己_事業所番号_36 = jjV2.事業所番号
        Set事業所情報("36", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_33)
        Me.自己_事業所番号_33 = jjV2.事業所番号
        Set事業所情報("33", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_35)
        Me.自己_事業所番号_35 = jjV2.事業所番号
        Set事業所情報("35", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_51)
        Me.自己_事業所番号_51 = jjV2.事業所番号
        Set事業所情報("51", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_54)
        Me.自己_事業所番号_54 = jjV2.事業所番号
        Set事業所情報("54", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_21)
        Me.自己_事業所番号_21 = jjV2.事業所番号
        Set事業所情報("21", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_24)
        Me.自己_事業所番号_24 = jjV2.事業所番号
        Set事業所情報("24", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_52)
        Me.自己_事業所番号_52 = jjV2.事業所番号
        Set事業所情報("52", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_22)
        Me.自己_事業所番号_22 = jjV2.事業所番号
        Set事業所情報("22", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_25)
        Me.自己_事業所番号_25 = jjV2.事業所番号
        Set事業所情報("25", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_38)
        Me.自己_事業所番号_38 = jjV2.事業所番号
        Set事業所情報("38", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_39)
        Me.自己_事業所番号_39 = jjV2.事業所番号
        Set事業所情報("39", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_27)
        Me.自己_事業所番号_27 = jjV2.事業所番号
        Set事業所情報("27", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_28)
        Me.自己_事業所番号_28 = jjV2.事業所番号
        Set事業所情報("28", jjV2)

        ' Codes 2A and 2B contain letters, so every type code in this class is handled as text and
        ' never as a number.
        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_2A)
        Me.自己_事業所番号_2A = jjV2.事業所番号
        Set事業所情報("2A", jjV2)
        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_2B)
        Me.自己_事業所番号_2B = jjV2.事業所番号
        Set事業所情報("2B", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_55)
        Me.自己_事業所番号_55 = jjV2.事業所番号
        Set事業所情報("55", jjV2)

        jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_99)
        Me.自己_事業所番号_99 = jjV2.事業所番号
        Set事業所情報("99", jjV2)

        'toAdo---------------------------------------------------------------------------------------------------------------------------
        Dim eV2 = mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_事業所番号)
        ' eV2 is the cache entry for the key that FK_事業所番号 returns, and that property searches the
        ' dictionaries filled just above. When no type matches, the key is empty and these fields
        ' take whatever the cache returns for an empty key.
        Me.m事業所名称 = eV2.名称
        ' A name already set for the service provision form is kept. Only an empty one falls back
        ' to the office name.
        If "" = サービス提供票用名称 Then
            サービス提供票用名称 = eV2.名称
        End If
        'toAdo---------------------------------------------------------------------------------------------------------------------------
        m事業所番号 = eV2.事業所番号
        '2017/03/15 add START-------------------------------------
        m正式名称 = eV2.正式名称
        m郵便番号 = eV2.住所_郵便番号
        ' The parts are joined with no separator; for example "東京都" + "千代田区" + "1-1" + "" gives
        ' "東京都千代田区1-1".
        m住所 = eV2.住所_都道府県 + eV2.住所_市区町村 + eV2.住所_その他 + eV2.住所_その他2
        m電話番号 = eV2.TEL
        mFAX番号 = eV2.FAX
        '2017/03/15 add END ---------------------------------------
    End Sub

    ''' <summary>
    ''' Writes one type's number, key and name through the indexer setters. Repeated calls for the
    ''' same code overwrite the entries instead of adding duplicates.
    ''' </summary>
    Private Sub Set事業所情報(ByVal syurui As String, ByVal jjV2 As cCashJigyosyo)
        ' The per-type name comes from GetKobetuMeisyo with the same type code, so one office can
        ' show a different name for each service type.
        Me.自己_事業所番号リスト(syurui) = jjV2.事業所番号
        Me.自己_PK_事業者リスト(syurui) = jjV2.PK_サービス事業者
        Me.自己_事業所名称リスト(syurui) = jjV2.GetKobetuMeisyo(syurui)
    End Sub
    ''' <summary>
    ''' Returns the stored office number and key for a type through ByRef arguments, or two empty
    ''' strings for an unknown type. The "1" mapping here gives the same result as the mapping
    ''' inside the indexer getters.
    ''' </summary>
    Public Sub Get_New_JikoJigyosyoNo(ByVal syurui As Object, ByRef oJigyosyoNo As String, ByRef oPK_Jigyosyo As String)

        ' The code "1" becomes 11 here so the office number and key are read for type 11.
        If "1" = syurui.ToString() Then
            syurui = 11
        End If

        oJigyosyoNo = Me.自己_事業所番号リスト(syurui)
        oPK_Jigyosyo = Me.自己_PK_事業者リスト(syurui)
    End Sub


    ''' <summary>
    ''' Both overloads check the per-type list held by mCashManager, not this object's dictionaries.
    ''' For example, for type "11" with listed key "K1", passing "K1" gives True, while "K2" or ""
    ''' gives False.
    ''' </summary>
    Public Function Is自社_サービス提供事業所(ByVal iサービス種類 As Object, ByVal iFK_サービス事業所 As String) As Boolean
        ' An empty provider key never counts as the company's own, whatever the list holds.
        If "" = iFK_サービス事業所 Then
            Return False
        End If

        ' This is true only when the company has an office registered for this service type, and
        ' that office's key equals the one passed in.
        Return "" <> mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(iサービス種類.ToString()) _
               AndAlso mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(iサービス種類.ToString()) = iFK_サービス事業所
    End Function

    ''' <summary>
    ''' Any value whose ToString gives the type code can be passed, since the parameter is untyped.
    ''' </summary>
    Public Function Is自社_サービス提供事業所(ByVal iサービス種類) As Boolean
        ' This is true when the company has any office registered for the given service type.
        Return "" <> mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(iサービス種類.ToString())
    End Function


    ''' <summary>
    ''' Changes a type's office in memory only; nothing is written here. A later SaveData_Ado first
    ''' runs set事業所番号, which replaces the number and name passed here with the cache's values for
    ''' the key.
    ''' </summary>
    Public Sub Set自社_事業所情報(ByVal syurui As Object, ByVal jigyosyoNo As String, ByVal PK_Jigyosyo As String, ByVal meisyo As String)

        ' An empty key clears the office number and name as well, so no number or name is left
        ' behind without a key.
        If "" = PK_Jigyosyo Then
            ' Example: a call for type "12" with key "" and number "1234" leaves 自己_事業所番号_12,
            ' 自己_PK_事業所_12 and all three dictionary entries for "12" empty.
            jigyosyoNo = ""
            PK_Jigyosyo = ""
            meisyo = ""
        End If

        ' The dictionaries are always updated. A named field pair is set only when the code
        ' matches one of the listed types; any other code changes the dictionaries alone.
        Me.自己_事業所番号リスト(syurui) = jigyosyoNo
        Me.自己_PK_事業者リスト(syurui) = PK_Jigyosyo
        Me.自己_事業所名称リスト(syurui) = meisyo

        ' Each branch compares the ToString of the code, with no "1" to "11" mapping. A call with
        ' "1" writes dictionary entries under "1" and sets no named field.
        If "43" = syurui.ToString() Then
            Me.自己_事業所番号_43 = jigyosyoNo
            Me.自己_PK_事業所_43 = PK_Jigyosyo
        End If
        If "46" = syurui.ToString() Then
            Me.自己_事業所番号_46 = jigyosyoNo
            Me.自己_PK_事業所_46 = PK_Jigyosyo
        End If
        If "11" = syurui.ToString() Then
            Me.自己_事業所番号_11 = jigyosyoNo
            Me.自己_PK_事業所_11 = PK_Jigyosyo
        End If
        If "12" = syurui.ToString() Then
            Me.自己_事業所番号_12 = jigyosyoNo
            Me.自己_PK_事業所_12 = PK_Jigyosyo
        End If
        If "13" = syurui.ToString() Then
            Me.自己_事業所番号_13 = jigyosyoNo
            Me.自己_PK_事業所_13 = PK_Jigyosyo
        End If
        If "14" = syurui.ToString() Then
            Me.自己_事業所番号_14 = jigyosyoNo
            Me.自己_PK_事業所_14 = PK_Jigyosyo
        End If
        If "15" = syurui.ToString() Then
            Me.自己_事業所番号_15 = jigyosyoNo
            Me.自己_PK_事業所_15 = PK_Jigyosyo
        End If
        If "16" = syurui.ToString() Then
            Me.自己_事業所番号_16 = jigyosyoNo
            Me.自己_PK_事業所_16 = PK_Jigyosyo
        End If
        If "17" = syurui.ToString() Then
            Me.自己_事業所番号_17 = jigyosyoNo
            Me.自己_PK_事業所_17 = PK_Jigyosyo
        End If
        If "31" = syurui.ToString() Then
            Me.自己_事業所番号_31 = jigyosyoNo
            Me.自己_PK_事業所_31 = PK_Jigyosyo
        End If
        If "34" = syurui.ToString() Then
            Me.自己_事業所番号_34 = jigyosyoNo
            Me.自己_PK_事業所_34 = PK_Jigyosyo
        End If
        If "61" = syurui.ToString() Then
            Me.自己_事業所番号_61 = jigyosyoNo
            Me.自己_PK_事業所_61 = PK_Jigyosyo
        End If
        If "62" = syurui.ToString() Then
            Me.自己_事業所番号_62 = jigyosyoNo
            Me.自己_PK_事業所_62 = PK_Jigyosyo
        End If
        If "63" = syurui.ToString() Then
            Me.自己_事業所番号_63 = jigyosyoNo
            Me.自己_PK_事業所_63 = PK_Jigyosyo
        End If
        If "64" = syurui.ToString() Then
            Me.自己_事業所番号_64 = jigyosyoNo
            Me.自己_PK_事業所_64 = PK_Jigyosyo
        End If
        If "65" = syurui.ToString() Then
            Me.自己_事業所番号_65 = jigyosyoNo
            Me.自己_PK_事業所_65 = PK_Jigyosyo
        End If
        If "66" = syurui.ToString() Then
            Me.自己_事業所番号_66 = jigyosyoNo
            Me.自己_PK_事業所_66 = PK_Jigyosyo
        End If
        If "67" = syurui.ToString() Then
            Me.自己_事業所番号_67 = jigyosyoNo
            Me.自己_PK_事業所_67 = PK_Jigyosyo
        End If
        If "71" = syurui.ToString() Then
            Me.自己_事業所番号_71 = jigyosyoNo
            Me.自己_PK_事業所_71 = PK_Jigyosyo
        End If
        If "72" = syurui.ToString() Then
            Me.自己_事業所番号_72 = jigyosyoNo
            Me.自己_PK_事業所_72 = PK_Jigyosyo
        End If
        If "74" = syurui.ToString() Then
            Me.自己_事業所番号_74 = jigyosyoNo
            Me.自己_PK_事業所_74 = PK_Jigyosyo
        End If
        If "99" = syurui.ToString() Then
            Me.自己_事業所番号_99 = jigyosyoNo
            Me.自己_PK_事業所_99 = PK_Jigyosyo
        End If
        If "32" = syurui.ToString() Then
            Me.自己_事業所番号_32 = jigyosyoNo
            Me.自己_PK_事業所_32 = PK_Jigyosyo
        End If
        If "37" = syurui.ToString() Then
            Me.自己_事業所番号_37 = jigyosyoNo
            Me.自己_PK_事業所_37 = PK_Jigyosyo
        End If
        ' The codes 33 and 36 share one If/ElseIf chain, as do 51 and 54 below. A code can equal
        ' only one literal, so this acts the same as separate Ifs.
        If "33" = syurui.ToString() Then
            Me.自己_事業所番号_33 = jigyosyoNo
            Me.自己_PK_事業所_33 = PK_Jigyosyo
        ElseIf "36" = syurui.ToString() Then
            Me.自己_事業所番号_36 = jigyosyoNo
            Me.自己_PK_事業所_36 = PK_Jigyosyo
        End If
        If "35" = syurui.ToString() Then
            Me.自己_事業所番号_35 = jigyosyoNo
            Me.自己_PK_事業所_35 = PK_Jigyosyo
        End If
        If "51" = syurui.ToString() Then
            Me.自己_事業所番号_51 = jigyosyoNo
            Me.自己_PK_事業所_51 = PK_Jigyosyo
        ElseIf "54" = syurui.ToString() Then
            Me.自己_事業所番号_54 = jigyosyoNo
            Me.自己_PK_事業所_54 = PK_Jigyosyo
        End If
        If "21" = syurui.ToString() Then
            Me.自己_事業所番号_21 = jigyosyoNo
            Me.自己_PK_事業所_21 = PK_Jigyosyo
        End If
        If "24" = syurui.ToString() Then
            Me.自己_事業所番号_24 = jigyosyoNo
            Me.自己_PK_事業所_24 = PK_Jigyosyo
        End If
        If "52" = syurui.ToString() Then
            Me.自己_事業所番号_52 = jigyosyoNo
            Me.自己_PK_事業所_52 = PK_Jigyosyo
        End If
        If "22" = syurui.ToString() Then
            Me.自己_事業所番号_22 = jigyosyoNo
            Me.自己_PK_事業所_22 = PK_Jigyosyo
        End If
        If "25" = syurui.ToString() Then
            Me.自己_事業所番号_25 = jigyosyoNo
            Me.自己_PK_事業所_25 = PK_Jigyosyo
        End If
        If "38" = syurui.ToString() Then
            Me.自己_事業所番号_38 = jigyosyoNo
            Me.自己_PK_事業所_38 = PK_Jigyosyo
        End If
        If "39" = syurui.ToString() Then
            Me.自己_事業所番号_39 = jigyosyoNo
            Me.自己_PK_事業所_39 = PK_Jigyosyo
        End If
        If "27" = syurui.ToString() Then
            Me.自己_事業所番号_27 = jigyosyoNo
            Me.自己_PK_事業所_27 = PK_Jigyosyo
        End If
        If "28" = syurui.ToString() Then
            Me.自己_事業所番号_28 = jigyosyoNo
            Me.自己_PK_事業所_28 = PK_Jigyosyo
        End If
        If "2A" = syurui.ToString() Then
            Me.自己_事業所番号_2A = jigyosyoNo
            Me.自己_PK_事業所_2A = PK_Jigyosyo
        End If
        If "2B" = syurui.ToString() Then
            Me.自己_事業所番号_2B = jigyosyoNo
            Me.自己_PK_事業所_2B = PK_Jigyosyo
        End If
        If "55" = syurui.ToString() Then
            Me.自己_事業所番号_55 = jigyosyoNo
            Me.自己_PK_事業所_55 = PK_Jigyosyo
        End If
    End Sub

    '施設版---------------------------------------------------
    Public 施設_名称 As String
    Public 施設_TEL As String
    Public 施設_FAX As String
    Public 施設住所_郵便番号 As String
    Public 施設住所_都道府県 As String
    Public 施設住所_市区町村 As String
    Public 施設住所_その他 As String
    Public 施設住所_その他2 As String
    ''' <summary>
    ''' The column 施設_施設長氏名 is also read into m請求_施設長氏名 in LoadData_Ado and written by
    ''' Set請求書用_名称や住所など. That column's value can therefore sit both in this public field and in the
    ''' private one.
    ''' </summary>
    Public 施設_施設長氏名 As String
    '施設版---------------------------------------------------

    '----------------------------------------
    '口座振替に関する設定
    '----------------------------------------
    Public 自動引落しを行う As Boolean


    Public 委託者コード As String
    Public 委託者名上 As String
    Public 委託者名下 As String
    Public 取引銀行番号 As String
    Public 取引銀行名 As String
    Public 取引支店番号 As String
    Public 取引支店名 As String
    Public 預金科目 As String
    Public 口座番号 As String
    Public 振替日 As Integer
    ''' <summary>
    ''' LoadData_Ado replaces an empty value with "0.翌月" and leaves any other value as loaded.
    ''' </summary>
    Public 振替月_区分 As String
    Public 引落しファイル名 As String
    '----------------------------------------

#Region "保存処理"
    ''' <summary>
    ''' isNew is passed unchanged to the base save. The If block below does nothing for either
    ''' value.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As FCLib.cAdo, Optional ByVal isNew As Boolean = False) As Boolean

        If isNew Then
            '複数生成 許容
        End If

        ' The office numbers are rederived from the keys before the base save, so the saved row
        ' holds numbers that match the keys.
        set事業所番号()

        ' The cache is not touched when the base save fails.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then
            Return False
        End If

        '後工程でCash取得にて、保存データを原紙にするため、Cash保持データは、更新しておく
        mCashManager.Update管理情報_自社情報(adoObj)
        ' Reached only after the base save succeeded and the cache update call has returned.
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Returns the runtime type, so an instance of a derived class reports that class rather than
    ''' this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function
End Class

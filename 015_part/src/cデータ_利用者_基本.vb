' Holds one 利用者 record as public fields, stored through the base class in the table "M_利用者_個人" by
' default. LoadData_Ado decodes the hex-encoded UTF-8 names, rewrites some values for display, and
' loads the 入退所情報 list. If that list is empty, it builds one entry from the older single-stay
' fields. For a new record, SaveData_Lock直後 assigns a "KY" key before the row is written.
' SaveData_Ado then re-encodes the names, saves the base row, saves the 入退所情報 lists and updates
' mCashManager.
Imports System.Collections.Generic
Imports System.Text
Imports System.Windows.Forms
Imports FCLib
Imports APENDIX

Public Class cデータ_利用者_基本
    Inherits cデータ_基本

    Public Overrides Function GetDataClassType() As Type
        ' Uses the runtime type, so a derived class reports its own type without overriding this.
        Return Me.GetType()
    End Function

    Public ログ更新情報 As String
    Public PK_利用者 As String

    Public 姓 As String
    ''' <summary>
    ''' Hex text of the UTF-8 bytes of 姓. SaveData_Ado writes it and LoadData_Ado turns it back into
    ''' 姓; 名_16進文字列 works the same way for 名.
    ''' </summary>
    Public 姓_16進文字列 As String
    Public 名 As String
    Public 名_16進文字列 As String
    Public 姓_ﾌﾘｶﾞﾅ As String
    Public 名_ﾌﾘｶﾞﾅ As String
    Public 担当者コード_利用者 As String

    ''' <summary>
    ''' ClearData sets this to True, so a cleared record starts with the flag on.
    ''' </summary>
    Public 有効フラグ As Boolean        '退去=false
    Public 自立 As Boolean          'cGrpBox:有効フラグ
    Public 無効理由 As String

    Public 性別 As String
    Public 生年月日 As DateTime

    Public 電話番号 As String
    Public 携帯番号 As String
    Public FAX番号 As String

    '●高齢者住宅等更新
    Public 世帯類型 As String
    '住所
    Public 住所_郵便番号 As String
    Public 住所_都道府県 As String
    Public 住所_市区町村 As String
    Public 住所_その他 As String
    Public 住所_その他2 As String

    Public EMail As String
    Public 連絡先1_EMail As String
    Public 連絡先2_EMail As String
    Public 連絡先3_EMail As String

    Public 支払方法 As String
    Public 支払方法_その他 As String
    '●銀行情報
    Public 引落とし銀行番号 As String
    Public 引落とし銀行名 As String
    Public 引落とし銀行名_カナ As String
    Public 引落とし銀行支店番号 As String
    Public 引落とし銀行支店名 As String
    Public 引落とし銀行支店名_カナ As String
    ''' <summary>
    ''' After a load, a stored value that fc.ToInt reads as 1 or 2 becomes "1.普通預金" or "2.当座預金"; any
    ''' other value is left unchanged.
    ''' </summary>
    Public 預金科目 As String
    Public 口座番号 As String
    Public 預金者名 As String
    Public 預金者名_カナ As String


    Public 顧客番号 As String
    Public 新規コード As String
    Public 口座振替_開始日 As DateTime
    Public 口座振替_終了日 As DateTime
    Public 引落し必須項目チェックなし As Boolean


    Public 写真データKey As String

    Public 請求書住所区分 As String     '利用者宅住所, 連絡先1, 2, 3
    '●連絡先1
    Public 連絡先1_関係 As String
    Public 連絡先1_氏名 As String
    Public 連絡先1_郵便番号 As String
    Public 連絡先1_都道府県 As String
    Public 連絡先1_市区町村 As String        '市区町村
    Public 連絡先1_住所 As String          '住所
    Public 連絡先1_TEL As String
    Public 連絡先1_FAX As String
    Public 連絡先1_携帯 As String

    '●連絡先2
    Public 連絡先2_関係 As String
    Public 連絡先2_氏名 As String
    Public 連絡先2_郵便番号 As String
    Public 連絡先2_都道府県 As String
    Public 連絡先2_市区町村 As String        '市区町村
    Public 連絡先2_住所 As String          '住所
    Public 連絡先2_TEL As String
    Public 連絡先2_FAX As String
    Public 連絡先2_携帯 As String

    '●連絡先3
    Public 連絡先3_関係 As String
    Public 連絡先3_氏名 As String
    Public 連絡先3_郵便番号 As String
    Public 連絡先3_都道府県 As String
    Public 連絡先3_市区町村 As String        '市区町村
    Public 連絡先3_住所 As String          '住所
    Public 連絡先3_TEL As String
    Public 連絡先3_FAX As String
    Public 連絡先3_携帯 As String

    '●主治医
    Public 主治医_病院名 As String       '病院名
    Public 主治医_科名 As String       '診療科名

    Public 主治医_氏名 As String       '氏名
    Public 主治医_郵便番号 As String
    Public 主治医_都道府県 As String
    Public 主治医_市区町村 As String
    Public 主治医_住所 As String          '住所

    Public 主治医_TEL As String
    Public 主治医_FAX As String
    '●歯科医
    Public 歯科医_病院名 As String       '病院名
    Public 歯科医_科名 As String       '診療科名
    Public 歯科医_氏名 As String       '氏名
    Public 歯科医_郵便番号 As String
    Public 歯科医_都道府県 As String
    Public 歯科医_市区町村 As String
    Public 歯科医_住所 As String
    Public 歯科医_TEL As String
    Public 歯科医_FAX As String

    '●薬局名
    Public 薬局_薬局名 As String
    Public 薬局_担当者名 As String       '担当者

    Public 薬局_郵便番号 As String
    Public 薬局_都道府県 As String
    Public 薬局_市区町村 As String
    Public 薬局_住所 As String
    Public 薬局_TEL As String
    Public 薬局_FAX As String

    '●その他３
    Public 医療情報3_病院名 As String        '病院名
    Public 医療情報3_科名 As String
    Public 医療情報3_氏名 As String          '氏名
    Public 医療情報3_郵便番号 As String
    Public 医療情報3_都道府県 As String
    Public 医療情報3_市区町村 As String
    Public 医療情報3_住所 As String
    Public 医療情報3_TEL As String
    Public 医療情報3_FAX As String

    '●施設関連追加
    Public 住居の状況 As String
    Public 住居周辺の状況 As String
    Public サービス開始日 As DateTime
    Public サービス終了日 As DateTime
    Public サービス終了理由 As String
    Public 備考 As String
    Public 家族図 As String
    ''' <summary>
    ''' These single-stay fields are read only when no 入退所情報 rows exist for the record; LoadData_Ado
    ''' then turns them into one list entry.
    ''' </summary>
    Public 施設入所_年月日 As DateTime
    Public 施設退所_年月日 As DateTime
    Public 退所後の状況 As String
    Public 入所前の状況 As String
    Public 旧措置入所者 As Boolean
    Public 高齢者住宅版_入居の利用者 As Boolean
    Public 種類00_自社提供なし As Boolean
    Public 種類11_訪問介護 As Boolean
    Public 種類12_訪問入浴 As Boolean
    Public 種類13_訪問看護 As Boolean
    Public 種類14_訪問リハ As Boolean
    Public 種類15_通所介護 As Boolean
    Public 種類16_通所リハ As Boolean
    Public 種類17_用具貸与 As Boolean
    Public 種類21_短期生活 As Boolean
    Public 種類22_短期老健 As Boolean
    Public 種類27_短期特定施設 As Boolean
    Public 種類28_短期地域特定 As Boolean
    Public 種類31_療養指導 As Boolean
    Public 種類32_痴呆共同 As Boolean
    Public 種類36_地域密着型特定施設 As Boolean
    Public 種類38_GH短期 As Boolean
    Public 種類33_特定施設 As Boolean
    Public 種類51_老人福祉施設 As Boolean
    Public 種類54_小規模特養 As Boolean
    Public 種類52_老人保健施設 As Boolean


    Public 種類71_地域密着夜間対応訪問介護 As Boolean
    Public 種類72_地域密着通所介護 As Boolean
    Public 種類73_小規模多機能 As Boolean
    Public 種類2A_短期医療院 As Boolean
    Public 種類55_介護医療院 As Boolean

    Public 統合利用者コード As String


    Public 中山間地域に居住 As Boolean


    ''' <summary>
    ''' Read-only view of the public field, which can still be set directly.
    ''' </summary>
    Public ReadOnly Property Is中山間地域に居住() As Boolean
        Get
            Return 中山間地域に居住
        End Get
    End Property


    Public 独居高齢者 As Boolean

    Public ReadOnly Property Is独居高齢者() As Boolean
        Get
            Return 独居高齢者
        End Get
    End Property


    '★コンストラクタ-----------------------------------------------------------------------
    Public Sub New()
        ' Passes no item list and the default table name to the main constructor.
        Me.New(Nothing, "M_利用者_個人")
    End Sub

    ''' <summary>
    ''' The names as they were right after the last successful load. Is保存時に新規追加確認必要 compares them
    ''' with the current 姓 and 名.
    ''' </summary>
    Private m更新チェック用_姓 As String
    Private m更新チェック用_名 As String

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)

        ' Runs after the base constructor. 姓_16進文字列 and 名_16進文字列 are filled from 姓 and 名 in
        ' SaveData_Ado, and PK_利用者 is set in SaveData_Lock直後.
        Me.ModifyList("姓_16進文字列")
        Me.ModifyList("名_16進文字列")
        Me.ModifyList("PK_利用者")
        Me.ModifyList("顧客番号")
        Me.ModifyList("新規コード")

    End Sub

    Public Overrides Sub ClearData()
        ' The base class clears first; the default is applied afterwards so the clear does not
        ' overwrite it.
        MyBase.ClearData()
        '初期値を設定
        Me.有効フラグ = True
    End Sub


    Public Overrides Function LoadData_Ado(adoObj As FCLib.cAdo) As Boolean

        ' Reset before loading, so a failed load leaves both snapshots empty.
        m更新チェック用_姓 = ""
        m更新チェック用_名 = ""

        If MyBase.LoadData_Ado(adoObj) Then
            ' Decodes only when the hex text is non-empty; otherwise 姓 and 名 keep whatever the
            ' base load put in them.
            If "" <> Me.姓_16進文字列 Then Me.姓 = System.Text.Encoding.UTF8.GetString(fc.To16進数文字列_数字対からByte配列(Me.姓_16進文字列))
            If "" <> Me.名_16進文字列 Then Me.名 = System.Text.Encoding.UTF8.GetString(fc.To16進数文字列_数字対からByte配列(Me.名_16進文字列))

            '保存時に必要な確認用変数
            m更新チェック用_姓 = 姓
            ' Taken after decoding, so the later comparison uses the readable names rather than
            ' the hex text.
            m更新チェック用_名 = 名

            '●性別で　性を付加
            If ("男" = 性別 OrElse "女" = 性別) Then 性別 += "性"

            '●預金科目は略文字に　なっている為            
            If 1 = fc.ToInt(預金科目) Then
                預金科目 = "1.普通預金"
            ElseIf 2 = fc.ToInt(預金科目) Then
                預金科目 = "2.当座預金"
            End If

            '●入退所情報が なかった場合は、下位互換のために作成
            _入退所情報リスト = cデータ_入退所情報.f_LoadLists(adoObj, Me.PK_利用者)
            ' The list is built only when no 入退所情報 rows were loaded, and only when 施設入所_年月日 holds
            ' a real date. The new entry gets a fresh GUID as its 更新キー.
            If 0 = Me._入退所情報リスト.Count Then
                If Not mAdo.isNullDate(Me.施設入所_年月日) Then
                    Dim dat As New cデータ_入退所情報
                    With dat
                        .更新キー = System.Guid.NewGuid.ToString()
                        .FK_利用者 = Me.PK_利用者
                        .入所日 = Me.施設入所_年月日
                        .入所前の状況 = Me.入所前の状況
                        .退所日 = Me.施設退所_年月日
                        .退所後の状況 = Me.退所後の状況
                    End With
                    _入退所情報リスト.Add(dat)
                End If
            End If
            ' When the base load fails, execution falls through and the function returns the
            ' default, False.
            Return True

        End If

    End Function


    '保存時に新規追加の場合、確認が必要(利用者 配布カレンダー等)
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        ' Because Or evaluates both sides, the result is True when either name differs from its
        ' snapshot. After no load or a failed load, the snapshots are "", so any non-empty name
        ' returns True. oMsgInf is set only in that case; otherwise the function returns False.
        If m更新チェック用_姓 <> 姓 Or m更新チェック用_名 <> 名 Then   '新規追加の場合　保存ボタンを押す毎に、入力されている姓名が初期値と違っていれば、新規追加になっているので、」
            oMsgInf = "姓名"
            Return True
        End If

    End Function


    'Key作成
    Public Event _MySaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByRef isCancel As Boolean)

    '■■■連番で　KYxxx　を作成　----------------------------------------------------------
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean

        '■■■連番で　KYxxx　を作成　----------------------------------------------------------
        If isNew Then
            '利用者key
            Dim MaxSeq As Integer = PropDB.利用者Key_最大Seq番号_取得(adoObj)
            ' Pads the sequence to six digits. For example, MaxSeq 42 gives "00000042", Right
            ' keeps "000042", and the key becomes "KY000042". For numbers with more than six
            ' digits, only the last six are kept.
            Me.PK_利用者 = String.Format("KY{0}", Right("000000" & MaxSeq, 6))
            PropDB.利用者Key_最大Seq番号_設定(adoObj, MaxSeq)
        End If

        Dim isCancel As Boolean = False
        ' A handler can set isCancel to True. The function then returns False and skips the True
        ' result below.
        RaiseEvent _MySaveData_Lock直後(adoObj, isCancel)
        If (isCancel) Then Return False

        ' Sets the return value by assigning to the function name.
        SaveData_Lock直後 = True

    End Function

    Public Overrides Function SaveData_Ado(adoObj As FCLib.cAdo, Optional isNew As Boolean = False) As Boolean

        If isNew Then
        End If

        ' Re-encoded on every save so the hex fields always match the current names.
        ' Encoding.UTF8.GetBytes throws on Nothing, so 姓 and 名 must be set before saving.
        Me.姓_16進文字列 = FCLib.fc.To16進数文字列FromByteArray(System.Text.Encoding.UTF8.GetBytes(Me.姓))
        Me.名_16進文字列 = FCLib.fc.To16進数文字列FromByteArray(System.Text.Encoding.UTF8.GetBytes(Me.名))


        'UAT log No 17 口座振替のみ の時
        'コード 0.2回目 以降にする
        'データは　まだ　セーブしていない
        If PropIni_.IsDebug_口座振替 Then
            新規コード = "0.2回目以降"
        End If

        ' The 入退所情報 lists are saved only after the base row succeeds, labelled with 姓 and 名 joined
        ' by a space. Clearing the deleted list afterwards stops the next save from processing
        ' those removals again. If the base save fails, the function returns the default, False.
        If MyBase.SaveData_Ado(adoObj, isNew) Then
            cデータ_入退所情報.f_SaveLists(adoObj, Me.PK_利用者, Me.姓 & " " & Me.名, Me._入退所情報リスト, Me._入退所情報_削除済みデータリスト)
            cデータ_入退所情報.f_Set読込み済みフラグ(Me._入退所情報リスト)
            Me._入退所情報_削除済みデータリスト.Clear()

            mCashManager.Update管理情報_利用者基本(adoObj, Me.PK_利用者)
            Return True
        End If

    End Function


    Public Overrides Function DeleteData_Ado(adoObj As FCLib.cAdo) As Boolean

        If MyBase.DeleteData_Ado(adoObj) = False Then
            Return False
        Else
            ' mCashManager is updated only after the base delete succeeds.
            mCashManager.Update管理情報_利用者基本(adoObj, Me.PK_利用者)
            Return True
        End If

    End Function


    ''' <summary>
    ''' Fixed label values for 支払方法, shared so callers compare against the same text.
    ''' </summary>
    Public Shared Function 支払い方法_現金集金() As String
        Return "現金集金"

    End Function

    Public Shared Function 支払い方法_口座振込み() As String
        Return "指定口座振込"

    End Function
    Public Shared Function 支払い方法_自動引落し() As String
        Return "口座自動引落"
    End Function
    Public Shared Function 支払い方法_その他() As String
        Return "その他"

    End Function

    ''' <summary>
    ''' Filled by LoadData_Ado. The deleted list holds removed entries until the next successful
    ''' SaveData_Ado passes them on and clears it.
    ''' </summary>
    Public Property _入退所情報リスト As New System.Collections.Generic.List(Of cデータ_入退所情報)
    Public Property _入退所情報_削除済みデータリスト As New System.Collections.Generic.List(Of cデータ_入退所情報)


End Class

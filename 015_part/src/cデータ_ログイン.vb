''' <summary>
''' A staff member (a row of M_登録情報_職員) as the login and the staff cache (mCashManager) know it.
''' </summary>
Public Class cデータ_ログイン
    Inherits cデータ_基本

    Private Const TBL As String = "M_登録情報_職員"
    Private Const TBL_請求権限 As String = "M_登録情報_職員_請求処理機能"

    Public SyokuinCode As String = ""
    Public Sei As String = ""
    Public Mei As String = ""
    Public SeiFurigana As String = ""
    Public MeiFurigana As String = ""
    Public Password As String = ""
    ''' <summary>介護支援専門員番号.</summary>
    Public SenmonCode As String = ""
    Public IsYuko As Boolean
    Public Is権限_Admin As Boolean
    Public Is権限_居宅介護支援 As Boolean
    Public Is権限_サービス提供 As Boolean
    Public Is権限_居住 As Boolean
    Public 職種_施設長, 職種_医師, 職種_介護支援専門員, 職種_看護師, 職種_療法士, 職種_介護員, 職種_支援相談員, 職種_管理栄養士, 職種_その他 As Boolean
    Private m職種 As String = ""
    ''' <summary>Service type code ("11", "2A"…) → whether the staff member serves it (the 種類NN_ columns).</summary>
    Private m担当サービス As New Dictionary(Of String, Boolean)
    ''' <summary>Kana row of the family name (1 あ … 10 わ), set by the staff list.</summary>
    Public YomiIndex As Integer
    ''' <summary>Counted by the staff list: residents in charge.</summary>
    Public 居宅_担当人数, 予防_担当人数 As Integer
    Public 業務日誌_最新作成日 As Date

    Private Shared ReadOnly 職種名() As String = {"施設長", "医師", "介護支援専門員", "看護師", "療法士", "介護員", "支援相談員", "管理栄養士", "その他"}
    Private Shared ReadOnly 種類列() As String = {"種類11_訪問介護", "種類12_訪問入浴", "種類13_訪問看護", "種類14_訪問リハ", "種類15_通所介護", "種類16_通所リハ", "種類17_用具貸与",
        "種類21_短期生活", "種類31_療養指導", "種類32_痴呆共同", "種類36_地域密着型特定施設", "種類33_特定施設", "種類51_老人福祉施設", "種類54_小規模特養",
        "種類71_夜間対応型訪問介護", "種類72_地域密着型通所介護", "種類22_短期老健", "種類52_老人保健施設", "種類38_短期痴呆共同", "種類27_短期特定施設",
        "種類28_短期地域密着型特定施設", "種類43_サービス計画", "種類2A_短期医療院", "種類55_介護医療院"}

    Public Sub New()
        MyBase.New(Nothing, TBL)
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Overrides Function LoadData_Ado(adoObj As cAdo) As Boolean
        With adoObj
            更新キー = .GetString("更新キー")
            SyokuinCode = .GetString("職員コード")
            Sei = .GetString("職員名称_姓")
            Mei = .GetString("職員名称_名")
            SeiFurigana = .GetString("職員名称_姓F")
            MeiFurigana = .GetString("職員名称_名F")
            Password = .GetString("パスワード")
            SenmonCode = .GetString("介護支援専門員番号")
            IsYuko = .GetBoolean("有効フラグ")
            Is権限_Admin = .GetBoolean("権限_Admin")
            Is権限_居宅介護支援 = .GetBoolean("権限_居宅介護支援版")
            m職種 = .GetString("職種")
            Dim flags As Boolean() = {.GetBoolean("職種_施設長"), .GetBoolean("職種_医師"), .GetBoolean("職種_介護支援専門員"), .GetBoolean("職種_看護師"),
                .GetBoolean("職種_療法士"), .GetBoolean("職種_介護員"), .GetBoolean("職種_支援相談員"), .GetBoolean("職種_管理栄養士"), .GetBoolean("職種_その他")}
            職種_施設長 = flags(0) : 職種_医師 = flags(1) : 職種_介護支援専門員 = flags(2) : 職種_看護師 = flags(3) : 職種_療法士 = flags(4)
            職種_介護員 = flags(5) : 職種_支援相談員 = flags(6) : 職種_管理栄養士 = flags(7) : 職種_その他 = flags(8)
            m担当サービス.Clear()
            For Each c As String In 種類列
                m担当サービス(c.Substring(2, 2)) = .GetBoolean(c)
            Next
        End With
        Return True
    End Function

    Public ReadOnly Property 氏名 As String
        Get
            Return Trim(Sei & " " & Mei)
        End Get
    End Property

    Public ReadOnly Property 氏名_フリガナ As String
        Get
            Return Trim(SeiFurigana & " " & MeiFurigana)
        End Get
    End Property

    ''' <summary>
    ''' The job types checked for the staff member, joined by "・"; with none checked and
    ''' is職種欄も使う, the free text of the 職種 column.
    ''' </summary>
    Public ReadOnly Property 職種(is職種欄も使う As Boolean) As String
        Get
            Dim flags As Boolean() = {職種_施設長, 職種_医師, 職種_介護支援専門員, 職種_看護師, 職種_療法士, 職種_介護員, 職種_支援相談員, 職種_管理栄養士, 職種_その他}
            Dim ret As New List(Of String)
            For i As Integer = 0 To flags.Length - 1
                If flags(i) Then ret.Add(職種名(i))
            Next
            If ret.Count = 0 AndAlso is職種欄も使う Then Return m職種
            Return String.Join("・", ret)
        End Get
    End Property

    ''' <summary>
    ''' "1" when the staff member serves that service type (code like 43 or "2A"), else "".
    ''' </summary>
    Public Function GetTantoService(iサービス種類 As Object) As String
        Dim v As Boolean
        Return If(m担当サービス.TryGetValue(CStr(iサービス種類), v) AndAlso v, "1", "")
    End Function

    ''' <summary>
    ''' Whether a login password is set for the staff member.
    ''' </summary>
    Public ReadOnly Property Isユーザログイン設定済み As Boolean
        Get
            Return "" <> Password
        End Get
    End Property

    ''' <summary>
    ''' Master maintenance is an administrator's right.
    ''' </summary>
    Public ReadOnly Property Is権限_マスタ管理 As Boolean
        Get
            Return Is権限_Admin
        End Get
    End Property

    ''' <summary>
    ''' The numbers of the offices whose claims the staff member may send (FC伝送).
    ''' </summary>
    Public Shared Function GetFC伝送事業所番号Array(i職員コード As String) As String()
        Return (From r In Get国保連請求権限List(i職員コード) Where r.FC伝送 Select r.事業所番号).ToArray
    End Function

    ''' <summary>
    ''' One row for each own office (by office number): whether the staff member may bill (請求) and
    ''' send claims (FC伝送) for it.
    ''' </summary>
    Public Shared Function Get国保連請求権限List(i職員コード As String) As List(Of c国保連請求権限)
        Dim ret As New List(Of c国保連請求権限)
        For Each fk As String In mCashManager.dc認証適用後のサービス種類別自社FK_事業所List.Values
            If "" = fk Then Continue For
            Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(fk)
            If j Is Nothing OrElse "" = j.事業所番号 OrElse ret.Exists(Function(r) r.事業所番号 = j.事業所番号) Then Continue For
            ret.Add(New c国保連請求権限 With {.事業所番号 = j.事業所番号, .事業所名 = mCashManager.GetFirst事業所名(j.事業所番号)})
        Next
        ' The table is small: all its rows are read and filtered here, so no value goes into the SQL.
        For Each ado As cAdo In New SelectAll(TBL_請求権限, "", "", Nothing)
            If ado.GetString("職員コード") <> i職員コード Then Continue For
            Dim no As String = ado.GetString("事業所番号")
            Dim r As c国保連請求権限 = ret.Find(Function(x) x.事業所番号 = no)
            If r Is Nothing Then
                r = New c国保連請求権限 With {.事業所番号 = no, .事業所名 = mCashManager.GetFirst事業所名(no)}
                ret.Add(r)
            End If
            r.請求 = ado.GetBoolean("請求")
            r.FC伝送 = ado.GetBoolean("FC伝送")
        Next
        Return ret
    End Function
End Class

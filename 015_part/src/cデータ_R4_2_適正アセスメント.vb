''' <summary>
''' Holds one assessment record of table T_施設利用管理_R4_2_適正アセスメント as public fields, with loading and
''' saving handled by cデータ_基本. LoadData first fills this row through the base class, then uses
''' PK_作成ID_入所前 to fetch the linked intake record and that intake's attachments, so those two
''' members are only valid after a successful load. SaveData_Ado writes through the base class and
''' then refreshes user basic data for FK_利用者 through mCashManager. A shared reflection list of the
''' public fields is built lazily on first access and reused afterwards.
''' </summary>
Public Class cデータ_R4_2_適正アセスメント
    Inherits cデータ_基本

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Public Sub New()
        ' Passes Nothing as the item list, so the base class gets only the default table name.
        Me.New(Nothing, "T_施設利用管理_R4_2_適正アセスメント")
    End Sub
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ' These strings match field names declared in this class, so renaming one of those fields
        ' means changing its string here too.
        ModifyList("FK_利用者")
        ModifyList("PK_作成ID_入所前")
        ModifyList("個人作成番号")
    End Sub
    Public Overrides Function LoadData(Optional defaultTblName As String = "", Optional defaultFindStr As String = "", Optional defaultOrderStr As String = "") As Boolean
         ' If the base load fails, the method returns before the intake and attachment members are
         ' replaced, so they keep whatever an earlier load left.
         If MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr) = False Then Return False

        データ_1_インテーク = New cデータ_R4_1_インテーク
        データ_1_インテーク.LoadData("T_施設利用管理_R4_1_インテーク", String.Format("[PK_作成ID_入所前] = '{0}'", Me.PK_作成ID_入所前))
        データ添付ファイルリスト = New List(Of cデータ_R4_添付ファイル)(cデータ_基本.MakeList(Of cデータ_R4_添付ファイル)("T_施設利用管理_R4_1_インテーク_添付ファイル", String.Format("[FK_作成ID] = '{0}'", Me.PK_作成ID_入所前), "[ソート番号]"))
        Return True

    End Function
    Public Overrides Function SaveData_Ado(adoObj As FCLib.cAdo, Optional isNew As Boolean = False) As Boolean
        ' The base save runs first; on failure the user basic data in mCashManager is not touched.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False
        ''管理情報.基本項目の設定
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)
        Return True
    End Function

    'PK(主キー項目)
    Public FK_利用者 As String
    ''' <summary>
    ''' Key used by LoadData to find both the intake row and its attachments (matched against
    ''' FK_作成ID in the attachment table).
    ''' </summary>
    Public PK_作成ID_入所前 As String

    'データ
    Public 作成基準日 As DateTime

    Public 個人作成番号 As Integer
    'データにない項目
    Public A1シートの変更 As String

    ''シート作成開始日。
    '現時点(適正化対応時）では、cデータ_介護経過(GetNowNyuusyosyaSien(日付).データ_介護経過(利用者ID))　を作成開始日として取得（過去日付で登録された場合、MAXだと、他の帳票などで作成された最新のデータは取得出来ないので採用しない）
    Public 作成開始日 As DateTime

    Public 医療 As String
    Public 基本動作 As String
    Public 基本動作レベル As String
    Public 歩行移動 As String
    Public 歩行移動レベル As String
    Public 移動に用いる装具 As String
    Public オリエンテーション As String
    Public オリエンテーションレベル As String
    Public コミュニケーション As String
    Public コミュニケーションレベル As String
    Public 精神活動 As String
    Public 精神活動レベル As String
    Public 行動障害A As String
    Public 行動障害B As String
    Public 食事嚥下機能 As String
    Public 食事嚥下機能レベル As String
    Public 食事動作介助 As String
    Public 食事動作介助レベル As String
    Public 食事形態 As String
    Public 排泄動作 As String
    Public 排泄動作レベル As String
    Public 尿意 As String
    Public 便意 As String
    Public 排泄器具 As String
    Public 入浴動作 As String
    Public 入浴動作レベル As String
    Public 入浴手段 As String
    Public 口腔ケアレベル As String
    Public 口腔ケア As String
    Public 整容レベル As String
    Public 整容 As String
    Public 衣服レベル As String
    Public 衣服 As String
    Public 移動装具_1_T字杖 As Boolean
    Public 移動装具_2_器具 As Boolean
    Public 移動装具_3_歩行器 As Boolean
    Public 移動装具_4_しがみつき As Boolean
    Public 移動装具_5_車椅子 As Boolean
    Public 移動装具_6_リクライニング As Boolean
    Public 移動装具_7_介助 As Boolean
    Public 行動障害A_1_拒否 As Boolean
    Public 行動障害A_2_不安定 As Boolean
    Public 行動障害A_3_興奮 As Boolean
    Public 行動障害A_4_金切り声 As Boolean
    Public 行動障害A_5_破壊 As Boolean
    Public 行動障害A_6_物投げ As Boolean
    Public 行動障害B_1_食べ過ぎ As Boolean
    Public 行動障害B_2_タンス As Boolean
    Public 行動障害B_3_徘徊 As Boolean
    Public 行動障害B_4_昼寝 As Boolean
    Public 行動障害B_5_繰り返し As Boolean
    Public 行動障害B_6_尿失禁 As Boolean
    Public その他の行動障害 As String
    Public 現在の主食形態 As String
    Public 現在の副食形態 As String
    Public 排泄器具_1_ポータブル As Boolean
    Public 排泄器具_2_尿カテーテル As Boolean
    Public 排泄器具_3_人工肛門 As Boolean
    Public 排泄器具_4_おむつ As Boolean
    Public 排泄器具_5_尿意 As Boolean
    Public 入浴手段_1_一般浴 As Boolean
    Public 入浴手段_2_介助浴 As Boolean
    Public 入浴手段_3_座位機械浴 As Boolean
    Public 入浴手段_4_臥位機械浴 As Boolean
    Public 身体状況_麻痺拘縮 As String
    Public 身体状況_筋力 As String
    Public 身体状況_転倒転落歴 As String
    Public 身体状況_視力 As String
    Public 身体状況_聴力 As String
    Public 身体状況_認知症関連データ As String
    Public 身体状況_アレルギー As String
    Public 身体状況_嗜好禁忌 As String
    Public 身体状況_その他 As String
    ''' <summary>
    ''' Replaced by a new instance on each successful LoadData and stays Nothing until then.
    ''' </summary>
    Public データ_1_インテーク As cデータ_R4_1_インテーク
    ''' <summary>
    ''' Attachment list of this instance, replaced by each LoadData on this instance.
    ''' </summary>
    Public データ添付ファイルリスト As New List(Of cデータ_R4_添付ファイル)

#Region "スタティック項目 "
    ''' <summary>
    ''' An empty array, not Nothing, marks the cache as not yet built.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
    ''' <summary>
    ''' クラスのすべてのフィールドのリスト
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' UBound of an empty array is -1, so only the first read builds the list. After that
            ' the count is at least one, and the cached array is returned.
            If UBound(mPublicFieldList) < 0 Then
                ' Creating a throwaway instance runs the default constructor, including its
                ' ModifyList calls. GetFields returns only public fields, so this private cache is
                ' not in the list.
                mPublicFieldList = (New cデータ_R4_2_適正アセスメント).GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
#End Region
End Class

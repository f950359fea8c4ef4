' Plain data classes for the JSON bodies exchanged with the linkage API. A method of RenkeiRiyosha
' or RenkeiStaff fills each request class and posts it, and the matching response class receives
' the deserialized reply body. UserNameModel and ContactModel are nested objects reused inside the
' user search and registration requests. Each response class inherits BaseResponse and carries
' response_code and response_message, which the callers set to NG and the exception text when a
' call fails. No naming attributes are applied, so each property name is serialized as its JSON
' key.
Imports Newtonsoft.Json

Namespace RenkeiModels

#Region "共通定義"
    ''' <summary>
    ''' Sent as the nested shimei object in both CsuSearch_Request and CsuRegist_Request.
    ''' </summary>
    Public Class UserNameModel    'シートIDでユーザー検索
        Public Property sei As String       '氏名（例：山田）
        Public Property mei As String       '氏名（例：太郎）
        Public Property sei_kana As String  '氏名カナ（例：ヤマダ）
        Public Property mei_kana As String  '氏名カナ（例：タロウ）
    End Class

    ''' <summary>
    ''' Only CsuRegist_Request uses this model, as renrakusaki, so for registration the zip sits
    ''' inside the contact object.
    ''' </summary>
    Public Class ContactModel    '連絡先モデル
        Public Property zip As String            '郵便番号（例：123-4567）
        Public Property jusho_1 As String        '住所１
        Public Property jusho_2 As String        '住所２
        Public Property jusho_sonota_1 As String '住所その他１
        Public Property jusho_sonota_2 As String '住所その他２
        Public Property tel As String            '電話番号（例：098-876-5432）
        Public Property mobile As String         '携帯番号（例：090-1234-5678）
        Public Property fax As String            'FAX番号（例：098-876-5432）
        Public Property email As String          'Email（例：aaa@gmail.com）
    End Class

#End Region

#Region "連携 - 利用者"

#Region "例：利利者検索"
    Public Class CsuSearch_Request   '利用者検索モデル
        Public Property cloud_code As String          'クラウド契約コード（例：6000001）
        Public Property shimei As UserNameModel       '氏名
        ''' <summary>
        ''' Held as text: nothing in the callers parses or checks the date, so it is sent in
        ''' whatever format the caller supplies.
        ''' </summary>
        Public Property seinen_gappi As String       '生年月日（例：1904/01/01）
        Public Property seibetsu As String            '性別（例：男）
        ''' <summary>
        ''' Unlike registration, search sends zip at the top level of the request rather than inside
        ''' a ContactModel.
        ''' </summary>
        Public Property zip As String                '郵便番号（例：123-4567）
    End Class
#End Region

    Public Class CsuSearch_Response  '利用者検索モデル応答
        Inherits BaseResponse
        'baseからの継承
        Public Property response_code As String       '処理結果（成功時：OK、エラー時：NG）
        ''' <summary>
        ''' When the call fails, RenkeiRiyosha.CsuSearchAsync sets response_code to NG and puts the
        ''' exception message here if this is still blank.
        ''' </summary>
        Public Property response_message As String    '応答メッセージ（エラー時のメッセージ）
        'baseからの継承
        Public Property list As List(Of TmRiyosha)     '利用者マスタモデル 
    End Class

#Region "例：利利者登録"
    Public Class CsuRegist_Request   '利用者登録モデル
        Public Property cloud_code As String          'クラウド契約コード（例：6000001）
        Public Property shimei As UserNameModel       '氏名
        Public Property seinen_gappi As String        '生年月日（例：1904/01/01）
        Public Property seibetsu As String            '性別（例：男）
        Public Property renrakusaki As ContactModel   '連絡先
    End Class
#End Region

    Public Class CsuRegist_Response  '利用者登録
        Inherits BaseResponse
        'baseからの継承
        Public Property response_code As String       '処理結果（成功時：OK、エラー時：NG）
        Public Property response_message As String    '応答メッセージ（エラー時のメッセージ）
        'baseからの継承
        Public Property tm_riyosha_id As String        '登録した利用者マスタID
    End Class


#Region "例：利利者一括登録・更新"
    ''' <summary>
    ''' Carries the contract code and two IDs, which CsuBundleAsync copies in unchanged.
    ''' </summary>
    Public Class CsuBundle_Request     '利用者一括登録・更新モデル
        Public Property cloud_code As String      'クラウド契約コード（例：6000001）
        Public Property tm_riyosha_id As String   '利用者マスタID
        Public Property fc_riyosha_id As String   '利用者ID
    End Class
#End Region

    ''' <summary>
    ''' Adds no fields of its own, so the outcome can be read only from response_code and
    ''' response_message.
    ''' </summary>
    Public Class CsuBundle_Response    '利用者一括登録・更新モデル応答
        Inherits BaseResponse
        'baseからの継承
        Public Property response_code As String       '処理結果（成功時：OK、エラー時：NG）
        Public Property response_message As String    '応答メッセージ（エラー時のメッセージ）
        'baseからの継承
    End Class


#Region "例：利利者メールアドレス連携"
    Public Class CsuBundle_SA_Request    '利用者メールアドレス連携モデル
        Public Property cloud_code As String      'クラウド契約コード（例：6000001）
        Public Property tm_riyosha_id As String   '利用者マスタID
        Public Property sa_riyosha_id As String   '利用者メールアドレスID
    End Class
#End Region

    ''' <summary>
    ''' Like CsuBundle_Response, it reports only the outcome code and message.
    ''' </summary>
    Public Class CsuBundle_SA_Response   '利用者メールアドレス連携モデル応答
        Inherits BaseResponse
        'baseからの継承
        Public Property response_code As String       '処理結果（成功時：OK、エラー時：NG）
        Public Property response_message As String    '応答メッセージ（エラー時のメッセージ）
        'baseからの継承
    End Class

#End Region

#Region "連携 - スタッフ"

#Region "例：スタッフ情報取得"
    Public Class GetStaffInfo_Request   'スタッフ情報取得モデル
        Public Property cloud_code As String          'クラウド契約コード（例：6000001）
        Public Property cloud_id As String            'クラウドID（例：A0001）
    End Class
#End Region

    ''' <summary>
    ''' Returned by RenkeiStaff.GetStaffInfoAsync. The staff fields stay Nothing when the call
    ''' fails, because that path sets only response_code and response_message.
    ''' </summary>
    Public Class GetStaffInfo_Response   'スタッフ情報取得モデル応答
        Inherits BaseResponse
        'baseからの継承
        Public Property response_code As String       '処理結果（成功時：OK、エラー時：NG）
        Public Property response_message As String    '応答メッセージ（エラー時のメッセージ）
        'baseからの継承
        Public Property cloud_id As String            'クラウドID（例：A0001）
        Public Property sei As String                 '姓（例：山田）
        Public Property mei As String                 '名（例：太郎）
        Public Property sei_kana As String            '姓カナ（例：ヤマダ）
        Public Property mei_kana As String            '名カナ（例：タロウ）
        Public Property zip As String                 '郵便番号（例：9020000）
        Public Property fc_riyosha_id As String       '利用者ID
    End Class

#End Region

End Namespace

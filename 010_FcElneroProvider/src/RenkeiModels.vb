''' <summary>
''' Groups the request and response shapes that RenkeiRiyosha and RenkeiStaff serialize to and from
''' JSON with Newtonsoft.Json. Each public field name, such as cloud_code or tm_riyosha_id, appears
''' unchanged as a JSON key.
''' </summary>
Public Class RenkeiModels
#Region "利用者紐づけ"
    ''' <summary>
    ''' CsuSearch fills only the kana parts of shimei. Fields left unset are still serialized, as
    ''' null.
    ''' </summary>
    Public Class CsuSearch_Request ' 利用者紐づけ検索要求
        Public cloud_code As String
        Public shimei As UserNameModel
        Public seinen_gappi As String
        Public seibetsu As String
        Public zip As String
    End Class
    ''' <summary>
    ''' Holds the list of candidate records. response_code and response_message come from
    ''' CommonResponseModel.
    ''' </summary>
    Public Class CsuSearch_Response  ' 利用者紐づけ検索結果
        Inherits CommonResponseModel
        Public riyosha_list As List(Of CsuSearchResultModel)
    End Class
    ''' <summary>
    ''' Unlike the search request, this carries a full renrakusaki contact block instead of a bare
    ''' zip.
    ''' </summary>
    Public Class CsuRegist_Request ' 利用者紐づけ登録要求
        Public cloud_code As String
        Public shimei As UserNameModel
        Public seinen_gappi As String
        Public seibetsu As String
        Public renrakusaki As ContactModel
    End Class
    Public Class CsuRegist_Response  ' 利用者紐づけ登録結果
        Inherits CommonResponseModel
        Public tm_riyosha_id As String
    End Class
    ''' <summary>
    ''' Links the record named by tm_riyosha_id to fc_riyosha_id. The SA variant sends sa_riyosha_id
    ''' in its place.
    ''' </summary>
    Public Class CsuBundle_Request ' 利用者紐づけ処理要求
        Public cloud_code As String
        Public tm_riyosha_id As String
        Public fc_riyosha_id As String
    End Class
    ''' <summary>
    ''' Carries only the common response_code and response_message.
    ''' </summary>
    Public Class CsuBundle_Response  ' 利用者紐づけ処理結果
        Inherits CommonResponseModel
    End Class
    ' 新規.SA利用者紐づけ
    Public Class CsuBundle_SA_Request ' 利用者紐づけ(SA連携)要求
        Public cloud_code As String
        Public tm_riyosha_id As String
        Public sa_riyosha_id As String
    End Class
    Public Class CsuBundle_SA_Response  ' 利用者紐づけ(SA連携)処理結果
        Inherits CommonResponseModel
    End Class
#End Region
#Region "職員紐づけ"
    ''' <summary>
    ''' Carries a list of cloud_id and staff_id pairs together with the name, dates and contact
    ''' block.
    ''' </summary>
    Public Class StaffRegist_Request ' 職員紐づけ登録要求
        Public cloud_code As String
        Public cloud_staff_list As List(Of CloudStaffModel)
        Public shimei As UserNameModel
        Public seinen_gappi As String
        Public seibetsu As String
        Public saiyonen_gappi As String
        Public renrakusaki As ContactModel
    End Class
    Public Class StaffRegist_Response  ' 職員紐づけ登録結果
        Inherits CommonResponseModel
        Public tm_staff_id As String
    End Class
    Public Class StaffUpdate_Request ' 職員紐づけ更新要求
        Public cloud_code As String
        Public tm_staff_id As String 'TM職員ID
        ''' <summary>
        ''' Declared as a string, so whatever text the caller sets is sent as a JSON string, not as
        ''' a boolean.
        ''' </summary>
        Public is_update_cloud_staff_list As String
        Public cloud_staff_list As List(Of CloudStaffModel)
        Public shimei As UserNameModel
        Public seinen_gappi As String
        Public seibetsu As String
        Public saiyonen_gappi As String
        Public renrakusaki As ContactModel
    End Class
    Public Class StaffUpdate_Response  ' 職員紐づけ更新結果
        Inherits CommonResponseModel
    End Class
    ''' <summary>
    ''' Used by RenkeiStaff.GetStaffInfo; the matching records come back in staff_list.
    ''' </summary>
    Public Class GetStaffInfo_Request  ' 職員情報取得要求
        Public cloud_code As String
        Public cloud_id As String
    End Class
    Public Class GetStaffInfo_Response  ' 職員情報取得結果
        Inherits CommonResponseModel
        Public staff_list As List(Of GetStaffInfoResultModel)
    End Class
#End Region
#Region "structures"
    ''' <summary>
    ''' Shared name block. The RenkeiRiyosha search sets only sei_kana and mei_kana.
    ''' </summary>
    Public Class UserNameModel
        Public sei As String
        Public sei_kana As String
        Public mei As String
        Public mei_kana As String
    End Class
    Public Class ContactModel
        Public zip As String
        Public jusho_1 As String
        Public jusho_2 As String
        Public jusho_sonota_1 As String
        Public jusho_sonota_2 As String
        Public tel As String
        Public mobile As String
        Public fax As String
        Public email As String
    End Class
    Public Class CsuSearchResultModel
        Public tm_riyosha_id As String
        Public shimei As UserNameModel
        Public seinen_gappi As String
        Public seibetsu As String
        Public renrakusaki As ContactModel
    End Class
    Public Class CloudStaffModel
        Public cloud_id As String
        Public staff_id As String
    End Class
    Public Class GetStaffInfoResultModel
        Public tm_staff_id As String
        Public cloud_staff_list As List(Of CloudStaffModel)
        Public shimei As UserNameModel
        Public seinen_gappi As String
        Public seibetsu As String
        Public saiyonen_gappi As String
        Public renrakusaki As ContactModel
        Public update_datetime As String
    End Class
    ''' <summary>
    ''' Base for every response model here. Deserialization fills these two fields from the JSON
    ''' body and leaves them Nothing when the body lacks them.
    ''' </summary>
    Public Class CommonResponseModel
        Public response_code As String
        Public response_message As String
    End Class
#End Region
End Class

Partial Public Class c施設利用管理_New加算見直し_入所期間管理
    ''' <summary>
    ''' Marks how each reservation of the list (the month i対象年月 shows) begins and ends. One that
    ''' ends on the day another of the same resident begins is a room change (転室): it ends by 転室
    ''' and names the new bed, and the next begins by 転室 and carries the old bed and its start dates
    ''' of 初期加算 and 短期集中リハビリ. Any other start is an admission, any other end a discharge.
    ''' </summary>
    Public Shared Sub s_Set入退所または転室情報(ByVal i対象年月 As Integer, ByVal i予約リスト As List(Of cデータ_予約情報))
        For Each r As cデータ_予約情報 In i予約リスト
            r._pIs開始日は入所日 = True
            r._pIs開始日は転室日 = False
            r._pIs終了日は退所日 = True
            r._pIs終了日は転室日 = False
        Next
        For Each 前 As cデータ_予約情報 In i予約リスト
            For Each 次 As cデータ_予約情報 In i予約リスト
                If 前 Is 次 OrElse 前.FK_利用者 <> 次.FK_利用者 OrElse 前.終了日.Date <> 次.開始日.Date Then Continue For
                前._pIs終了日は退所日 = False
                前._pIs終了日は転室日 = True
                前._p転室先_部屋ベッド情報 = 次.FK_部屋コード
                次._pIs開始日は入所日 = False
                次._pIs開始日は転室日 = True
                次._p転室元_部屋ベッド情報 = 前.FK_部屋コード
                次._p転室元_初期加算開始日 = 前.初期加算_開始日
                次._p転室元_リハビリ起算日 = 前.短期集中リハビリ_開始日
            Next
        Next
    End Sub
End Class

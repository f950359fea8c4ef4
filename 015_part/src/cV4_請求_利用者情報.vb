Partial Public Class cV4_請求_利用者情報

    ''' <summary>
    ''' Raised by Make別表リスト when the total rows of the annex are built, unless the caller asks for no
    ''' completion event.
    ''' </summary>
    Public Event Notify合計行作成完了(sender As Object, e As EventArgs請求計算_完了イベント)

End Class

Partial Public Class cV4_請求_利用者情報

    ''' <summary>The rows Make提供票リスト made from DB提供票_月間_リスト (service and option rows).</summary>
    Public 提供票_月間スケジュールリスト As List(Of cV4_請求_基本)
    Public 提供票_画面または印刷用_リスト As List(Of cV4_提供票_画面や印刷など)
    Public 利用者請求書用_実績別表リスト As List(Of cV4_請求_基本)
    ''' <summary>The server time of the last read, compared with the records' update time before saving.</summary>
    Public DB読み込み更新チェック用時間 As Date
    Public 給付管理_作成区分 As String

    Public ReadOnly Property 請求年月_月末 As Date
        Get
            Return fc.d日付関係.月末(請求年月_月初)
        End Get
    End Property

    Private Function get月単位(ByVal iプランまたは実績 As en.プランまたは実績) As cV4_請求_月単位情報
        Return If(iプランまたは実績 = en.プランまたは実績.実績, DB月単位情報_実績, DB月単位情報_プラン)
    End Function
    Public Function get_月単位_ターミナルケア加算_開始日(ByVal iプランまたは実績 As en.プランまたは実績) As Date
        Return get月単位(iプランまたは実績).ターミナルケア加算_開始日
    End Function

End Class

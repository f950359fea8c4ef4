Partial Public Class cV4_請求_利用者情報

    ''' <summary>
    ''' Raised by Make別表リスト when the total rows of the annex are built, unless the caller asks for no
    ''' completion event.
    ''' </summary>
    Public Event Notify合計行作成完了(sender As Object, e As EventArgs請求計算_完了イベント)

End Class

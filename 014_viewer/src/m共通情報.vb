''' <summary>
''' Data the viewer's screens share.
''' </summary>
Module m共通情報
    ''' <summary>
    ''' The offices; LoadData fills the list every instance reads.
    ''' </summary>
    Public FC事業所情報データ As New cFC事業所データ
End Module

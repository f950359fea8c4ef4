''' <summary>
''' Leaves the caller's flag unchanged for every minor value.
''' </summary>
Module mBrivaria_タブ有効権限設定
    Public Sub Brivaria_タブ有効権限設定(minor As en.タブシート_番号, ByRef is有効権限あり As Boolean)
    End Sub
End Module

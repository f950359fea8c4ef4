''' <summary>
''' Shared constants: a JSON content type, OK/NG result codes and a default error message.
''' </summary>
Public Class RenkeiConst

    Public Const HEADER_TYPE = "application/json"
    Public Const RETURN_OK = "OK"
    Public Const RETURN_NG = "NG"
    Public Const ERROR_MES_DEFAULT = "正常に処理が終了しませんでした。"

End Class

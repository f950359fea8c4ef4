''' <summary>
''' The resident's precautions: the rows of T_利用者情報_注意事項 (cデータ_利用者_注意事項), the latest first; the print
''' button prints them through their print dialog (c印刷_利用者情報_注意事項).
''' </summary>
Public Class c利用者_注意事項
    Inherits c画面_利用者_行一覧(Of f利用者_注意事項, cデータ_利用者_注意事項)

    Public Sub New()
        MyBase.New("T_利用者情報_注意事項")
        AddHandler クライアントForm.btn印刷.Click, Sub() Call New c印刷_利用者情報_注意事項(クライアントForm, Selected利用者Key, True).DoPrint()
    End Sub

    Protected Overrides ReadOnly Property 並び順 As String
        Get
            Return "[年月日] Desc, [Seq番号] Desc"
        End Get
    End Property
    Protected Overrides Function 行の表示(ByVal iData As cデータ_利用者_注意事項) As String
        Return fc.d日付関係.西暦YMD(iData.年月日) & " " & iData.分類 & " " & Replace(Replace(iData.内容, vbCr, ""), vbLf, " ")
    End Function

    ''' <summary>
    ''' The date and the text are needed.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        If mAdo.isNullDate(mData.年月日) Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "年月日")
            Return False
        ElseIf mData.内容 = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "内容")
            Return False
        End If
        Return True
    End Function
End Class

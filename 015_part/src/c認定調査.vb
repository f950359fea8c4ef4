''' <summary>
''' The resident's certification surveys: the rows of T_利用者情報_認定調査票 (cデータ_認定調査), the latest first; 印刷
''' prints the chosen one (概況, 基本調査, 特記事項) to the preview.
''' </summary>
Public Class c認定調査
    Inherits c画面_利用者_行一覧(Of f認定調査, cデータ_認定調査)

    Public Sub New()
        MyBase.New("T_利用者情報_認定調査票")
    End Sub

    Protected Overrides ReadOnly Property 並び順 As String
        Get
            Return "[作成年月日] Desc, [作成番号] Desc"
        End Get
    End Property
    Protected Overrides Function 行の表示(ByVal iData As cデータ_認定調査) As String
        Return fc.d日付関係.西暦YMD(iData.作成年月日) & " " & iData.作成番号 & " " & iData.P11_実施場所
    End Function

    Public Overrides Function InvokePrintData() As Boolean
        Dim pv As New c印刷プレビュー(en.印刷_方向.縦, "認定調査票")
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        mData.PrintData(m印刷処理.PrintDataListOfList)
        pv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        Return True
    End Function

    ''' <summary>
    ''' The date of the survey is needed.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        If mAdo.isNullDate(mData.作成年月日) Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "作成年月日")
            Return False
        End If
        Return True
    End Function
End Class

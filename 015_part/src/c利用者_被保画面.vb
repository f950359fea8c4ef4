''' <summary>
''' The resident's insurance certificates: the rows of M_利用者情報_被保険者証 (cデータ_利用者_被保), newest first.
''' </summary>
Public Class c利用者_被保画面
    Inherits c画面_利用者_行一覧(Of f利用者_被保画面, cデータ_利用者_被保)

    Public Sub New()
        MyBase.New("M_利用者情報_被保険者証")
    End Sub

    Protected Overrides ReadOnly Property 並び順 As String
        Get
            Return "[表示_有効期間_開始] Desc, [表示_有効期間_終了] Desc"
        End Get
    End Property
    Protected Overrides Function 行の表示(ByVal iData As cデータ_利用者_被保) As String
        Return fc.d日付関係.西暦YMD(iData.表示_有効期間_開始) & "～" & fc.d日付関係.西暦YMD(iData.表示_有効期間_終了) & " " & iData.要介護状態区分等 & " " & iData.保険者番号 & " " & iData.被保険者番号
    End Function

    ''' <summary>
    ''' The insurer's number, the insured's number and the displayed period are needed, in screen order.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            If .保険者番号 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "保険者番号")
                Return False
            ElseIf .被保険者番号 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "被保険者番号")
                Return False
            ElseIf mAdo.isNullDate(.表示_有効期間_開始) OrElse mAdo.isNullDate(.表示_有効期間_終了) Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "有効期間")
                Return False
            End If
        End With
        Return True
    End Function
End Class

''' <summary>
''' The resident's burden rows: the rows of T_利用者情報_負担額 (cデータ_利用者_負担), the latest period first.
''' </summary>
Public Class c利用者_負担画面
    Inherits c画面_利用者_行一覧(Of f利用者_負担画面, cデータ_利用者_負担)

    Public Sub New()
        MyBase.New("T_利用者情報_負担額")
    End Sub

    Protected Overrides ReadOnly Property 並び順 As String
        Get
            Return "[有効期間_開始] Desc, [有効期間_終了] Desc"
        End Get
    End Property
    Protected Overrides Function 行の表示(ByVal iData As cデータ_利用者_負担) As String
        Return fc.d日付関係.西暦YMD(iData.有効期間_開始) & "～" & fc.d日付関係.西暦YMD(iData.有効期間_終了) & " " & iData.制度
    End Function

    ''' <summary>
    ''' The scheme and the period are needed.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            If .制度 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "制度")
                Return False
            ElseIf mAdo.isNullDate(.有効期間_開始) OrElse mAdo.isNullDate(.有効期間_終了) Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "有効期間")
                Return False
            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' A row without an insurer takes the resident's latest certificate's, as the public-fund sheet does.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        If "" = mData.保険者番号 Then
            Dim hur本人 As cCashHokensyo = mCashManager.Get利用者情報(Selected利用者Key).GetHokensyoInf(#12/31/2099#, False, "")
            mData.保険者番号 = hur本人.HokensyaNo
            mData.被保険者番号 = hur本人.HihoNo
        End If
        MyBase.InvokeData2Screen()
    End Sub
End Class

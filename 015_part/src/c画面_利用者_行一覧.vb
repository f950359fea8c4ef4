''' <summary>
''' A resident's sheet of several rows of one table (TData, bound to the tagged controls of a plain f利用者_行一覧 form):
''' the rows of the resident picked in the side resident list, in the form's list; a new row is the resident's.
''' </summary>
Public MustInherit Class c画面_利用者_行一覧(Of TForm As {f利用者_行一覧, New}, TData As {cデータ_基本, New})
    Inherits c画面_行一覧(Of TForm, TData)
    Private mOld_PK_Riyosya As String = ""

    Protected Sub New(ByVal iTblName As String)
        MyBase.New(iTblName)
    End Sub

    Protected Overrides ReadOnly Property リスト As ListBox
        Get
            Return クライアントForm.lst行
        End Get
    End Property
    Protected Overrides ReadOnly Property 検索条件 As String
        Get
            Return mV4_Ado.SQL_検索_FK_利用者(Selected利用者Key)
        End Get
    End Property
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mOld_PK_Riyosya = Selected利用者Key
        MyBase.クライアントForm_Myプログラム開始()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>A row belongs to the resident the side list picked.</summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        InvokeScreen2Data = MyBase.InvokeScreen2Data()
        If mData.更新キー = "" Then GetType(TData).GetField("FK_利用者").SetValue(mData, Selected利用者Key)
    End Function

    ''' <summary>The side list gives the resident's key: the sheet shows that resident's rows.</summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If "" = PK_Riyosya OrElse mOld_PK_Riyosya = PK_Riyosya Then Exit Sub
        Clear選択()
        クライアントForm_Myプログラム開始()
    End Sub
End Class

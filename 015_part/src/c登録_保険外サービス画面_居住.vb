Imports FCLib

''' <summary>
''' The 居住 page of the services outside the insurance: the charges of M_登録情報_居住サービス (cデータ_登録_有料サービス)
''' as its cache holds them (the invalid ones too), in their order, in the form's list; each save or delete renews the
''' cache.
''' </summary>
Public Class c登録_保険外サービス画面_居住
    Inherits c画面_行一覧(Of f登録_保険外サービス画面_居住, cデータ_登録_有料サービス)

    Public Sub New()
        MyBase.New(cデータ_登録_有料サービス._TBL名)
        With クライアントForm
            For Each v As cデータ_登録_有料サービス.en課金単位 In {cデータ_登録_有料サービス.en課金単位.月単位, cデータ_登録_有料サービス.en課金単位.日単位, cデータ_登録_有料サービス.en課金単位.随時}
                .cmb課金単位.Items.Add(New cComboData(CInt(v) & "." & v.ToString, CInt(v) & "." & v.ToString))
            Next
            For Each v As cデータ_登録_有料サービス.en料金計算単位 In {cデータ_登録_有料サービス.en料金計算単位.固定, cデータ_登録_有料サービス.en料金計算単位.指定}
                .cmb料金計算単位.Items.Add(New cComboData(CInt(v) & "." & v.ToString, CInt(v) & "." & v.ToString))
            Next
        End With
        cデータ_登録_有料サービス.CreateCash(True)
    End Sub

    Protected Overrides ReadOnly Property リスト As ListBox
        Get
            Return クライアントForm.lst居住サービス
        End Get
    End Property
    Protected Overrides ReadOnly Property 並び順 As String
        Get
            Return "[表示順SEQ番号]"
        End Get
    End Property
    Protected Overrides Function 行リスト() As IEnumerable(Of cデータ_登録_有料サービス)
        Return cデータ_登録_有料サービス.SortedList(cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象, True)
    End Function
    Protected Overrides Function 行の表示(ByVal iData As cデータ_登録_有料サービス) As String
        Return iData.課金コード & " " & iData.課金名称
    End Function

    ''' <summary>
    ''' The code (the cache's key: one charge a code) and the name are needed.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            If .課金コード = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "課金コード")
                クライアントForm.txt課金コード.Focus()
                Return False
            ElseIf .更新キー <> cデータ_登録_有料サービス.Find(.課金コード).更新キー Then
                PropMsg.Show("8101", MsgBoxStyle.OkOnly, "課金コード[" & .課金コード & "]")
                クライアントForm.txt課金コード.Focus()
                Return False
            ElseIf .課金名称 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "課金名称")
                クライアントForm.txt課金名称.Focus()
                Return False
            End If
        End With
        Return True
    End Function
End Class

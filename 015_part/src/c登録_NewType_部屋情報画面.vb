' Lists the rows of M_登録情報_部屋 in the form's room list lst部屋, ordered by 表示用通番 and shown as code
' and name; the inherited list screen loads a picked row and handles add, save and delete.
' MyBase.New runs first, so クライアントForm exists before the residence-type combo is filled.
Imports FCLib

''' <summary>
''' The room registration screen: the rows of M_登録情報_部屋 (cデータ_NewType_登録_部屋情報) in their order of
''' registration (表示用通番), in the form's room list.
''' </summary>
Partial Public Class c登録_NewType_部屋情報画面
    Inherits c画面_行一覧(Of f登録_NewType_部屋情報画面, cデータ_NewType_登録_部屋情報)
    Public Const DB_TBL_NAME As String = "M_登録情報_部屋"

    Public Sub New()
        MyBase.New(DB_TBL_NAME)
        ' The combo's order is a blank entry first, then the kinds in the order written below;
        ' each item's key is the enum's integer as text.
        With クライアントForm.cmb居住区分.Items
            .Add(New cComboData("", ""))
            For Each v As cデータ_NewType_登録_部屋情報.en部屋情報_居住区分 In {cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.従来型個室, cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.多床室,
                    cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.認知症専門棟個室, cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.認知症専門棟多床室,
                    cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.ユニット型個室, cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.ユニット型準個室,
                    cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.ユニット型準従来個室, cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.従来型多床室,
                    cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.従来型準個室}
                ' For a kind whose integer value is 3, the item shows the kind's name and keeps
                ' "3" as its key.
                .Add(New cComboData(v.ToString, CStr(CInt(v))))
            Next
        End With
    End Sub

    Protected Overrides ReadOnly Property リスト As ListBox
        Get
            Return クライアントForm.lst部屋
        End Get
    End Property
    Protected Overrides ReadOnly Property 並び順 As String
        Get
            Return "[表示用通番]"
        End Get
    End Property
    Protected Overrides Function 行の表示(ByVal iData As cデータ_NewType_登録_部屋情報) As String
        Return iData.コード & " " & iData.部屋名称
    End Function

    ''' <summary>
    ''' The code's first four characters (kind, floor, …) and the name are needed.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' Len counts characters, so a three-character code such as "A12" fails here, before the
        ' name is checked.
        If Len(mData.コード) < 4 Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "コード(4桁)")
            クライアントForm.txtコード.Focus()
            Return False
        ElseIf mData.部屋名称 = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "部屋名称")
            クライアントForm.txt部屋名称.Focus()
            Return False
        End If
        Return True
    End Function
End Class

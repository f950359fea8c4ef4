' Runs the staff-comment screen for the selected resident. The constructor builds the form,
' registers it with Run, builds the control list, sets context menus for the table and creates the
' data object from that list. InvokeMakeList loads the resident's records and InvokeMakeListData
' captions each one for the selection combo. InvokeData2Screen and InvokeScreen2Data let the base
' class handle the other fields first, then move the comment rows between the record and the row
' panel.
Imports FCLib

''' <summary>
''' R4 専門職コメント: the selected resident's staff comments (T_施設利用管理_R4_3_専門職コメント) picked in
''' cmbアセスメント作成日, each with its comment rows (…行) in the row panel, as the other R4 screens join theirs.
''' </summary>
Public Class cR4_3_専門職コメント
    Inherits c島村_画面_基本_パターン01
    Public Const DB_TBL_NAME As String = "T_施設利用管理_R4_3_専門職コメント"
    Private WithEvents クライアントForm As fR4_3_専門職コメント
    Private mData As cデータ_R4_3_専門職コメント

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return Me.クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As ComboBox
        Get
            Return Me.クライアントForm.cmbアセスメント作成日
        End Get
    End Property

    Public Sub New()
        Me.クライアントForm = New fR4_3_専門職コメント

        ' The one-slot array holds the vertical page button and is filled before CreateControlList
        ' runs.
        ReDim m無視するコントロール(0)
        Me.m無視するコントロール(0) = Me.クライアントForm.MyR4_verticalPageButtion1
        Me.AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim CtlItems As List(Of cItemData) = MyBase.CreateControlList()
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, CtlItems)

        Me.mData = New cデータ_R4_3_専門職コメント(CtlItems, DB_TBL_NAME)
    End Sub

    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        ' A Nothing resident key becomes empty and single quotes are doubled for the SQL literal;
        ' the highest 個人作成番号 comes first.
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_R4_3_専門職コメント)(DB_TBL_NAME, $"[FK_利用者] = '{If(mFirstCare_共通情報.Selected利用者Key, "").Replace("'", "''")}'", "[個人作成番号] desc", "")
        MyBase.InvokeMakeList()
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As FCLib.cComboData
        Dim data As cデータ_R4_3_専門職コメント = d
        ' "0#" pads the number to two digits (3 gives "03"), parts are joined with full-width
        ' spaces, and 更新キー is the item's value.
        Return New FCLib.cComboData($"{Format(data.個人作成番号, "0#")}　ID{data.PK_作成ID_入所前}　{cBrivariaMethods.Get和暦YMD_Null文字返却(data.年月日, "")}", data.更新キー)
    End Function

    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As DateTime, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本, ByVal NewSisetuK1Data As cデータ_施設計画書_計画書1)
        ' A new sheet takes the chosen date as both its base date and its date.
        mData.作成基準日 = NewDate
        mData.年月日 = NewDate
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
    End Sub

    Public Overrides Sub 新規作成のデータ複写後の処理()
        ' Only 作成基準日 is reset after the copy; 年月日 keeps the copied value.
        mData.作成基準日 = NewDate
    End Sub

    ''' <summary>The sheet's 担当者ID combo lists the valid staff, as its comment rows' combos do.</summary>
    Public Overrides Sub bcInitCombo(combo As ComboBox)
        MyBase.bcInitCombo(combo)
        ' CStr of a Nothing tag gives "", so InStr returns 0 and any combo without "担当者ID" keeps
        ' what the base class filled.
        If combo Is Nothing OrElse InStr(CStr(combo.Tag), "担当者ID") = 0 Then Return
        combo.Items.Clear()
        ' The blank first item lets the sheet have no staff.
        combo.Items.Add(New cComboData("", ""))
        For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho
            ' Only staff with IsYuko are listed, shown as surname and given name with SyokuinCode
            ' as the value.
            If s IsNot Nothing AndAlso s.IsYuko Then combo.Items.Add(New cComboData(s.Sei & " " & s.Mei, s.SyokuinCode))
        Next
    End Sub

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With Me.クライアントForm
            ' Any edit in the row panel counts as a change to the record.
            AddHandler .My詳細行パネル_R4_3_専門職コメント1.TextChanged, AddressOf Event_値変更
        End With
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With Me.クライアントForm
            .My詳細行パネル_R4_3_専門職コメント1.行Data2Screen(mData.データ行リスト.ToArray, False)
        End With
        ' Filling the rows raises TextChanged into Event_値変更, so the update flag is cleared afterwards.
        IsUpdate = False
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' A base failure returns before the rows are rebuilt, so the record's row list stays as it
        ' was.
        If MyBase.InvokeScreen2Data() = False Then
            Return False
        End If
        With Me.クライアントForm
            ' The record's row list is rebuilt from the screen, sort numbers 1… in screen order.
            mData.データ行リスト = New List(Of cデータ_R4_3_専門職コメント行)
            Dim cnt As Integer = 1
            For Each d As cデータ_R4_3_専門職コメント行 In .My詳細行パネル_R4_3_専門職コメント1.行Screen2Data()
                d.ソート番号 = cnt
                mData.データ行リスト.Add(d)
                cnt += 1
            Next
        End With
        Return True
    End Function
End Class

' Screen controller for the provisional care plan. The constructor creates fR4_5_暫定ケアプラン,
' registers it in Run, builds the control list and creates mData from it. InvokeMakeList loads the
' selected user's plans and their 判定会議 records; the meeting dates then label each plan in the
' selector. InvokeData2Screen and InvokeScreen2Data move detail rows between the shared
' cデータ_R4_5_暫定ケアプラン.データ内容リスト and the row panel. Size changes in that panel resize the surrounding
' group boxes.
Imports FCLib
Public Class cR4_5_暫定ケアプラン
    Inherits c島村_画面_基本_パターン01
    Public Const DB_TBL_NAME As String = "T_施設利用管理_R4_5_暫定ケアプラン"
    Private WithEvents クライアントForm As fR4_5_暫定ケアプラン
    Private mData As cデータ_R4_5_暫定ケアプラン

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
        'クライアントform作成
        Me.クライアントForm = New fR4_5_暫定ケアプラン

        '初期表示タブページの入力チェックされるコントロールをクリアした初期状態のコントロールリストを作成してセットする
        ReDim m無視するコントロール(0)
        Me.m無視するコントロール(0) = Me.クライアントForm.MyR4_verticalPageButtion1
        Me.AddHandler_Sub()
        ' The form is registered in Run before the control list and data module are built from it.
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim CtlItems As List(Of cItemData) = MyBase.CreateControlList()
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, CtlItems)

        'データモジュール作成
        Me.mData = New cデータ_R4_5_暫定ケアプラン(CtlItems, DB_TBL_NAME)
    End Sub

    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        ' Single quotes in the user key are doubled so they cannot end the SQL literal, and a
        ' missing key becomes an empty string.
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_R4_5_暫定ケアプラン)(DB_TBL_NAME, $"[FK_利用者] = '{If(mFirstCare_共通情報.Selected利用者Key, "").Replace("'", "''")}'", "[個人作成番号] desc", "")
        mView判定会議List = cデータ_基本.MakeList(Of cデータ_R4_4_判定会議)("T_施設利用管理_R4_4_判定会議", $"[FK_利用者] = '{If(mFirstCare_共通情報.Selected利用者Key, "").Replace("'", "''")}'", "[個人作成番号] desc", "")
        MyBase.InvokeMakeList()
    End Sub

    ''' <summary>
    ''' Reads mView判定会議List, so InvokeMakeList must run first. If no meeting matches, day stays at
    ''' its default value. Example: 個人作成番号 3 formats as "03" through "0#", followed by the ID and
    ''' the meeting date in 和暦.
    ''' </summary>
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As FCLib.cComboData
        Dim data As cデータ_R4_5_暫定ケアプラン = d
        Dim day As DateTime
        For Each r As cデータ_R4_4_判定会議 In mView判定会議List
            If r.PK_作成ID_入所前 = data.PK_作成ID_入所前 Then
                day = r.開催日
                Exit For
            End If
        Next
        Return New FCLib.cComboData($"{Format(data.個人作成番号, "0#")}　ID{data.PK_作成ID_入所前}　{cBrivariaMethods.Get和暦YMD_Null文字返却(day, "")}", data.更新キー)
    End Function

    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As DateTime, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本, ByVal NewSisetuK1Data As cデータ_施設計画書_計画書1)
        mData.作成基準日 = NewDate
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
    End Sub

    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            mData.作成基準日 = NewDate
        End With
    End Sub

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .My詳細行パネル_R4_暫定ケアプラン_内容1.TextChanged, AddressOf Event_値変更
            AddHandler .My詳細行パネル_R4_暫定ケアプラン_内容1.SizeChanged, AddressOf クライアントForm_Controls_SizeChanged
        End With
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With Me.クライアントForm
            ' Rows come from the shared list that cデータ_R4_5_暫定ケアプラン.LoadData fills. IsUpdate is
            ' reset afterwards, so the freshly loaded screen starts unmodified.
            .My詳細行パネル_R4_暫定ケアプラン_内容1.行Data2Screen(cデータ_R4_5_暫定ケアプラン.データ内容リスト.ToArray, False)
        End With
        IsUpdate = False
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        If MyBase.InvokeScreen2Data() = False Then
            Return False
        End If
        With Me.クライアントForm
            ' The shared list is replaced, and ソート番号 is renumbered 1, 2, 3… in panel order, so
            ' saved order always matches on-screen order.
            cデータ_R4_5_暫定ケアプラン.データ内容リスト = New List(Of cデータ_R4_5_暫定ケアプラン_内容)
            Dim cnt As Integer = 1
            For Each d As cデータ_R4_5_暫定ケアプラン_内容 In .My詳細行パネル_R4_暫定ケアプラン_内容1.行Screen2Data()
                d.ソート番号 = cnt
                cデータ_R4_5_暫定ケアプラン.データ内容リスト.Add(d)
                cnt += 1
            Next
        End With
        Return True
    End Function

    Private Sub クライアントForm_Controls_SizeChanged(sender As Object, e As EventArgs)
        With クライアントForm
            ' Example: a panel height of 200 gives gbケアプラン a height of 250, and gbサービスの提供 then
            ' starts 260 below gbケアプラン's top.
            .gbケアプラン.Height = .My詳細行パネル_R4_暫定ケアプラン_内容1.Height + 50
            .gbサービスの提供.Top = .gbケアプラン.Top + .gbケアプラン.Height + 10
        End With
    End Sub

    ''' <summary>
    ''' Filled by InvokeMakeList with the selected user's 判定会議 records, newest 個人作成番号 first.
    ''' </summary>
    Private mView判定会議List() As cデータ_R4_4_判定会議


End Class

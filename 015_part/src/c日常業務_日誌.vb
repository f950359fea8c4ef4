Imports FCLib

''' <summary>
''' The work journal (業務日誌) of the staff member chosen in the staff list: that staff member's journals listed
''' newest first (date and number of the day); the chosen one's rows (My日常業務_日誌_パネル, item and content) are
''' shown, added, taken off and saved with the header (cデータ_日常業務_日誌_基本 numbers it under the lock); 新規
''' starts one on the date of the new-record dialog, from the template chosen there, else with empty rows.
''' </summary>
Public Class c日常業務_日誌
    Inherits c島村_画面_基本_パターン01

    Private WithEvents クライアントForm As f日常業務_日誌
    Private mData As cデータ_日常業務_日誌_基本

    Public Sub New()
        ' The journal page writes journals: its rows take input (0 is the read-only viewing of a printed plan).
        m日誌作成モード = 1
        mIs日誌_ひな型作成モード = False
        クライアントForm = New f日常業務_日誌
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_日常業務_日誌_基本(CreateControlList(), "T_日常業務_業務日誌_基本")
        With クライアントForm
            AddHandler .btn行追加.Click, AddressOf .My日常業務_日誌_パネル1.行追加
            AddHandler .btn行削除.Click, AddressOf .My日常業務_日誌_パネル1.行削除
            AddHandler .My日常業務_日誌_パネル1.TextChanged, Sub() IsUpdate = True
        End With
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.職員情報リスト
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As ComboBox
        Get
            Return クライアントForm.cmb作成日
        End Get
    End Property

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    ''' <summary>The chosen staff member's journals (not templates: those have no template number), newest first.</summary>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        Dim list As New List(Of cデータ_日常業務_日誌_基本)
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs(mAdo.AdoMakeSqlSelectAll("T_日常業務_業務日誌_基本", "[職員コード] = @p0 And [ひな型番号] Is Null Order By [年月日] Desc, [作成番号] Desc", False), mFirstCare_共通情報.Selected職員Key)
        Do Until ado.EOF
            Dim d As New cデータ_日常業務_日誌_基本
            d.LoadData_Ado(ado)
            list.Add(d)
            ado.MoveNext()
        Loop
        mViewList = list.ToArray
        クライアントForm.lbl職員.Text = mCashManager.Get職員情報(mFirstCare_共通情報.Selected職員Key).氏名
        MyBase.InvokeMakeList()
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim n As cデータ_日常業務_日誌_基本 = DirectCast(d, cデータ_日常業務_日誌_基本)
        Return New cComboData(fc.d日付関係.和暦YMD(n.年月日, False) & " (" & n.作成番号 & ")", n.更新キー)
    End Function

    ''' <summary>A journal is a staff member's: one must be chosen in the staff list.</summary>
    Public Overrides Function 新規ボタンClick時_判定() As Boolean
        If mFirstCare_共通情報.Selected職員Key = "" Then
            MsgBox("職員が選択されていません。")
            Return True
        End If
        Return False
    End Function

    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本, ByVal NewSisetuK1Data As cデータ_施設計画書_計画書1)
        mData.ClearData()
        mData.年月日 = NewDate
        mData.職員コード = mFirstCare_共通情報.Selected職員Key
        mData.姓名 = mCashManager.Get職員情報(mData.職員コード).氏名
        mData.ひな型番号 = If(Newひな型 Is Nothing, 0, Newひな型.ひな型番号)
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With クライアントForm.My日常業務_日誌_パネル1
            If mData.更新キー = "" AndAlso mData.ひな型番号 > 0 Then
                .新規日誌作成時_ひな型データセット(mData)
            Else
                ' Each row keeps the record its controls are bound to (made with the row) and takes the loaded row's values.
                .行ClearData()
                For Each d As cデータ_日常業務_日誌_詳細 In If(mData.詳細_日常業務_日誌行データ, {})
                    .行追加(Me, EventArgs.Empty)
                    Dim r = .画面_Pnl追加行.Controls.OfType(Of My日常業務_日誌_行).Last
                    cデータ_基本.CopyTo(d, r.mData)
                    r.Data2Screen()
                Next
            End If
        End With
        クライアントForm.lbl年月日.Text = If(mAdo.isNullDate(mData.年月日), "", fc.d日付関係.和暦YMD(mData.年月日, False))
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        If Not MyBase.InvokeScreen2Data() Then Return False
        With クライアントForm.My日常業務_日誌_パネル1
            Dim rows = .行Screen2Data().Cast(Of cデータ_日常業務_日誌_詳細).ToArray
            For i As Integer = 0 To rows.Length - 1
                rows(i).詳細番号 = i + 1
            Next
            mData.詳細_日常業務_日誌行データ = rows
            mData.削除行データ = .削除行データ
        End With
        Return True
    End Function
End Class

''' <summary>The work journal page: the staff member, the journal chosen, its date, its rows and the buttons.</summary>
Public Class f日常業務_日誌
    Inherits Form

    Friend WithEvents lbl職員 As New Label With {.Location = New Point(12, 12), .Size = New Size(200, 24)}
    Friend WithEvents cmb作成日 As New ComboBox With {.Location = New Point(220, 10), .Size = New Size(220, 24), .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents lbl年月日 As New Label With {.Location = New Point(450, 12), .Size = New Size(160, 24)}
    Friend WithEvents My日常業務_日誌_パネル1 As New My日常業務_日誌_パネル With {.Location = New Point(12, 44)}
    Friend WithEvents btn新規 As New Button With {.Text = "新規", .Tag = "新規"}
    Friend WithEvents btn保存 As New Button With {.Text = "保存", .Tag = "保存"}
    Friend WithEvents btn削除 As New Button With {.Text = "削除", .Tag = "削除"}
    Friend WithEvents btn行追加 As New Button With {.Text = "行追加"}
    Friend WithEvents btn行削除 As New Button With {.Text = "行削除"}

    Public Sub New()
        ClientSize = New Size(960, 640)
        My日常業務_日誌_パネル1._MyHeight = 520
        Controls.AddRange(New Control() {lbl職員, cmb作成日, lbl年月日, My日常業務_日誌_パネル1})
        Dim x As Integer = 12
        For Each b In {btn新規, btn保存, btn削除, btn行追加, btn行削除}
            b.SetBounds(x, 590, 90, 30)
            x += 100
            Controls.Add(b)
        Next
    End Sub
End Class

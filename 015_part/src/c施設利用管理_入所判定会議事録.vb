Imports FCLib

''' <summary>
''' 入所判定 会議録 (page 2): the judgment meetings' minutes on the form f施設管理_入所判定_議事録.
''' cmb判定会実施日時 lists the meetings (newest first); the one picked is shown in the tagged controls with the
''' results of that day's judgments (My判定会_結論_グループ, read-only); the tagged buttons add, save and delete.
''' The three page buttons open the judgment's pages; 印刷 prints the minutes (c印刷_施設利用管理_判定会議事録).
''' </summary>
Public Class c施設利用管理_入所判定会議事録
    Inherits c画面_基本

    Private WithEvents クライアントForm As f施設管理_入所判定_議事録
    Private mData As cデータ_施設利用管理_判定会議事録
    ''' <summary>Index-aligned with the items of cmb判定会実施日時.</summary>
    Private mViewList() As cデータ_施設利用管理_判定会議事録 = {}
    Private mIsDisableEvent As Boolean
    Private mSelectedIndex As Integer = 0

    Public Sub New()
        クライアントForm = New f施設管理_入所判定_議事録
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_施設利用管理_判定会議事録(CreateControlList(), cデータ_施設利用管理_判定会議事録.DB_TBL_NAME)
        With クライアントForm
            AddHandler .cmb判定会実施日時.SelectedIndexChanged, AddressOf cmb判定会実施日時_SelectedIndexChanged
            AddHandler .btn判定内容展開.Click, AddressOf btn判定内容展開_Click
            Dim buttons As MyButton() = {.btn判定会事前確認, .btn判定会実施, .btn判定会議事録}
            For i As Integer = 0 To buttons.Length - 1
                Dim page As Integer = i
                AddHandler buttons(i)._MyClick, Sub(sender As Object, e As EventArgs) Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_入所判定管理, page)
            Next
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        InvokeClearData()
        クライアントForm.My判定会_結論_グループ1.Items = Nothing
        InvokeMakeList()
        初期状態_コントロール全有効化(0 < mViewList.Length)
        With クライアントForm
            For Each b As MyButton In {.btn判定会事前確認, .btn判定会実施, .btn判定会議事録}
                b.Enabled = True
            Next
            If 0 < mViewList.Length Then .cmb判定会実施日時.SelectedIndex = Math.Min(mViewList.Length - 1, mSelectedIndex)
        End With
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.入所判定リスト
    End Function

    ''' <summary>The meetings, newest first: date and times, keyed by 更新キー.</summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        mViewList = cデータ_基本.MakeList(Of cデータ_施設利用管理_判定会議事録)(mData.SQL_TblName, "", "[判定会実施日] desc, [判定会実施_開始時間] desc")
        mIsDisableEvent = True
        With クライアントForm.cmb判定会実施日時
            .Items.Clear()
            For Each row In mViewList
                .Items.Add(New cComboData(fc.d日付関係.和暦YMD(row.判定会実施日, False) & " " & fc.d日付関係.時間HM(row.判定会実施_開始時間, False), row.更新キー))
            Next
        End With
        mIsDisableEvent = False
    End Sub

    Private Sub cmb判定会実施日時_SelectedIndexChanged(sender As Object, e As EventArgs)
        If mIsDisableEvent OrElse クライアントForm.cmb判定会実施日時.SelectedIndex < 0 Then Exit Sub
        Dim isCancel As Boolean
        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then
            mIsDisableEvent = True
            クライアントForm.cmb判定会実施日時.SelectedIndex = mSelectedIndex
            mIsDisableEvent = False
            Exit Sub
        End If
        mSelectedIndex = クライアントForm.cmb判定会実施日時.SelectedIndex
        mData.LoadData(mData.SQL_TblName, String.Format("[更新キー] = '{0}'", Replace(mViewList(mSelectedIndex).更新キー, "'", "''")))
        InvokeData2Screen()
        クライアントForm.My判定会_結論_グループ1._MyLoadData(mData.判定会実施日)
    End Sub

    ''' <summary>判定内容展開: the judgments of the meeting's day (each applicant's name, 判定結果 and 結論) go into the summary.</summary>
    Private Sub btn判定内容展開_Click(sender As Object, e As EventArgs)
        With クライアントForm
            .My判定会_結論_グループ1._MyLoadData(.MyDate3._My日付)
            For Each r In .My判定会_結論_グループ1.Items
                .TextBox1.AppendText(r.利用者_氏名 & "　" & r.判定会実施_判定結果 & vbCrLf & fc.s文字関係.DecodeChar(r.判定会実施_結論, True) & vbCrLf)
            Next
        End With
    End Sub

    ''' <summary>印刷: the ten approval names chosen in dlg判定会議事録印刷, then the meeting shown and its day's judgments.</summary>
    Public Overrides Function InvokePrintData() As Boolean
        If New dlg判定会議事録印刷().ShowDialog(クライアントForm) <> DialogResult.OK Then Return False
        mData.Screen2Data()
        Call New c印刷_施設利用管理_判定会議事録(mData, クライアントForm.My判定会_結論_グループ1.Items).DoPrint()
        Return True
    End Function

    Public Overrides Sub bc保存成功()
        クライアントForm_Myプログラム開始()
    End Sub
    Public Overrides Function InvokeDeleteData() As Boolean
        InvokeDeleteData = MyBase.InvokeDeleteData()
        If InvokeDeleteData Then
            mSelectedIndex = 0
            クライアントForm_Myプログラム開始()
        End If
    End Function
End Class

' Prints the nutrition screening, assessment and monitoring records of one user for a range of
' 実施日. The constructor merges the record being edited into the passed list to form mViewList. The
' print dialog's From and To combos are filled from mViewList, and changing From rebuilds To so
' the two stay consistent. DoPrint turns the two combo indexes into an index range of mViewList
' and hands those records to one report shown in a preview.
Imports FCLib
Imports FcReports
Imports GrapeCity.ActiveReports
Public Class c印刷_サービス計画_栄養サービス計画_S_A_M : Inherits Abstract印刷_ダイアログ
    Dim mViewList As cデータ_サービス計画_栄養ケア計画_S_A_M()
    Dim mFK_利用者 As String
    Private dlg印刷_S_A_M As Dlg印刷_サービス計画_栄養サービス計画_S_A_M
    Protected Overrides Sub Create印刷Dialog()
        dlg印刷_S_A_M = New Dlg印刷_サービス計画_栄養サービス計画_S_A_M()
    End Sub
    Protected Overrides ReadOnly Property Dlg印刷 As AbstractDlg印刷_ダイアログ
        Get
            Return dlg印刷_S_A_M
        End Get
    End Property
    ''' <summary>
    ''' A list entry whose 更新キー matches argmData is replaced by argmData. If none matches and
    ''' argmData has a non-empty 更新キー, argmData is inserted before the first entry with a later 実施日,
    ''' or appended at the end. For example, with dates D1, D3, D5 and argmData at D4, the result is
    ''' D1, D3, D4, D5, one longer than the input.
    ''' </summary>
    Sub New(ParentFom As Form,
                 ByVal argFK_利用者 As String,
                 ByVal argArray作成状況リスト As cデータ_サービス計画_栄養ケア計画_S_A_M(),
                 argmData As cデータ_サービス計画_栄養ケア計画_S_A_M)
        MyBase.New(ParentFom)
        Me.mFK_利用者 = argFK_利用者

        Dim ListLength As Integer
        Dim isAlreadyOtherMap As Boolean = False
        ListLength = argArray作成状況リスト.Length - 1

        Dim NewList作成状況 As cデータ_サービス計画_栄養ケア計画_S_A_M() = New cデータ_サービス計画_栄養ケア計画_S_A_M(ListLength) {}
        Dim i As Integer = -1

        '更新キーが一致するデータを受け取ったデータで置き換える
        For Each kd As cデータ_サービス計画_栄養ケア計画_S_A_M In argArray作成状況リスト
            i = i + 1
            If kd.更新キー = argmData.更新キー Then
                NewList作成状況(i) = argmData
                isAlreadyOtherMap = True
            Else
                NewList作成状況(i) = kd
            End If
        Next
        ReDim mViewList(ListLength)
        i = -1
        For Each kd As cデータ_サービス計画_栄養ケア計画_S_A_M In NewList作成状況

            i = i + 1
            '新規作成時ならば
            If Not isAlreadyOtherMap And kd.実施日 > argmData.実施日 AndAlso argmData.更新キー <> "" Then
                ReDim Preserve mViewList(ListLength + 1)
                mViewList(i) = argmData
                isAlreadyOtherMap = True
                i = i + 1
            End If
            mViewList(i) = kd

        Next
        If isAlreadyOtherMap = False AndAlso argmData.更新キー <> "" Then
            i = i + 1
            ReDim Preserve mViewList(ListLength + 1)

            mViewList(ListLength + 1) = argmData
            isAlreadyOtherMap = True

        End If


        ' The combos are filled only once the dialog has loaded.
        AddHandler Loaded印刷ダイアログ, AddressOf Printer_Loaded印刷ダイアログ

    End Sub

    Private Sub Printer_Loaded印刷ダイアログ(sender As Object, e As EventArgs)
        With dlg印刷_S_A_M
            .lbl利用者.Text = Ger表示利用者氏名(mFK_利用者)
            .lbl利用者.Height = .lbl利用者.PreferredHeight ' Mono draws no text in a label lower than its text's line: measured after the text is set
            ' From is filled from the last mViewList index down to the first, and To from the
            ' first index up.
            MakeCombo(.cmb実施日From, , , False)
            MakeCombo(.cmb実施日To, , , True)

            .MyCombo職員情報1._InitCombo(Nothing)
            If .cmb実施日From.Items.Count > 0 Then .cmb実施日From.SelectedIndex = 0
            If .cmb実施日To.Items.Count > 0 Then .cmb実施日To.SelectedIndex = 0
            .MyDate1._My日付 = Now
            .MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId

            AddHandler_Sub()
        End With
    End Sub

    Sub AddHandler_Sub()
        With dlg印刷_S_A_M

            AddHandler .cmb実施日From.SelectedIndexChanged, AddressOf cmb実施日_SelectedIndexChanged

            AddHandler .cmb実施日To.SelectedIndexChanged, AddressOf cmb実施日_SelectedIndexChanged
        End With
    End Sub


    ''' <summary>
    ''' from toリストはお互いのListから排除し合わねばならない
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Dim mIsCmb制御_OFF As Boolean = False
    ''' <summary>
    ''' Rebuilding a combo and restoring its selection raise SelectedIndexChanged again. The flag
    ''' stops that re-entry.
    ''' </summary>
    Private Sub cmb実施日_SelectedIndexChanged(sender As Object, e As EventArgs)
        If mIsCmb制御_OFF Then Exit Sub
        mIsCmb制御_OFF = True

        'From制御時はToの許容数を変えないといけない

        Dim strキー As String
        'コンボボックス制御中は無限ループする
        With dlg印刷_S_A_M


            If DirectCast(sender, ComboBox).Equals(.cmb実施日From) Then
                'Sender制御時
                strキー = GetCmbSelectedキー(.cmb実施日To)

                ' When From changes, To is rebuilt with mViewList indexes 0 up to Length minus
                ' From's index, minus one. With 5 records and From at index 2, To lists indexes 0
                ' to 2. The previous To selection is restored if its key is still listed.
                MakeCombo(.cmb実施日To, , mViewList.Length - .cmb実施日From.SelectedIndex, True)

                SetCmbSelectedキー(.cmb実施日To, strキー)
            Else

            End If

        End With
        mIsCmb制御_OFF = False
    End Sub

    Sub SetCmbSelectedキー(ByRef cmb As ComboBox, 内部キー As String)
        For Each o As cComboData In cmb.Items
            If Not 内部キー = o.内部キー Then Continue For
            cmb.SelectedItem = o
            Exit For
        Next
    End Sub

    Function GetCmbSelectedキー(ByRef cmb As ComboBox) As String
        If cmb.SelectedItem Is Nothing Then Return ""
        Return DirectCast(cmb.SelectedItem, cComboData).内部キー
    End Function

    ''' <summary>
    ''' mitem_max以上-１　～　mitem_min以上を採用する　下記前提
    ''' 例　max 15 count 7データ時　7～1の表記が正当
    ''' </summary>
    ''' <param name="min"></param>
    ''' <param name="max"></param>
    ''' <remarks></remarks>
    Sub MakeCombo(ByRef cmb As ComboBox, Optional min As Integer = -1, Optional max As Integer = -1, Optional Is降順 As Boolean = True)
        If max < 0 Then max = mViewList.Length
        If min < 0 Then min = 0
        Dim i, temp As Integer
        With cmb.Items
            .Clear()
            If Is降順 Then
                For i = min To max - 1
                    .Add(InvokeMakeListData(mViewList(i)))
                Next
            Else
                For temp = max - 1 To min Step -1
                    .Add(InvokeMakeListData(mViewList(temp)))
                Next
            End If

        End With
    End Sub


    Function InvokeMakeListData(kd As cデータ_サービス計画_栄養ケア計画_S_A_M) As cComboData

        Dim strKey As String = fc.d日付関係.和暦YMD(kd.実施日, True)
        '実施日が空白の場合は表示用の文言を使う
        If strKey = "" Then strKey = "実施日未入力"
        Return New cComboData(strKey, kd.更新キー)
    End Function

    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of Generic.List(Of c印刷_Cell)))

    End Sub

    Protected Overrides ReadOnly Property Its印刷方向() As FCLib.en.印刷_方向
        Get
            Return en.印刷_方向.縦
        End Get
    End Property
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "栄養スクリーニング・アセスメント・モニタリング"
        End Get
    End Property

    Protected Overrides Sub Dlg印刷_btnOK_Click(sender As System.Object, e As System.EventArgs)
        MyBase.Dlg印刷_btnOK_Click(sender, e)
    End Sub

    Public Overrides Sub DoPrint()
        If Not Show印刷Dialog() Then Exit Sub
        Dim MyPreview As New c印刷プレビューActiveReports( _
                           AR_en.印刷_方向.縦, 印刷ドキュメント名, fcReport印刷.Get印刷設定(), False, False)
        Dim maxIndex_DB, minIndex_DB As Integer
        With dlg印刷_S_A_M
            ' For example, with 5 records, To at index 0 and From at index 1, the range is 1 to 4.
            ' Four records are copied, taken from mViewList indexes 3, 2, 1 and 0 in that order.
            ' An unselected combo falls back to the full range.
            maxIndex_DB = mViewList.Length - (.cmb実施日To.SelectedIndex + 1)
            minIndex_DB = .cmb実施日From.SelectedIndex
            If (.cmb実施日To.SelectedIndex < 0) Then maxIndex_DB = mViewList.Length - 1
            If (.cmb実施日From.SelectedIndex < 0) Then minIndex_DB = 0

            Dim 範囲ListViewData(maxIndex_DB - minIndex_DB) As cデータ_サービス計画_栄養ケア計画_S_A_M
            Dim anotherIndex As Integer = 0
            For i As Integer = minIndex_DB To maxIndex_DB

                範囲ListViewData(anotherIndex) = mViewList(mViewList.Length - 1 - minIndex_DB - anotherIndex)

                anotherIndex = anotherIndex + 1
            Next


            Dim printer As rpt栄養S_A_M
            Dim listReports As New List(Of SectionReport)
            ' The print date and the staff member chosen in the dialog go to the report as
            ' options.
            Dim 印刷オプション As New cデータ_サービス計画_栄養ケア計画_S_A_M_印刷オプション(.MyDate1._My日付, .MyCombo職員情報1._Selected職員Key)

            printer = New rpt栄養S_A_M(範囲ListViewData, 印刷オプション)
            listReports.Add(printer)

            MyPreview.Show(listReports)
        End With

    End Sub
End Class

' Drives the facility care-plan inquiry screen: it loads the records for the selected user, lists
' them by their linked plan (1), and lets each record be tied to one service staff meeting of that
' plan. Plan (1) records are loaded at program start and joined by FK_計画_基準 to label both the
' record list and the meeting combo box. A meeting picked in ComboBox1 is held in
' mSelectedKaigiData and copied into the record's 計画書4 fields by InvokeScreen2Data before saving.
' Printing goes through c印刷_サービス計画_施設サービス計画_4_5_6 with only the inquiry section enabled.
Imports FCLib
Imports FCLib.mAdo

Public Class c施設計画書_照会内容
    Inherits c島村_画面_基本_パターン01

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_DataSelectList() As ComboBox
        Get
            Return クライアントForm.cmb照会作成日
        End Get
    End Property


    Public Overrides ReadOnly Property PageChangeButton() As MyAbstractPageChangeButton
        Get
            Return クライアントForm.My施設_計画書PageButton1
        End Get
    End Property

    Private WithEvents クライアントForm As f施設計画書_照会内容
    Public DB_TBL_NAME As String


    Sub New()

        ' The data object and context menu below are built for this table, so it must be set
        ' before them.
        DB_TBL_NAME = mAdo.TBL_KEIKAKUSYO_5_KIHON

        ' Restores the list position kept in the module, which クライアントForm_DataListSelected writes
        ' back on each selection.
        mSelIndex = mBrivariaModule.m照会内容SelectedIndex

        クライアントForm = New f施設計画書_照会内容
        ' The page-change button is put in the ignore list so that it is not treated like the
        ' screen's data controls.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.My施設_計画書PageButton1
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The control list must be built after the form exists and the handlers are attached,
        ' since it is read from the form.
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, itemList)
        mData = New cデータ_施設計画書_照会内容(itemList, DB_TBL_NAME)
    End Sub


    Dim mData As cデータ_施設計画書_照会内容
    Dim 関連計画書1データリスト() As cデータ_施設計画書_計画書1
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property


    ''' <summary>
    ''' The plan (1) list must be loaded before the base start, because InvokeMakeList and the list
    ''' labels join against it; single quotes in the user key are doubled to keep the filter literal
    ''' valid.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        関連計画書1データリスト = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)(FCLib.mAdo.TBL_KEIKAKUSYO_1,
                                    $"[FK_利用者] = '{Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")}'", "[計画書番号] desc", "")

        MyBase.クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Sub AddHandler_Sub()
        Call MyBase.AddHandler_Sub()
        ' ComboBox1 holds the meetings; the panel's TextChanged marks the record as changed
        ' through the base Event_値変更.
        AddHandler クライアントForm.ComboBox1.SelectedIndexChanged, AddressOf クライアントForm_会議作成日リストSelected
        AddHandler クライアントForm.My照会内容パネル1.TextChanged, AddressOf Event_値変更
    End Sub

    ''' <summary>
    ''' Fixes the print dialog to the inquiry section only: every other section is unchecked and
    ''' disabled, and only the issuer and user-consent signature options stay selectable.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(sender As Object, e As EventArgs)
        Dim flg As Dlg印刷_サービス計画_施設サービス計画_4_5_6 = sender

        With flg
            .chkサービス計画書1.Checked = False
            .chkサービス計画書2.Checked = False
            .chk週間計画表.Checked = False
            .chk日課計画表.Checked = False
            .chk担当者会議.Checked = False
            .chk照会内容.Checked = True
            .chkサービス計画書1.Enabled = False
            .chkサービス計画書2.Enabled = False
            .chk週間計画表.Enabled = False
            .chk日課計画表.Enabled = False
            .chk担当者会議.Enabled = False
            .chk照会内容.Enabled = True
            .chk計画書1事業者用.Enabled = False
            .chk交付者署名.Enabled = True
            .chk利用者同意署名.Enabled = True
            .chk担当者会議_出席者捺印欄.Enabled = False
        End With

    End Sub
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        m印刷処理クラス = New c印刷_サービス計画_施設サービス計画_4_5_6("照会内容：対応する担当者会議",
                                クライアントForm, mFirstCare_共通情報.Selected利用者Key, 関連計画書1データリスト,
                                Me.mSelIndex, FCLib.en.印刷_方向.縦, mData, mData.FK_計画_基準, mViewList)
    End Sub

    Private m印刷処理クラス As c印刷_サービス計画_施設サービス計画_4_5_6


    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property


    ''' <summary>
    ''' Clears the panel's row selection before another record is loaded, so that no row chosen for
    ''' the old record stays selected.
    ''' </summary>
    Public Overrides Sub InvokeDataSelectListChanged_Load前()
        With クライアントForm
            .My照会内容パネル1.選択行 = Nothing
        End With
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        With クライアントForm
            .lbl計画書1作成日.Text = ""
            .ComboBox1.Items.Clear()
            .My照会内容パネル1.行ClearData()
        End With
        Call MyBase.InvokeClearData()

    End Function
    ''' <summary>
    ''' The print button follows the same enabled state as the data controls.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        Call MyBase.InvokeEnabledControls(itemList, isEnabled)
        With クライアントForm
            .btn印刷.Enabled = isEnabled
        End With


    End Sub


    Public Overrides Sub InvokeMakeList(Optional findStr As String = "",
                                        Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "",
                                        Optional key4 As String = "", Optional orderStr As String = "")
        ' Records are ordered newest plan first, then newest base sequence, and each one is given
        ' its plan (1) number from the preloaded list.
        mViewList = cデータ_基本.MakeList(Of cデータ_施設計画書_照会内容)(DB_TBL_NAME,
                                    $"[FK_利用者] = '{Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")}'", "[計画書番号] desc,[基本seq番号] desc", "")

        For Each d As cデータ_施設計画書_照会内容 In mViewList
            d.Get関連計画書1_計画書番号(関連計画書1データリスト)
        Next

        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Builds the list label from the linked plan (1). When several plan (1) rows share the FK, the
    ''' last one read wins. Example: a short-stay plan 3 with meeting count 2 gives "短:03-02"
    ''' followed by the meeting date and "HH:mm～HH:mm". A null date shows a blank era template. The
    ''' combo value is the record's 更新キー.
    ''' </summary>
    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As FCLib.cComboData
        Dim c施設_照会内容 As cデータ_施設計画書_照会内容 = d
        Dim k1番号 As Integer, s作成日 As String
        Dim ret As String, tankikaigo As String = ""
        Dim st As String = ""
        k1番号 = 0
        For Each k1 In 関連計画書1データリスト
            If c施設_照会内容.FK_計画_基準 = k1.FK_計画_基準 Then
                k1番号 = k1.計画書番号
                If k1.Is短期入所療養介護計画 Then
                    tankikaigo = "短:"
                Else
                    tankikaigo = "　 "
                End If

            End If
        Next
        ' A record whose FK matches no loaded plan (1) gets an empty entry.
        If k1番号 = 0 Then Return New FCLib.cComboData("", "")

        If isNullDate(c施設_照会内容.計画書4開催日) Then
            s作成日 = "　　  年  月  日"
        Else
            s作成日 = FCLib.fc.d日付関係.和暦YMD(c施設_照会内容.計画書4開催日, False)
        End If
        ret = ""
        If Null2Int(k1番号) <> 0 Then
            st = tankikaigo & Format(Null2Int(k1番号), "0#") & "-" & Format(Null2Int(c施設_照会内容.計画書4回数), "0#") _
            & " " & s作成日 & " " _
                            & Format(DateJp.CDate(c施設_照会内容.計画書4開始時間), "HH:mm") & "～" _
                            & Format(DateJp.CDate(c施設_照会内容.計画書4終了時間), "HH:mm")

        Else
            st = tankikaigo & Format(Null2Int(k1番号), "0#") & "-※担当者会議未選択"

        End If

        Return New FCLib.cComboData(st, c施設_照会内容.更新キー)
    End Function

    ''' <summary>
    ''' Remembers the plan (1) picked for a new record and shows its change date; the FK set here is
    ''' the key that Invoke新規ボタンクリック後の処理 uses to load meetings.
    ''' </summary>
    Public Overrides Sub Invoke新規作成時DataSet(NewDate As Date, NewK1Data As cデータ_計画書_計画書1, NewService As String, Newひな型 As cデータ_日常業務_日誌_基本, NewSisetuK1Data As cデータ_施設計画書_計画書1)
        mData.新規_データ_施設計画書_計画書1 = NewSisetuK1Data
        With クライアントForm
            .lbl計画書1作成日.Text = FCLib.fc.d日付関係.和暦YMD(NewSisetuK1Data.S計画変更日, False)
        End With
        mData.FK_計画_基準 = NewSisetuK1Data.FK_計画_基準
    End Sub

    Public Overrides Sub 利用者リスト更新()
        ' Refreshes the user's inquiry count and latest-date columns for this table before the
        ' base refresh.
        Call mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, "", "照会内容_回数", "レコード作成情報", "照会内容_最新作成日", True, "", Nothing)
        Call MyBase.利用者リスト更新()
    End Sub

    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            mData.新規_データ_施設計画書_計画書1 = NewSisetuK1Data
            ' Index -1 leaves no data-list entry selected after the copy.
            .cmb照会作成日.SelectedIndex = -1
        End With
    End Sub

    Public Overrides Sub InvokeLoadData(Optional findStr As String = "")
        MyBase.InvokeLoadData(findStr)
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        Dim date1 As Date

        With クライアントForm
            ' Looks up the change date of the plan (1) linked to the current record; the label is
            ' only overwritten when a non-null date is found.
            For Each k1 In 関連計画書1データリスト
                If mData.FK_計画_基準 = k1.FK_計画_基準 Then
                    date1 = k1.S計画変更日
                End If
            Next
            If Not mAdo.isNullDate(date1) Then _
                           .lbl計画書1作成日.Text = FCLib.fc.d日付関係.和暦YMD(date1, False)

            .My照会内容パネル1.行Data2Screen(mData.詳細行データ, False)
        End With
    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean
        If MyBase.InvokeScreen2Data = False Then Return False


        With クライアントForm
            ' Index 0 is the blank entry, so "no meeting" stores an empty meeting object and its
            ' default values overwrite the 計画書4 fields.
            If .ComboBox1.SelectedIndex <= 0 Then mSelectedKaigiData = New cデータ_施設計画書_サービス担当者会議
            mData.計画書4回数 = mSelectedKaigiData.回数
            mData.計画書4開催日 = mSelectedKaigiData.開催日
            mData.計画書4開始時間 = mSelectedKaigiData.開始時間
            mData.計画書4終了時間 = mSelectedKaigiData.終了時間

            Dim idx As Integer = 0
            Dim c1 As cデータ_基本
            Dim c1_照会内容_詳細 As cデータ_照会内容_詳細

            ' Detail rows are renumbered 1, 2, 3… in panel order, so the stored sequence always
            ' follows the screen order and not the earlier numbers.
            For Each c1 In .My照会内容パネル1.行Screen2Data()
                c1_照会内容_詳細 = TryCast(c1, cデータ_照会内容_詳細)
                c1_照会内容_詳細.詳細seq番号 = idx + 1
                With mData
                    ReDim Preserve .詳細行データ(idx)
                    .詳細行データ(idx) = c1_照会内容_詳細
                End With
                idx += 1
            Next
            ' Rows removed in the panel are handed over separately so the save can delete them.
            mData.削除行データ = .My照会内容パネル1.削除行データ

        End With 'クライアントForm

        Return True
    End Function
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        InvokeSaveData = False
        Dim isOK As Boolean = MyBase.InvokeSaveData(isNew)
        If Not isOK Then Return False

        InvokeSaveData = True

    End Function

    ''' <summary>
    ''' Meetings of the current plan, in the same order as ComboBox1 entries 1 and up.
    ''' </summary>
    Private mKaigiList() As cデータ_施設計画書_サービス担当者会議
    Private mSelectedKaigiData As New cデータ_施設計画書_サービス担当者会議
    Private cmb出席者lst() As ComboBox

    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As EventArgs)
        Call MyBase.クライアントForm_DataListSelected(sender, e)

        With クライアントForm
            ' Loads the meetings of the selected record's plan, newest first, to fill the combo
            ' box.
            mKaigiList = cデータ_基本.MakeList(Of cデータ_施設計画書_サービス担当者会議)(FCLib.mAdo.TBL_KEIKAKUSYO_4,
                                $"[FK_計画_基準] = '{Replace(mData.FK_計画_基準, "'", "''")}'", "[計画書番号] desc,[回数] desc", "")

        End With
        Call KaigiList2MySelectList()
        mBrivariaModule.m照会内容SelectedIndex = mSelIndex

        ' Selecting an entry in KaigiList2MySelectList raises the change handler, which sets
        ' IsUpdate; it is reset here so that just loading a record does not count as an edit.
        IsUpdate = False
    End Sub

    Private Sub クライアントForm_詳細行パネルChanged(sender As Object, e As EventArgs)
        IsUpdate = True
    End Sub

    ''' <summary>
    ''' Refills ComboBox1 with a blank first entry followed by one labelled entry per meeting that
    ''' has a matching plan (1), each valued by its count, and then selects the meeting whose count
    ''' equals the record's 計画書4回数.
    ''' </summary>
    Private Sub KaigiList2MySelectList()
        Dim tankikaigo As String = ""
        Dim k1番号 As Integer, s作成日 As String, st As String
        Dim data08 As cデータ_施設計画書_サービス担当者会議
        Dim k1 As cデータ_施設計画書_計画書1
        Dim idx As Integer = 0
        Dim foundk As cデータ_施設計画書_サービス担当者会議
        With クライアントForm.ComboBox1
            .Text = ""
            .Items.Clear()
            .Items.Add("")
            For Each data08 In mKaigiList
                k1番号 = 0
                For Each k1 In 関連計画書1データリスト
                    If data08.FK_計画_基準 = k1.FK_計画_基準 Then
                        k1番号 = k1.計画書番号
                        If k1.Is短期入所療養介護計画 Then
                            tankikaigo = "短:"
                        Else
                            tankikaigo = "　 "
                        End If
                    End If
                Next
                If k1番号 <> 0 Then
                    If isNullDate(data08.開催日) Then
                        s作成日 = "　　  年  月  日"
                    Else
                        s作成日 = FCLib.fc.d日付関係.和暦YMD(data08.開催日, False)
                    End If
                    st = tankikaigo & Format(Null2Int(k1番号), "0#") & " - " & Format(Null2Int(data08.回数), "0#") & " " & s作成日 & " " _
                            & Format(DateJp.CDate(data08.開始時間), "HH:mm") & "～" _
                            & Format(DateJp.CDate(data08.終了時間), "HH:mm")
                    .Items.Add(New FCLib.cComboData(st, CStr(data08.回数)))
                End If
            Next
            If .Items.Count > 0 Then
                For Each foundk In mKaigiList

                    If foundk.回数 = mData.計画書4回数 Then
                        ' The +1 skips the blank first entry.
                        .SelectedIndex = idx + 1
                        Exit For
                    End If
                    idx += 1
                Next

            End If
        End With
    End Sub


    Private Sub クライアントForm_会議作成日リストSelected(sender As Object, e As EventArgs)
        With クライアントForm
            ' Entry n maps to mKaigiList(n - 1), because of the blank entry at index 0. Choosing
            ' the blank entry keeps the previous meeting here; InvokeScreen2Data clears it later.
            If .ComboBox1.SelectedIndex > 0 Then
                mSelectedKaigiData = Me.mKaigiList(CInt(.ComboBox1.SelectedIndex - 1))
            End If
        End With
        IsUpdate = True

    End Sub

    Public Overrides Sub Click_新規ボタン(sender As Object, e As EventArgs)
        ' A new inquiry needs an existing plan (1) for the selected user, so creation stops with a
        ' message when there is none.
        If mFirstCare_共通情報.Selected利用者Key <> "" AndAlso 関連計画書1データリスト.Length = 0 Then
            MsgBox("計画書(1)が一件も作成されていません。")
        Else

            ' The update permission is checked only after the plan (1) test.
            If Not Me.Is更新権限あり() Then Exit Sub
            Call MyBase.Click_新規ボタン(sender, e)
        End If
    End Sub

    Public Overrides Sub Click_削除ボタン(sender As Object, e As EventArgs)
        If Not Me.Is削除権限あり() Then Exit Sub
        Call MyBase.Click_削除ボタン(sender, e)
    End Sub

    Public Overrides Sub Invoke新規ボタンクリック後の処理()
        ' Uses the FK of the plan (1) picked for the new record, because mData has not been filled
        ' from the screen yet.
        mKaigiList = cデータ_基本.MakeList(Of cデータ_施設計画書_サービス担当者会議)(FCLib.mAdo.TBL_KEIKAKUSYO_4,
            $"[FK_計画_基準] = '{Replace(mData.新規_データ_施設計画書_計画書1.FK_計画_基準, "'", "''")}'", "[計画書番号] desc,[回数] desc", "")
        KaigiList2MySelectList()
        ' The record can still be created, but the user is told that this plan has no meeting to
        ' link.
        If mKaigiList.Length = 0 Then
            MsgBox("計画書 No" & Format(Null2Int(mData.新規_データ_施設計画書_計画書1.計画書番号), "0#") & "：" & FCLib.fc.d日付関係.和暦YMD(mData.新規_データ_施設計画書_計画書1.計画基準日, False) & vbCrLf &
                                       "に対して作成された「担当者会議」がありません。")
        End If


    End Sub

End Class

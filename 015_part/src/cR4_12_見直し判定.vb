' Drives the review-judgement screen: a form paired with one cデータ_R4_12_見直し判定 record of table
' T_施設利用管理_R4_12_見直し判定. The constructor builds the form, wires its events, makes the control list
' and builds the data object from that list. InvokeMakeList then lists the selected user's
' records, and the base pattern moves values between record and form through InvokeData2Screen and
' InvokeScreen2Data. Attendee rows travel separately in the Shared データ出席者リスト: LoadData and the
' attendee panel fill it, and SaveData_Lock直後 writes it under PK_作成ID_入所後 with 区分 '見直し'. A
' size-change handler restacks the comment rows and the group boxes below them.
Imports FCLib

Public Class cR4_12_見直し判定
    Inherits c島村_画面_基本_パターン01

#Region " メンバー変数定義 "
    Private WithEvents クライアントForm As fR4_12_見直し判定
    Public Const DB_TBL_NAME As String = "T_施設利用管理_R4_12_見直し判定"
    Private MaxGyo As Integer
#End Region

#Region " プロパティー "
    Private mData As cデータ_R4_12_見直し判定
    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_クライアントForm As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_DataSelectList As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property

#End Region

#Region " New "
    ''' <summary>
    ''' The order matters: the form must exist before its button is put in m無視するコントロール and before
    ''' Run is given it, and the control list must exist before the data object is built from it.
    ''' </summary>
    Public Sub New()
        クライアントForm = New fR4_12_見直し判定

        ' 基底クラスで共通に非表示にしているボタンを非表示にする
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.MyR4_verticalPageButtion1 ' MMR一覧ボタン

        'クライアントフォームのロードイベントなどのイベントハンドラを設定
        AddHandler_Sub()

        'cファンクションコードがクライアントフォームの各イベントで処理できるよう設定
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True


        'コントロールリストを作成
        Dim mDataList = MyBase.CreateControlList()

        'コンテキストメニューを設定する。
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, mDataList)

        mData = New cデータ_R4_12_見直し判定(mDataList, DB_TBL_NAME)
    End Sub
#End Region

#Region " 画面操作 "
    ''' <summary>
    ''' dbから読み取った情報を画面に表示する
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Quotes in the user key are doubled before being spliced into the filter, so a key such
        ' as O'Neil becomes O''Neil. Descending 個人作成番号 puts the newest record first in the combo.
        mViewList = cデータ_基本.MakeList(Of cデータ_R4_12_見直し判定)(DB_TBL_NAME, "[FK_利用者] = '" + Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''") + "'", "[個人作成番号] desc", "")
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub
    ''' <summary>
    ''' 判定日 is the only required field; an empty date shows message 6201 naming it and sends focus
    ''' to the date control.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        With mData
            If mAdo.isNullDate(.判定日) Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "判定日")
                クライアントForm.MyDate1.Focus()
                Return False
            End If
        End With
        Return True
    End Function
    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As FCLib.cComboData
        With CType(d, cデータ_R4_12_見直し判定)
            ' Format "0#" pads the number to at least two digits, so 3 shows as "03" and 123 stays
            ' "123". The combo entry carries 更新キー as its value.
            Return New cComboData(Format(.個人作成番号, "0#") & "　ID" & .FK_作成ID_入所前 & "　" & cBrivariaMethods.Get和暦YMD_Null文字返却(.判定日), .更新キー)
        End With
    End Function
    Public Overrides Sub Invoke新規作成時DataSet(NewDate As Date, NewK1Data As cデータ_計画書_計画書1, NewService As String, Newひな型 As cデータ_日常業務_日誌_基本, NewSisetuK1Data As cデータ_施設計画書_計画書1)
        mData.作成基準日 = NewDate
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        ' The ICF assessment's save made this sheet's row of each series: a new record is the row of the series shown, of the intake chosen in the dialog (as the assessment's own).
        mData.FK_作成ID_入所前 = d島村_新規作成_基本Dlg.新規R4_作成ID
        ' A SelectedIndex of -1 means nothing is selected in the list, and the three identity
        ' fields are then left as they were.
        If 0 <= 画面_DataSelectList.SelectedIndex Then
            With CType(mViewList(画面_DataSelectList.SelectedIndex), cデータ_R4_12_見直し判定)
                mData.更新キー = .更新キー : mData.PK_作成ID_入所後 = .PK_作成ID_入所後 : mData.個人作成番号 = .個人作成番号
            End With
        End If
    End Sub
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            mData.作成基準日 = NewDate ' 日付が変わった

        End With
    End Sub
    ''' <summary>The attendee panel's ＋ adds a line; its changes and its size join the sheet, as on 判定会議.</summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With クライアントForm
            AddHandler .MyButton1._MyClick, AddressOf .MyPanel_R4_判定会議_出席者1.Add
            AddHandler .MyPanel_R4_判定会議_出席者1.TextChanged, AddressOf Event_値変更
            ' Resizing the panel as lines are added re-runs the layout, so the 出席者 group grows
            ' with it.
            AddHandler .MyPanel_R4_判定会議_出席者1.SizeChanged, AddressOf クライアントForm_Controls_SizeChanged
        End With
    End Sub
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With クライアントForm
            ' The attendee list is Shared, so the panel shows whatever rows were last loaded or
            ' collected for any record of this class.
            .MyPanel_R4_判定会議_出席者1._Data2Screen(cデータ_R4_12_見直し判定.データ出席者リスト)
        End With

        ' Cleared only after the attendee panel has been filled, so the freshly displayed record
        ' counts as unchanged.
        IsUpdate = False
    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' When the base conversion fails, the If is skipped and the function ends without a
        ' Return, so it yields False by default.
        If MyBase.InvokeScreen2Data Then
            With クライアントForm
                cデータ_R4_12_見直し判定.データ出席者リスト = .MyPanel_R4_判定会議_出席者1._Screen2Data(mData.PK_作成ID_入所後)
            End With
            Return True
        End If
    End Function

    'チェック項目：設定
    Private Sub クライアントForm_Controls_SizeChanged(sender As System.Object, e As System.EventArgs)
        With クライアントForm
            Dim iTxt1() As TransTextbox = {.txt評価1_介護, .txt評価2_リハビリ, .txt評価3_看護, .txt評価4_栄養, .txt評価5_相談員, .txt評価6_医師}
            Dim iTxt2() As TransTextbox = {.txt判定1_介護, .txt判定2_リハビリ, .txt判定3_看護, .txt判定4_栄養, .txt判定5_相談員, .txt判定6_医師}
            Dim iTxt3() As Label = {.lblコメント1_介護, .lblコメント2_リハビリ, .lblコメント3_看護, .lblコメント4_栄養, .lblコメント5_相談員, .lblコメント6_医師}
            ' Only pairs 0 to 4 are sized here, because each pass also places pair i+1 directly
            ' under pair i. For example, 評価1 at Top 30 and Height 48 puts 判定2 and 評価2 at Top 78.
            For i As Integer = 0 To 4

                GetMaxBox(iTxt1(i), iTxt2(i))


                iTxt2(i + 1).Top = iTxt1(i).Top + iTxt1(i).Height
                iTxt1(i + 1).Top = iTxt2(i + 1).Top
            Next i

            ' Each profession label takes the top and height of its 判定 box, so a label spans its
            ' whole row.
            For i As Integer = 0 To 5
                iTxt3(i).Top = iTxt2(i).Top
                iTxt3(i).Height = iTxt2(i).Height
            Next i
            ' The sixth pair has no successor in the loop above, so it is sized separately before
            ' it sets the bottom of the comments group.
            GetMaxBox(.txt評価6_医師, .txt判定6_医師)
            .gb各職種からのコメント.Height = .lbl見直し判定.Height + .txt評価6_医師.Top + .txt評価6_医師.Height + 10

            ' 「本人家族の意向」
            .gb本人家族の意向.Top = .gb各職種からのコメント.Top + .gb各職種からのコメント.Height + 10
            .gb本人家族の意向.Height = .txt本人家族の意向.Top + .txt本人家族の意向.Height + 5

            ' 「判定結果」
            .gb判定結果.Top = .gb本人家族の意向.Top + .gb本人家族の意向.Height + 10

            ' 「居宅サービス検討」
            .gbサービスの検討.Top = .gb判定結果.Top + .gb判定結果.Height + 10
            .gbサービスの検討.Height = .txtサービスの検討.Top + .txtサービスの検討.Height + 5

            ' 「居宅介護支援専門員への引継ぎ事項」パネル
            .gb引継ぎ事項.Top = .gbサービスの検討.Top + .gbサービスの検討.Height + 10
            .gb引継ぎ事項.Height = .txt引継ぎ事項.Top + .txt引継ぎ事項.Height + 5

            ' 「判定の理由」　
            .gb判定理由.Top = .gb引継ぎ事項.Top + .gb引継ぎ事項.Height + 10
            .gb判定理由.Height = .txt判定理由.Top + .txt判定理由.Height + 5

            ' 出席者
            .gb出席者.Top = .gb判定理由.Top + .gb判定理由.Height + 10
            .gb出席者.Height = .MyPanel_R4_判定会議_出席者1.Height + 50

        End With
    End Sub
    ''' <summary>
    ''' Gives both boxes of one row the same line count, taken from the larger of the two inputs, so
    ''' the pair stays level.
    ''' </summary>
    Private Sub GetMaxBox(iTxt1 As TransTextbox, iTxt2 As TransTextbox)
        With クライアントForm
            Dim arr() As TransTextbox = {iTxt1, iTxt2}



            Dim MaxGyo As Integer = 0
            'トータル最大行数を求める
            For Each mTxt As TransTextbox In arr
                If mTxt.入力行数 > MaxGyo Then MaxGyo = mTxt.入力行数
            Next

            ' An empty pair still gets one line, which becomes two after the spare line is added
            ' below.
            If MaxGyo < 1 Then MaxGyo = 1
            ' One line more than the text takes, as the designer sizes these rows (one line, 24): a profession label
            ' takes its row's height, and Mono draws no caption in a bordered label a line high.
            MaxGyo += 1

            '最大行数を全体に教える
            For Each mTxt As TransTextbox In arr
                ' Inputs of 3 and 5 lines give both boxes 6 (5 and the spare line).
                mTxt.グループ最大行数 = MaxGyo
            Next


            '行数の変更を教える。(テキストボックスが伸び縮みする。)
            For Each mTxt As TransTextbox In arr
                mTxt.ChangeHeight()
            Next

        End With
    End Sub
#End Region

#Region " データアクセス "
    Public Overrides Sub 利用者リスト更新()
        利用者個人_計画書作成日_update("T_施設利用管理_R4_12_見直し判定", "個人作成番号", "R4_入所後_作成番号", "判定日", "R4_12_見直し判定_判定日", False, "", Nothing)

        MyBase.利用者リスト更新()
    End Sub

#End Region

End Class

''' <summary>
''' Holds one review-judgement record: public fields map to the table's columns, and the attendees
''' are kept in a Shared list that is loaded and saved with the record.
''' </summary>
Public Class cデータ_R4_12_見直し判定
    Inherits cデータ_基本

#Region " プロパティ "

    Public FK_利用者 As String
    Public PK_作成ID_入所後 As String

    Public 作成基準日 As DateTime ' ※日付を格納する場合必要
    Public 個人作成番号 As Integer

    Public FK_作成ID_入所前 As String

    Public 判定日 As Date

    Public 介護_実行状況の評価 As String
    Public リハビリ_実行状況の評価 As String
    Public 医師_実行状況の評価 As String
    Public 看護_実行状況の評価 As String
    Public 栄養_実行状況の評価 As String
    Public 支援相談員_実行状況の評価 As String
    Public 介護_見直し判定 As String
    Public リハビリ_見直し判定 As String
    Public 医師_見直し判定 As String
    Public 看護_見直し判定 As String
    Public 栄養_見直し判定 As String
    Public 支援相談員_見直し判定 As String
    Public 本人家族の意向 As String
    Public 判定結果 As String
    Public 退所後サービス検討 As String
    Public 居宅介護支援専門員引継事項 As String
    Public 判定理由 As String

    ''' <summary>
    ''' Shared by every instance, so only one record's attendees can be held at a time, and each
    ''' load or screen collection replaces the list.
    ''' </summary>
    Public Shared データ出席者リスト As New List(Of cデータ_R4_4_判定会議_出席者)

#End Region

#Region " New "

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Sub New()
        ' Delegates with no item list and this class's own table name.
        Me.New(Nothing, "T_施設利用管理_R4_12_見直し判定")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("PK_作成ID_入所後")

        ModifyList("個人作成番号")
        ModifyList("FK_作成ID_入所前")
    End Sub
#End Region

#Region " ロード "
    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        Dim Ret As Boolean = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)
        ' On a failed load the method returns at once, and the attendee list keeps the previous
        ' record's rows.
        If (Ret = False) Then Return Ret

        データ出席者リスト = New List(Of cデータ_R4_4_判定会議_出席者)(cデータ_基本.MakeList(Of cデータ_R4_4_判定会議_出席者)("T_施設利用管理_R4_4_判定会議_出席者", "[FK_作成ID] = '" + Replace(PK_作成ID_入所後, "'", "''") + "' And [区分] = '見直し'", "[ソート番号]", ""))

        Return Ret
    End Function

    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean
        ' Each row is stamped with the user, post-intake ID and 区分 first, so the rows match the
        ' select query that defines the saved set below.
        For Each obj As cデータ_R4_4_判定会議_出席者 In データ出席者リスト
            With obj
                .FK_利用者 = FK_利用者
                .FK_作成ID = PK_作成ID_入所後
                .区分 = "見直し"
            End With
        Next

        cデータ_R4_1_インテーク.SaveData複数行(Of cデータ_R4_4_判定会議_出席者)(adoObj, データ出席者リスト, "T_施設利用管理_R4_4_判定会議_出席者",
                                                                              "Select * From [" + "T_施設利用管理_R4_4_判定会議_出席者" + "] " +
                                                                              mAdo.AdoMakeSqlWhere("", False) +
                                                                              " [FK_作成ID] = '" + Replace(PK_作成ID_入所後, "'", "''") + "' And [区分] = '見直し'", "")

        ' Returns True whatever the multi-row save did.
        Return True
    End Function

    Public Overrides Function SaveData_Ado(adoObj As FCLib.cAdo, Optional isNew As Boolean = False) As Boolean
        ' The user's management information is updated only after the base save succeeds, using
        ' the same ado object.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False
        Call mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者)
        Return True
    End Function

#End Region

#Region " クラス定数定義 "

#End Region

#Region " クラス変数定義 "
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
#End Region

#Region " プロパティ定義 "
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' Filled lazily on first access, when the empty array's UBound is -1. GetFields
            ' returns all public fields, including Shared ones such as データ出席者リスト.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cデータ_R4_12_見直し判定).GetType.GetFields()
            End If
            MyPublicFieldList = mPublicFieldList
        End Get
    End Property
#End Region


#Region " メンバー関数定義 "
#End Region

End Class

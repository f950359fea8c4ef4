' Edits one daily report/contact entry in a pop-up form. The constructor creates the form and
' keeps the previous Run.クライアントForm before replacing it. It also copies the entry's fields from
' Run.日常業務吹き出し_データ into a new data object. On program start the controls and the staff combo are
' filled, then 初期表示処理 clears the initialising flag and shows the data. InvokeScreen2Data does
' nothing until that flag is cleared. IsDataOK checks the entry before it is accepted.
Option Strict On

Imports system.windows.forms
Imports FCLib
Imports FCLib.fc

Public Class c日常業務吹き出し_報告と連絡
    Inherits c日常業務吹き出し_共通

#Region " 宣言部 "
    ' その他クラス等から参照するプロパティ類
    Public WithEvents クライアントForm As f吹き出し_日常業務

#Region "  データクラス定義及び内部変数定義 "

    Public mData As cデータ_日常業務_報告と連絡
    ''' <summary>
    ''' Stays True until 初期表示処理, so control events raised while the form is being filled cannot
    ''' overwrite mData through InvokeScreen2Data.
    ''' </summary>
    Private mIs初期化中 As Boolean = True

#End Region


#Region " Createメソッド "

#End Region


    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' Checks run in a fixed order; the first failure shows its message and returns False. For
    ''' example, with the notes option checked, a 分類 set and no user, only the first message
    ''' appears.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

        Dim mData As cデータ_日常業務_報告と連絡
        mData = Me.mData
        'データの入力漏れチェックなど

        '1.注意事項にも反映のとき、分類と利用者は 必須入力とする
        If クライアントForm.chk注意事項にも反映.Checked Then
            If mData.分類 = "" OrElse mData.FK_利用者 = "" Then
                MsgBox("注意事項にも反映する場合は、分類と利用者名は必ず入力してください")
                Return False
            End If
        End If
        '1-1経過記録にも反映のとき、利用者は必須入力とする
        If クライアントForm.chk経過記録にも反映.Checked Then
            If mData.FK_利用者 = "" Then
                MsgBox("経過記録にも反映する場合は、利用者名は必ず入力してください")
                Return False
            End If
        End If

        '2.分類と利用者のいずれも未入力の場合はエラーとする
        If mData.分類 = "" AndAlso mData.FK_利用者 = "" Then
            MsgBox("分類か利用者名のいずれかを入力してください")
            Return False
        End If
        '3.表示区分が利用者名では、利用者名は必須入力とする
        If InStr(mData.表示区分, "利用者") > 0 AndAlso mData.FK_利用者 = "" Then
            MsgBox("表示区分が「利用者名」指定のときは、利用者は必ず入力してください")
            Return False
        End If
        If InStr(mData.表示区分, "分類") > 0 AndAlso mData.分類 = "" Then
            MsgBox("表示区分が「分類名」指定のときは、分類は必ず入力してください")
            Return False
        End If

        If mData.報告連絡内容 = "" Then
            ' A missing content text only asks for confirmation; answering No rejects the entry.
            If MsgBox("連絡内容が入力されていませんが、続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            End If
        End If
        'id_list_getで対応
        If mData.FK_利用者 = "" Then
            ' A name without a user key is not kept.
            mData.姓名 = ""
        End If

        ' Only the local variable that shadows the field is cleared; Me.mData keeps its object.
        mData = Nothing

        '利用者 戻り値クリア(モードレス統一対応)
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = Nothing

        Return True
    End Function


#Region " myオーバーライド "
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            ' Returns Nothing instead of a control.
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl姓名() As Label
        Get
            Return クライアントForm.lbl姓名
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblMsg() As Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン() As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_picタイトル() As PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_ツールチップ() As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_削除_ボタン() As Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl年月日() As Label
        Get
            Return クライアントForm.lbl年月日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl時間() As Label
        Get
            Return クライアントForm.lbl時間
        End Get
    End Property
#End Region

#Region "  myオーバーライドイベント等 "
    'z===================================
    Public Overrides Sub クライアントForm_Myプログラム開始()


        With クライアントForm

            InitContorols()
            initCombo()

        End With

        初期表示処理()

    End Sub

    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.chk経過記録にも反映.CheckedChanged, AddressOf クライアントForm_経過記録にも反映Click
        AddHandler クライアントForm.chk注意事項にも反映.CheckedChanged, AddressOf クライアントForm_注意事項にも反映Click
    End Sub
    Private Sub クライアントForm_経過記録にも反映Click(sender As Object, e As EventArgs)
        ' Each change of a checkbox is mirrored at once into the matching flag on mData.
        mData.Is支援経過にも反映 = CType(sender, CheckBox).Checked
    End Sub
    Private Sub クライアントForm_注意事項にも反映Click(sender As Object, e As EventArgs)
        mData.Is注意事項にも反映 = CType(sender, CheckBox).Checked
    End Sub
    Private Sub initCombo()
        Dim s As ComboBox.ObjectCollection = クライアントForm.ComboBox8.Items
        s.Clear()
        ' The first item is an empty text/key pair, so "no one" can be picked; then one item
        ' follows per non-Nothing staff record, shown as Sei and Mei separated by a space and
        ' keyed by SyokuinCode.
        s.Add(New cComboData("", ""))
        For Each Syokuin As cデータ_ログイン In mCashManager.mSyokuinJoho
            If Syokuin Is Nothing Then Continue For
            s.Add(New cComboData(Syokuin.Sei & " " & Syokuin.Mei, Syokuin.SyokuinCode))
        Next
    End Sub

    Public Sub 初期表示処理()
        Dim c As f吹き出し_日常業務 = クライアントForm

        初期表示_共通()

        ' Cleared before InvokeData2Screen, so later screen changes do reach mData.
        mIs初期化中 = False

        InvokeData2Screen()

        ' A new entry, one with an empty 更新キー, is flagged IsUpdate from the start.
        If mData.更新キー = "" Then
            IsUpdate = True
        End If
    End Sub
#End Region

    Public Overrides Function InvokeScreen2Data() As Boolean

        If mIs初期化中 Then Return True

        'データ本体へ画面上の入力情報を渡す
        '----------------------------------------------------------------------------------
        MyBase.InvokeScreen2Data()
        '----------------------------------------------------------------------------------

        'myオーバーライドメソッド
        mData.年月日 = DateJp.CDate(クライアントForm.lbl年月日.Text)
        ' The date part of the time is always today, not 年月日; today's western year-month-day
        ' string and the time label are joined with a space.
        mData.時刻 = DateJp.CDate(d日付関係.西暦YMD(d日付関係.当日(False)) & " " & クライアントForm.lbl時間.Text)

        Return True
    End Function

    Public Sub New()

        クライアントForm = New f吹き出し_日常業務

        With クライアントForm
            .lblサービス種類タイトル.Visible = True
            .TextBox4.Text = ""

            .lbl年月日.Text = ""
            .lbl時間.Text = ""
        End With

        '各データクラス間での参照用
        Run.SaveクライアントForm = Run.クライアントForm ' 元のForm
        Run.クライアントForm = クライアントForm

        AddHandler_Sub()
        'リスト作成
        Dim m As List(Of cItemData) = CreateControlList()

        ' Uses the same table as the record screen's DB_TBL_NAME.
        mData = New cデータ_日常業務_報告と連絡(m, "T_日常業務_報告連絡")
        With mData
            ' The two "also reflect" checkboxes are shown only for a new entry, one with an empty
            ' 更新キー.
            .更新キー = Run.日常業務吹き出し_データ.更新キー
            クライアントForm.chk経過記録にも反映.Visible = (.更新キー = "")
            クライアントForm.chk注意事項にも反映.Visible = (.更新キー = "")

            .FK_利用者 = Run.日常業務吹き出し_データ.FK_利用者
            .年月日 = Run.日常業務吹き出し_データ.年月日
            .時刻 = Run.日常業務吹き出し_データ.時刻
            .Seq番号 = Run.日常業務吹き出し_データ.Seq番号
            .分類 = Run.日常業務吹き出し_データ.分類
            .報告者 = Run.日常業務吹き出し_データ.報告者
            .報告連絡内容 = Run.日常業務吹き出し_データ.報告連絡内容

            .表示区分 = Run.日常業務吹き出し_データ.表示区分
            .表示色 = Run.日常業務吹き出し_データ.表示色
            .姓名 = Run.日常業務吹き出し_データ.姓名
        End With

    End Sub
#End Region

End Class

' Shows one received simple mail in a balloon form, lets the recipient pick a display colour, and
' writes that colour plus a read timestamp back to T_日常業務_簡易メール情報. The constructor builds the form
' and makes it the current client form. It wires the four colour radio buttons to
' InvokeScreen2Data and creates a placeholder cデータ_連絡メール. On program start, 初期表示処理 loads the row
' whose 更新キー equals Run.利用者一覧リスト付き_ダイアログ_補足情報 and fills the labels, then clears mIs初期化中. Saving
' runs updateProc under a DB lock, which updates every row carrying mData's 更新キー.
Imports FCLib

Public Class cV4_日常業務吹き出し_メール_受信ボックス
    Inherits c日常業務吹き出し_共通
    Public WithEvents クライアントForm As fV4_吹き出し_連絡メール_受信ボックス
    Public 受信メール_更新キー As String
    Public mData As cデータ_連絡メール
    ''' <summary>
    ''' Stays True until 初期表示処理 has filled the screen; InvokeScreen2Data returns early while it is
    ''' set, so CheckedChanged events raised while InvokeData2Screen sets the radio buttons do not
    ''' copy screen state into mData.
    ''' </summary>
    Private mIs初期化中 As Boolean = True
#Region "コンストラクタ"
    Public Sub New()
        '-----------------------------------------------------------------------------------------
        'クライアントFormの設定
        '-----------------------------------------------------------------------------------------
        クライアントForm = New fV4_吹き出し_連絡メール_受信ボックス()
        With クライアントForm
            .lblサービス種類タイトル.Visible = True
            .lbl受信日時.Text = ""
            .lblタイトル.Text = ""
            .lbl送信者名.Text = ""
            .txt内容.Text = ""
        End With
        ' The previously active client form is kept in Run.SaveクライアントForm before this form
        ' replaces it as Run.クライアントForm.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        Call AddHandler_Sub()
        '-----------------------------------------------------------------------------------------
        'コントロールのEnter,Leave,GotFocusイベントで使用する何かの初期値の設定
        'dfltItemData に格納する情報の編集
        '-----------------------------------------------------------------------------------------
        Dim dfltItemData As List(Of cItemData) = MyBase.CreateControlList()
        ' This object only carries the default control list; InvokeData2Screen replaces mData with
        ' a freshly loaded record when a matching row exists.
        mData = New cデータ_連絡メール(dfltItemData, "T_日常業務_簡易メール情報")
        With mData
        End With
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' Validation always passes; it only resets the dialog return value to 0.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = 0
        Return True
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        ' 開放されたことを知る方法がForm_Disposedイベント以外にないらしい
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_base背景 As PictureBox
        Get
            Return Me.クライアントForm.base背景
        End Get
    End Property

    ''' <summary>
    ''' This screen has no cancel, calendar, name, message, time, date or delete controls, so those
    ''' properties hand Nothing to the base class.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_Cancel_ボタン As Button
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl姓名 As Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblMsg As Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_picタイトル As PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_ツールチップ As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_削除_ボタン As Button
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl年月日 As Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間 As Label
        Get
            Return Nothing
        End Get
    End Property


#End Region

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With Me.クライアントForm
            Call InitContorols()
        End With
        '-------------------------------------------------------------------------------------------------
        '共通のハンドラ設定

        '初期表示処理()を呼ぶ全てのタイミングで、初期表示処理()を実行。その他必要なら、個別で追加する。
        '-------------------------------------------------------------------------------------------------
        'INSERT_POINTここから
        Call 初期表示処理()
        '個別のプログラム開始処理を記述
        '----------------------------------

        'INSERT_POINTここまで
    End Sub

    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.radio色_黒.CheckedChanged, AddressOf クライアントForm_radio色設定Click
        AddHandler クライアントForm.radio色_青.CheckedChanged, AddressOf クライアントForm_radio色設定Click
        AddHandler クライアントForm.radio色_赤.CheckedChanged, AddressOf クライアントForm_radio色設定Click
        AddHandler クライアントForm.radio色_緑.CheckedChanged, AddressOf クライアントForm_radio色設定Click
    End Sub

    Private Sub クライアントForm_radio色設定Click(sender As Object, e As EventArgs)
        Call InvokeScreen2Data()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)

    End Sub

    Public Sub 初期表示処理()
        With Me.クライアントForm
            Call 初期表示_共通()
            Call InvokeData2Screen()

            mIs初期化中 = False

            If "" = Me.mData.更新キー Then
                Return
            End If

        End With
    End Sub

    Public Overrides Sub InvokeData2Screen()
        Dim ado As cAdo = fc.AdoObj_Seq
        With ado
            ' The key comes from the dialog's supplementary info; single quotes are doubled so the
            ' value stays inside the SQL string literal.
            Call .GetRs_SelectAll("T_日常業務_簡易メール情報", "[更新キー] = '" & Replace(Run.利用者一覧リスト付き_ダイアログ_補足情報, "'", "''") & "'", "")
            ' Only the first matching row is loaded, because the loop exits after one pass; with
            ' no match, mData keeps its previous contents.
            Do While .EOF = False
                mData = New cデータ_連絡メール()
                mData.LoadData_Ado(ado)
                Exit Do
            Loop
        End With
        With Me.クライアントForm
            ' Received time is shown as the era-style date followed by hour and minute, both taken
            ' from 送信日時.
            .lbl受信日時.Text = fc.d日付関係.__和暦HYYdotMMdotDD_内部用(mData.送信日時) & " " & fc.d日付関係.時間HM(mData.送信日時, False)
            .lblタイトル.Text = fc.s文字関係.Mid_半角文字数指定(mData.タイトル, 30, False)
            .lbl送信者名.Text = mData.送信者名
            .txt内容.Text = fc.s文字関係.DecodeChar(mData.内容, True)
            ' Black is checked first as the default, then each other button is set from an
            ' equality test, e.g. 表示色 "赤" sets radio色_赤 True and radio色_青 and radio色_緑 False.
            .radio色_黒.Checked = True
            .radio色_青.Checked = "青" = mData.表示色
            .radio色_赤.Checked = "赤" = mData.表示色
            .radio色_緑.Checked = "緑" = mData.表示色
        End With
        Me.画面_OK_ボタン.Enabled = True
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIs初期化中 Then
            Return True
        End If

        Call MyBase.InvokeScreen2Data()
        With Me.クライアントForm
            ' The four lines run in order black, blue, red, green; each keeps the previous value
            ' unless its button is checked, so with no button checked 表示色 is left unchanged.
            mData.表示色 = IIf(.radio色_黒.Checked, "黒", mData.表示色)
            mData.表示色 = IIf(.radio色_青.Checked, "青", mData.表示色)
            mData.表示色 = IIf(.radio色_赤.Checked, "赤", mData.表示色)
            mData.表示色 = IIf(.radio色_緑.Checked, "緑", mData.表示色)
        End With
        ' The result is the OK button state, which InvokeData2Screen sets to enabled.
        Return Me.画面_OK_ボタン.Enabled
    End Function

    Public Overrides Sub Click_保存ボタン(sender As Object, e As EventArgs)
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = 0
        Call InvokeSaveData(True)
    End Sub

    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        Dim adoObj As cAdo = fc.AdoObj_Upd
        ' LockありのDB更新 calls updateProc with the update cAdo while holding its lock.
        Call adoObj.LockありのDB更新(AddressOf updateProc)
        Return True
    End Function

    Private Function updateProc(ByVal adoObj As cAdo) As Boolean
        With adoObj
            ' Opens every row sharing mData's 更新キー for update, escaping quotes as in the load.
            Call .GetRs_Update("T_日常業務_簡易メール情報", "[更新キー] = '" & Replace(mData.更新キー, "'", "''") & "'")
            Do While .EOF = False
                ' Each row is read into its own object so that only 表示色 and 既読日時 change and the
                ' other columns are saved as read.
                With New cデータ_連絡メール(New List(Of cItemData), "T_日常業務_簡易メール情報")
                    Call .LoadData_Ado(adoObj)
                    .表示色 = mData.表示色
                    ' The read time comes from the same 当日(False) call that the compose screen
                    ' uses for 送信日時.
                    .既読日時 = fc.d日付関係.当日(False)
                    Call .SaveData_Ado(adoObj, False)
                End With
                Call .MoveNext()
            Loop
        End With

        Return True
    End Function

End Class

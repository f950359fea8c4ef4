' Shows one sent contact mail in a balloon form. It takes the key of one stored mail row, finds
' every row sent with the same send time and sender, and lists each recipient with a read or
' unread mark. The constructor builds the form, installs it in Run as the current client form and
' creates the mail data object. クライアントForm_Myプログラム開始 then runs the initial display, which loads
' the rows and fills the screen. Only the OK button, title picture, background and tooltip are
' exposed to the base class; the other screen hooks return Nothing.
Imports FCLib

Partial Public Class cV4_日常業務吹き出し_メール_送信ボックス : Inherits c日常業務吹き出し_共通

#Region " フォーム設定 "
    Public WithEvents クライアントForm As fV4_吹き出し_連絡メール_送信ボックス
    Public 受信メール_更新キー As String
    Public mData As cデータ_連絡メール
    ''' <summary>
    ''' True from construction until 初期表示処理 runs, so InvokeScreen2Data returns True without reading
    ''' the screen while the form is still being filled.
    ''' </summary>
    Private mIs初期化中 As Boolean

    Sub New()
        mIs初期化中 = True

        クライアントForm = New fV4_吹き出し_連絡メール_送信ボックス
        With クライアントForm
            .lblサービス種類タイトル.Visible = True

            .lbl受信日時.Text = ""
            .lblタイトル.Text = ""
            .txt内容.Text = ""
        End With
        ' The previous client form is kept in Run.SaveクライアントForm before this form replaces it as
        ' Run.クライアントForm.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        AddHandler_Sub()
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()

        ' Starts as an empty record bound to the mail table; InvokeData2Screen replaces it with
        ' rows loaded from that table.
        mData = New cデータ_連絡メール(itemList, "T_日常業務_簡易メール情報")
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Resets the dialog return value to 0 and always accepts, since nothing on this form is
    ''' edited.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = 0
        Return True

    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub


    Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return Nothing
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_lbl姓名() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_text時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl年月日() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl時間() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property


#End Region

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()

        End With

        初期表示処理()
    End Sub

    Private Sub AddHandler_Sub()

    End Sub

#Region " 住所変更 "
    Private Sub クライアントForm_radio色設定Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
#End Region

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)

    End Sub

#Region " 初期表示処理 "
    Public Sub 初期表示処理()
        With クライアントForm
            初期表示_共通()
            ' mData を　Screen に反映させる
            mIs初期化中 = False
            ' The flag is cleared before loading, so any InvokeScreen2Data raised from here on
            ' goes through the base class.
            InvokeData2Screen()

            If "" = mData.更新キー Then
            End If
        End With
    End Sub
#End Region

#Region "Invoke Data1Screen "
    Public Overrides Sub InvokeData2Screen()
        Dim wAdo As cAdo = fc.AdoObj_Seq
        Dim 送信日時 As Date = #12:00:00 AM#
        Dim 送信者ID As String = ""

        With wAdo
            ' The first query finds the row whose 更新キー equals the key passed in
            ' Run.利用者一覧リスト付き_ダイアログ_補足情報, with quotes doubled. Only the first row's send time and
            ' sender ID are kept. If no row matches, they stay at midnight and an empty ID.
            .GetRs_SelectAll("T_日常業務_簡易メール情報", "[更新キー] = '" + Replace(Run.利用者一覧リスト付き_ダイアログ_補足情報, "'", "''") + "'", "")
            Do Until .EOF
                送信日時 = .GetDate("送信日時")
                送信者ID = .GetString("送信者ID")
                Exit Do
            Loop


            クライアントForm.lst送信先.ListClear()
            ' The second query finds every row written in the same send, matched by identical send
            ' time and sender ID. A group send stores one row per recipient with these two values
            ' shared.
            .GetRs_SelectAll("T_日常業務_簡易メール情報", "[送信日時] = '" + fc.d日付関係.西暦YMDHMS(送信日時) + "' And [送信者ID] = '" + Replace(送信者ID, "'", "''") + "'", "")
            Do Until .EOF
                ' Each row gets a fresh object, so after the loop mData holds the last row read,
                ' and that row supplies the date, title and body shown below.
                mData = New cデータ_連絡メール
                mData.LoadData_Ado(wAdo)
                Dim cm As New cComboData(mData.受信者名, mData.更新キー)
                ' Adds a second column 85 wide: 未読 when 既読日時 is a null date, 既読 otherwise.
                cm._MyAddItem(IIf(isNullDate(mData.既読日時), "未読", "既読"), True, System.Drawing.Color.Black, 85)
                クライアントForm.lst送信先.ListAdd(cm)
                .MoveNext()
            Loop
            クライアントForm.lst送信先.Refresh()
        End With
        With クライアントForm
            .lbl受信日時.Text = fc.d日付関係.__和暦HYYdotMMdotDD_内部用(mData.送信日時) + " " + fc.d日付関係.時間HM(mData.送信日時, False)
            ' The title is cut to 30 half-width characters, and the body goes through DecodeChar
            ' before display.
            .lblタイトル.Text = fc.s文字関係.Mid_半角文字数指定(mData.タイトル, 30, False)
            .txt内容.Text = fc.s文字関係.DecodeChar(mData.内容, True)
        End With

        画面_OK_ボタン.Enabled = True
    End Sub
#End Region

#Region "Invoke Screen2Data "
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' While initializing, this returns True without touching the screen; afterwards it returns
        ' whether the OK button is enabled, which InvokeData2Screen sets to True.
        If mIs初期化中 Then Return True
        MyBase.InvokeScreen2Data()

        With クライアントForm
        End With

        Return Me.画面_OK_ボタン.Enabled
    End Function
#End Region

#Region "Event  イベント "
    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Saving writes nothing here; it only resets the dialog return value to 0.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = 0
    End Sub
#End Region


End Class

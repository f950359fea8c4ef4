''' <summary>
''' 服やっくん服薬情報
''' 構造体ではなくクラスでメソッドも定義可能
''' </summary>
Partial Public Class cデータ_服やっくん服薬情報
    Inherits cデータ_基本
    Implements Iデータ_ケア記録


    ''' <summary>
    ''' 利用者ID
    ''' 利用者台帳のマスター利用者IDとリンクする
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' The user's family and given names are read only by ToString here. Sorting and reports look
    ''' the user up again through `FK_利用者`.
    ''' </summary>
    Public 利用者_姓 As String
    Public 利用者_名 As String
    ''' <summary>
    ''' 作業者: 記録者または内容の変更者の職員ID
    ''' </summary>
    Public 職員コード As String
    ''' DataRow(RD1)「職員名」
    Public 投薬させた職員の姓 As String
    Public 投薬させた職員の名 As String

    Public 行番号 As String
    Public 投薬予定日 As DateTime
    Public 投薬時間区分 As String
    Public 投薬時間区分表示順 As Integer
    Public 時間設定種別 As Integer
    Public 開始時間1 As DateTime
    Public 終了時間1 As DateTime
    Public 開始時間2 As DateTime
    Public 終了時間2 As DateTime
    Public 開始時間3 As DateTime
    Public 終了時間3 As DateTime
    Public 時間間隔 As Integer
    Public 投薬メモ As String
    Public 予定フラグ As Boolean
    Public 実績フラグ As Boolean
    ''' <summary>
    ''' An unset value arrives as Integer.MinValue, which `GetString内容` maps to 0 before casting it
    ''' to the enum.
    ''' </summary>
    Public 実績種別 As Integer
    ''' <summary>
    ''' The actual administration time. It drives both the sort date and the formatted record date,
    ''' while `投薬予定日` appears only inside the content text.
    ''' </summary>
    Public 投薬日時 As DateTime
    Public 理由 As String
    Public 理由管理番号 As String
    Public 特記事項 As String
    Public 論理削除フラグ As Boolean


    ''' <summary>
    ''' Builds a debug label of the form: type name, space, family and given name, user key in
    ''' parentheses, then "記録日時:" followed by the formatted `投薬日時`.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim ret As String = ""
        ret &= Me.GetDataClassType().Name + " " _
            + String.Format("{0} {1}", 利用者_姓, 利用者_名) _
            + "(" + Me.GetString利用者キー + ")" _
            + "記録日時:" + Me.GetString記録日時
        Return ret
    End Function
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' Shared table name that the parameterless constructor passes down to the base class.
    ''' </summary>
    Public Shared ReadOnly Property _TBL名 As String
        Get
            Return "T_服やっくん服薬情報"
        End Get
    End Property


#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        ' Chains to the two-argument constructor with no item list, so the field registration
        ' below still runs.
        Me.New(Nothing, _TBL名)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData) _
                       , ByVal tblName As String)
        'override. 読み込み時はここが呼ばれるようだ
        MyBase.New(itemList, tblName)
        ' Reflection over the runtime type passes the name of every public field to ModifyList. A
        ' public field added to this class is therefore included automatically, but properties
        ' such as `_TBL名` are not, because GetFields returns fields only.
        For Each v_fld As System.Reflection.FieldInfo _
            In Me.GetDataClassType().GetFields()
            Me.ModifyList(v_fld.Name)
        Next
    End Sub
#End Region

    ''' <summary>
    ''' New記録用ダイアログ
    ''' </summary>
    ''' <returns></returns>
    Public Function CreateDlgケア記録(ByVal IsNew As Boolean, 設定画面ID As en.設定画面ID) As Form Implements Iデータ_ケア記録.CreateDlgケア記録, Iデータ_レポート.CreateDlgケア記録
        ' No dialog is provided for this record type; callers receive Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' DateTime 記録日時 ソート時や null時表示等に利用
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetDateソート用日付() As DateTime Implements Iデータ_ケア記録.GetDateソート用日付
        Get
            Return Me.投薬日時
        End Get
    End Property

    ''' <summary>
    ''' ソート用利用者氏名カナ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetStringソート用利用者氏名カナ As String Implements Iデータ_ケア記録.GetStringソート用利用者氏名カナ
        Get
            ' Looks up the user by `FK_利用者` and passes the kana name through the comparer's
            ' adjustment so that rows sort consistently with other record types.
            Return cCashComparer(Of Object).f_Adjustソート用_姓名(mCashManager.Get利用者情報(Me.GetString利用者キー).simeiKana)
        End Get
    End Property

    ''' <summary>
    ''' 記録者(印刷書式あり○○様)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
        Get
            Return mCashManager.Get職員情報(Me.職員コード).氏名
        End Get
    End Property

    ''' <summary>
    ''' String 記録日時(印刷書式あり、曜日つき)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get
            ' Concatenates three pieces built from `投薬日時`: the era-style date, the one-character
            ' weekday in parentheses, and the hour and minute.
            Return _
                FCLib.fc.d日付関係.和暦YMD(Me.投薬日時) _
                        & FCLib.fc.d日付関係.曜日_カッコつき1文字(Me.投薬日時) _
                        & FCLib.fc.d日付関係.時間HM(Me.投薬日時)
        End Get
    End Property

    Public ReadOnly Property GetString職員情報() As String Implements Iデータ_ケア記録.GetString職員情報
        Get
            Return Me.職員コード
        End Get
    End Property

    ''' <summary>
    ''' 記録者(印刷書式あり○○様)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString職員名() As String Implements Iデータ_ケア記録.GetString職員名
        Get
            Return GetString記録者
        End Get
    End Property

    ''' <summary>
    ''' 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String Implements Iデータ_ケア記録.GetString職種

        Get
            ' In VB a Nothing string compares equal to "", so both empty and null fall back to
            ' this record's own staff 職種. IIf evaluates both branches, so the staff lookup runs
            ' even when a 職種 is supplied.
            Return IIf("" = arg検索中の職種, _
                        mCashManager.Get職員情報(Me.GetString職員情報).職種(True), _
                        arg検索中の職種
                        )
        End Get
    End Property

    ''' <summary>
    ''' レポートに掲載する内容
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
        Get
            ' Each labelled entry is wrapped by SenteceToString at 26 characters per line.
            Const LEN_ONE_LINE As Integer = 26
            Dim sL As New List(Of String)
            Dim wkS As String = String.Empty

            ' When the formatted date comes back empty, the scheduled-date line is omitted
            ' entirely, weekday included.
            wkS = FCLib.fc.d日付関係.和暦YMD(Me.投薬予定日, True)
            If Not String.IsNullOrEmpty(wkS) Then
                wkS &= FCLib.fc.d日付関係.曜日_カッコつき1文字(Me.投薬予定日)
                sL.Add("【投薬予定日】" & wkS)
            End If

            wkS = Me.投薬時間区分
            If Not String.IsNullOrEmpty(wkS) Then
                sL.Add("【投薬時間】" & wkS)
            End If

            wkS = Me.投薬メモ
            If Not String.IsNullOrEmpty(wkS) Then
                sL.Add("【投薬メモ】" & wkS)
            End If

            ' Maps MinValue to 0 before casting. If enumToString yields an empty string for the
            ' resulting value, the result line is omitted.
            Dim 実績 As en.服薬情報_実績種別 = CType(If(Me.実績種別 = Integer.MinValue, 0, Me.実績種別), en.服薬情報_実績種別)
            wkS = en.enumToString(実績)
            If Not String.IsNullOrEmpty(wkS) Then
                sL.Add("【実績】" & wkS)
            End If

            wkS = Me.理由
            If Not String.IsNullOrEmpty(wkS) Then
                sL.Add("【理由】" & wkS)
            End If

            wkS = Me.特記事項
            If Not String.IsNullOrEmpty(wkS) Then
                sL.Add("【特記事項】" & wkS)
            End If

            ' Wraps each entry on its own, so a long memo never runs into the next label.
            For i_line As Integer = 0 To sL.Count - 1
                sL(i_line) = SenteceToString(sL(i_line), LEN_ONE_LINE)  ''一行分ずつ解析していく
            Next

            ' With no non-empty entries the result is an empty string.
            Return String.Join(Environment.NewLine, sL.ToArray)

        End Get
    End Property

    ''' <summary>
    ''' 大分類(分類ごとに名称が違うので適切な文字を返すこと)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            ' Fixed category label for every medication record.
            Return "服薬記録"
        End Get
    End Property

    ''' <summary>
    ''' 小分類あるばあいはそれに一致した内容を返す
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
        Get
            ' Fixed subcategory number; the linked-system record uses 12.
            Return 13
        End Get
    End Property

    ''' <summary>
    ''' 表示用補助情報(記録者等の副次情報)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString分類補助情報() As String Implements Iデータ_ケア記録.GetString分類補助情報
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' 利用者ID(下記のキーの値を返すこと)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString利用者キー() As String Implements Iデータ_ケア記録.GetString利用者キー
        Get
            Return Me.FK_利用者
        End Get
    End Property

    ''' <summary>
    ''' 画面で選択されているデータに対しデータの内容を表示させる
    ''' </summary>
    ''' <param name="Ctl"></param>
    Public Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, ByVal m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        ' Forwards the caller's search 職種 unchanged, so GetString職種 can show it in place of the
        ' staff's own 職種.
        Ctl.ShowDataToScreen(Me, m検索_職種)
    End Sub

End Class

''' <summary>
''' Holds filter and sort conditions as public fields and exposes the admission category chosen in a
''' combo box and the trimmed kana name typed by the user. After designer initialization, the
''' constructor fills the combo with three fixed choices and builds name autocomplete from cached
''' resident kana names.
''' </summary>
Public Class My転室_条件設定

    Public 絞込み_フロア情報 As String = ""
    Public 絞り込み_入所区分 As en.入所区分
    Public 絞込み_期間 As Integer = 0
    Public 絞込み_氏名ｶﾅ As String
    Public 絞込み_よみ As Integer = 0
    Public 並び順_利用者名順 As Boolean
    Public 並び順_部屋順 As Boolean

    Public ReadOnly Property Condition入所区分 As en.入所区分
        Get
            ' When nothing is selected or bound, SelectedValue is Nothing, so 指定なし is returned
            ' instead.
            Return CType(If(cmb入所区分.SelectedValue, en.入所区分.指定なし), en.入所区分)
        End Get
    End Property

    Public ReadOnly Property Condition利用者名ｶﾅ As String
        Get
            Return txt氏名.Text.Trim()
        End Get
    End Property

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If System.ComponentModel.LicenseManager.UsageMode =
                System.ComponentModel.LicenseUsageMode.Designtime Then
            ' At design time, setup stops here, so the designer never touches fc_ or mCashManager.
            Return
        End If


        lbl入所区分.Text = String.Format("{0}区分", fc_.Get入所Or入居)

        Initialize入所区分()
        Initialize利用者AutoComplete()
    End Sub

    Private Sub Initialize入所区分()
        Dim listSource = New KeyValuePair(Of en.入所区分, String)() {
             New KeyValuePair(Of en.入所区分, String)(en.入所区分.指定なし, "（すべて）"),
             New KeyValuePair(Of en.入所区分, String)(en.入所区分.入所, en.Get入所区分Text(en.入所区分.入所)),
             New KeyValuePair(Of en.入所区分, String)(en.入所区分.ショート, en.Get入所区分Text(en.入所区分.ショート))}

        ' The members are set before DataSource, so SelectedValue yields the enum key rather than
        ' the pair.
        cmb入所区分.ValueMember = "Key"
        cmb入所区分.DisplayMember = "Value"
        cmb入所区分.DataSource = listSource

    End Sub

    Private Sub Initialize利用者AutoComplete()
        Dim d = New System.Windows.Forms.AutoCompleteStringCollection()
        For Each r As cCashRiyosya In mCashManager.mRiyosya
            If r Is Nothing Then Continue For
            ' Null entries and repeated kana names are skipped, so each name appears once in the
            ' suggestions.
            If d.Contains(r.simeiKana) Then Continue For
            d.Add(r.simeiKana)
        Next

        txt氏名.AutoCompleteCustomSource = d
    End Sub
End Class

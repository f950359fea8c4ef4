''' <summary>
''' 報告連絡の一行：番号・年月日・時刻・利用者・報告者・分類・内容と、表示区分（分類名か利用者名か）を選ぶラジオ。
''' </summary>
Public Class My日常業務_報告連絡_行
    Inherits My記録系_行_基本

    Friend WithEvents lbl行番号 As New Label
    Friend WithEvents 年月日 As New MyDate
    Friend WithEvents 時刻 As New MyTime
    Friend WithEvents 利用者氏名 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents 報告者 As New MyCombo職員情報
    Friend WithEvents cmb分類 As New MyHistoryCombo
    Friend WithEvents rb分類 As New RadioButton With {.Text = "分類名"}
    Friend WithEvents rb利用者 As New RadioButton With {.Text = "利用者名"}
    Friend WithEvents 報告連絡内容 As New TransTextbox

    ''' <summary>The row's 表示色, kept as stored so a save writes it back unchanged.</summary>
    Public _p表示色 As String = ""

    Public Overrides ReadOnly Property 画面_行番号lbl As Label
        Get
            Return lbl行番号
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者名 As ComboBox
        Get
            Return 利用者氏名
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_報告者名 As MyCombo職員情報
        Get
            Return 報告者
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_分類 As MyHistoryCombo
        Get
            Return cmb分類
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_年月日 As MyDate
        Get
            Return 年月日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_内容 As TransTextbox
        Get
            Return 報告連絡内容
        End Get
    End Property

    Public Overrides Sub _ClearControls()
        MyBase._ClearControls()
        時刻.Text = ""
        _p表示色 = ""
    End Sub

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler 時刻._MyChange, AddressOf コントロールTextChanged
        AddHandler rb分類.Click, AddressOf コントロールTextChanged
        AddHandler rb利用者.Click, AddressOf コントロールTextChanged
    End Sub

    ''' <summary>The row is 496 wide, as Panel追加行 and 経過記録's row are: the sheet's panel is 517 wide, less a vertical
    ''' scroll bar. The controls keep their order and go on to a second line where the first is full.</summary>
    Public Sub New()
        Dim x As Integer = 2, y As Integer = 2
        For Each c As Control In New Control() {lbl行番号, 年月日, 時刻, 利用者氏名, 報告者, cmb分類, rb分類, rb利用者}
            Dim w As Integer = If(c Is 年月日, 130, If(TypeOf c Is RadioButton, 72, If(c Is lbl行番号 OrElse c Is 時刻, 60, 110)))
            If x + w > 492 Then x = 2 : y += 22
            c.SetBounds(x, y, w, 20)
            x += w + 2
            Controls.Add(c)
        Next
        報告連絡内容.SetBounds(2, y + 24, 492, 72)
        Controls.Add(報告連絡内容)
        Size = New Size(496, y + 104)
        AddHandler_Sub()
        InitControls()
    End Sub
End Class

''' <summary>
''' A base row for a record list screen. It holds the row's number, user key, update key and changed
''' flag, and reaches its on-screen controls through overridable properties. AddHandler_Sub relays
''' each control's click to the row's own Click event, and each value change to TextChanged after
''' setting IsUpdate. Selecting the row, by clicking it or by setting _Selected, recolours its
''' background. InitControls fills the user combo from the cached users and preselects the shared
''' selected user.
''' </summary>
Public Class My記録系_行_基本

    Public CtlNo As Integer

    Public 行番号 As Integer
    Public 表示用番号 As Integer
    Public FK_利用者 As String

    Public _更新キー As String
    Public IsUpdate As Boolean = False

    Public Overridable ReadOnly Property 画面_行番号lbl() As Label
        Get
            ' Each read builds a new Label, and nothing in this class keeps it.
            Return New Label()
        End Get
    End Property

    Public Overridable ReadOnly Property 画面_利用者名() As ComboBox
        Get
            Return New ComboBox()
        End Get
    End Property

    Public Overridable ReadOnly Property 画面_報告者名() As MyCombo職員情報
        Get
            Return New MyCombo職員情報()
        End Get
    End Property

    Public Overridable ReadOnly Property 画面_分類() As MyHistoryCombo
        Get
            Return New MyHistoryCombo()
        End Get
    End Property

    Public Overridable ReadOnly Property 画面_年月日() As MyDate
        Get
            Return New MyDate()
        End Get
    End Property

    Public Overridable ReadOnly Property 画面_内容() As TransTextbox
        Get
            Return New TransTextbox()
        End Get
    End Property

    Private mSeq番号 As Integer = 0
    Public Property _Seq番号() As Integer
        Get
            Return mSeq番号
        End Get
        Set(ByVal value As Integer)
            mSeq番号 = value
        End Set
    End Property

    Private mSelected As Boolean = False
    Public Property _Selected() As Boolean
        Get
            Return mSelected
        End Get
        Set(ByVal value As Boolean)
            mSelected = value
            ' This runs on every assignment, even when the value is unchanged, so the background
            ' is repainted each time.
            SelectedChanged()
        End Set
    End Property
    Public Color As Color = Color.White


    Public Overridable Sub _ClearControls()

        画面_利用者名.SelectedIndex = -1
        画面_報告者名.SelectedIndex = -1
        画面_分類.ComboBox1.SelectedIndex = -1
        画面_年月日._My日付 = Date.MinValue
        画面_内容.Text = ""
        行番号 = 0
        ' The row number and update key are reset here, but IsUpdate and the selection are left as
        ' they were.
        _更新キー = ""
    End Sub


    Public Overridable Sub SelectedChanged()
        If _Selected Then
            Color = Color.AliceBlue
        Else
            ' Until the first selection change, Color keeps its White initial value.
            Color = Color.FromArgb(235, 235, 235)
        End If

        Me.BackColor = Color

    End Sub


    ''''''コントロール横断処理
    Private Overloads Sub _MeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

        ' Clicking the row surface itself goes through the _Selected setter, so the row is
        ' recoloured as well as marked.
        _Selected = True
    End Sub


    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Sub コントロールTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any relayed value change marks the row as changed, and nothing in this class sets the
        ' flag back to False.
        IsUpdate = True
        RaiseEvent TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Shadows hides the inherited Click, so subscribers to the row's Click receive the clicks
    ''' relayed from its inner controls.
    ''' </summary>
    Public Shadows Event Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Sub コントロールClick(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent Click(sender, e)
    End Sub

    'メモ:作った子が各々にメソッドを用意しておく事
    Public Overridable Sub AddHandler_Sub()
        ' Both the text box and the picture of the date control relay their clicks, so a click on
        ' either part counts as a click on the row.
        AddHandler 画面_年月日.TextBox1.Click, AddressOf Me.コントロールClick
        AddHandler 画面_年月日.PictureBox1.Click, AddressOf Me.コントロールClick
        AddHandler 画面_分類.Click, AddressOf Me.コントロールClick
        AddHandler 画面_内容.Click, AddressOf Me.コントロールClick
        AddHandler 画面_利用者名.Click, AddressOf Me.コントロールClick
        AddHandler 画面_報告者名.Click, AddressOf Me.コントロールClick

        AddHandler 画面_利用者名.SelectedValueChanged, AddressOf Me.コントロールTextChanged
        AddHandler 画面_年月日._MyTextChanged, AddressOf Me.コントロールTextChanged
        AddHandler 画面_報告者名.SelectedValueChanged, AddressOf Me.コントロールTextChanged
        AddHandler 画面_内容.TextChanged, AddressOf Me.コントロールTextChanged
        AddHandler 画面_分類.ComboBox1.SelectedValueChanged, AddressOf Me.コントロールTextChanged
        ' Both events are wired, so picking a category from the list or typing one marks the row
        ' changed, and a single pick can raise both.
        AddHandler 画面_分類.ComboBox1.TextChanged, AddressOf Me.コントロールTextChanged

        ' Size changes of the content box go to an overridable hook, which is empty in this class.
        AddHandler 画面_内容.SizeChanged, AddressOf Me.内容_SizeChanged
    End Sub
    Public Overridable Sub 内容_SizeChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub カレンダーClick後(ByVal sender As MyCalendar, ByVal selectDate As Date)
        画面_年月日.Focus()
    End Sub


    'モードによらないコントロール初期化処理
    Public Overridable Sub InitControls()
        画面_報告者名._InitCombo(Nothing)
        Dim isFound As Boolean = False
        Dim index As Integer
        Dim riyosya As cCashRiyosya
        Dim item As FCLib.cComboData
        With 画面_利用者名
            .Items.Clear()
            .Items.Add(New FCLib.cComboData("", "なし"))
            For Each riyosya In mCashManager.mRiyosya
                ' Null entries and users whose IsYuko is False are skipped.
                If riyosya IsNot Nothing AndAlso riyosya.IsYuko Then
                    .Items.Add(New FCLib.cComboData(riyosya.simei, riyosya.PK_Key))
                End If
            Next
            ' The index starts at 0 and counts the leading entry, so a match on the second cached
            ' user gives SelectedIndex 2; the first match wins.
            index = 0
            For Each item In .Items
                With item
                    If .内部キー = mFirstCare_共通情報.Selected利用者Key Then
                        画面_利用者名.SelectedIndex = index
                        isFound = True
                        Exit For
                    End If
                End With
                index += 1
            Next
            If Not isFound Then .SelectedIndex = -1
        End With
        Me.画面_分類._Myかな漢字モード = True
        ' The category box is switched to kana-kanji input and capped at 10 kanji characters.
        Me.画面_分類._MyMax漢字文字数 = 10

    End Sub
End Class

' A user control with two toggle buttons: one for the facility's residential service type and one
' for its short-stay service type, with codes and captions chosen by the active edition or
' licence. On load, initControls colours and captions the buttons, hides every MyButton except
' those two, sizes the control and wires each button's Clicking and Click events. The selected
' code is read and written through _選択済み_サービス種類. When _Is必ずいずれかのボタンが選択状態とする is set, that code is
' mirrored into mFirstCare_共通情報.Selected加減算設定_サービス種類, and clicking the already-selected button is
' cancelled.
Imports FCLib
Imports FCLib.Controls

Public Class My施設_サービス種類ボタン
    Public Event btnサービス種類Click(sender As Object, e As System.EventArgs)
    Public Event btnサービス種類Clicking(sender As Object, ByRef isCancel As Boolean)
    Private mサービス種類ボタンList As MyButton()

    Private Sub My施設_サービス種類ボタン_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.initControls()
    End Sub
    Private Sub initControls()
        ' At design time the buttons keep their designer settings and no handlers are attached.
        If fc._Isデザインモード Then Exit Sub

        With Me.btn種類_51
            ._My通常_表面色 = PropIni_.SS_FaceColor(Me._入所_サービス種類)
            ._My通常_左上枠色 = PropIni_.SS_BrightShadowColor(Me._入所_サービス種類)
            ._My通常_右下枠色 = PropIni_.SS_DarkShadowColor(Me._入所_サービス種類)
            ._Myフォーカス_左上枠色 = PropIni_.SS_BrightShadowColor(Me._入所_サービス種類)
            ._Myフォーカス_右下枠色 = PropIni_.SS_DarkShadowColor(Me._入所_サービス種類)
            ._My通常_文字色 = PropIni_.SS_Text1Color(Me._入所_サービス種類)
            ._My文字列 = c請求_基本.Getサービス種類名称(Me._入所_サービス種類, en.Getサービス種類名称_オプション.短縮名)

            ' Shortens the looked-up name wherever it contains "地域特定施設".
            ._My文字列 = Replace(._My文字列, "地域特定施設", "特定施設")

            If fc.Is介護医療院版 Then ._My文字列 = "医療院"
        End With
        With Me.btn種類_21
            ._My通常_表面色 = PropIni_.SS_FaceColor(Me._短期_サービス種類)
            ._My通常_左上枠色 = PropIni_.SS_BrightShadowColor(Me._短期_サービス種類)
            ._My通常_右下枠色 = PropIni_.SS_DarkShadowColor(Me._短期_サービス種類)
            ._Myフォーカス_左上枠色 = PropIni_.SS_BrightShadowColor(Me._短期_サービス種類)
            ._Myフォーカス_右下枠色 = PropIni_.SS_DarkShadowColor(Me._短期_サービス種類)
            ._My通常_文字色 = PropIni_.SS_Text1Color(Me._短期_サービス種類)

            ._My文字列 = c請求_基本.Getサービス種類名称(Me._短期_サービス種類, en.Getサービス種類名称_オプション.短縮名)

            ' The first matching edition check replaces the looked-up short name; if none matches,
            ' the looked-up name stays.
            If fc.Is特養版 Then ._My文字列 = "短期生活" _
                Else If fc.Is老健版 Then ._My文字列 = "短期老健" _
                Else If m認証.Is認証_生活介護版_地域密着型特定施設 OrElse m認証.Is認証_生活介護版_特定施設 Then ._My文字列 = "短期特定" _
                Else If m認証.Is認証_生活介護版_GH Then ._My文字列 = "GH(短期)" _
                Else If fc.Is介護医療院版 Then ._My文字列 = "短期医療"

        End With
        Dim bt As MyButton()
        ' btn種類_99 is part of the list but stays hidden and maps to code "0" in the selection
        ' property.
        bt = {Me.btn種類_51, Me.btn種類_21, Me.btn種類_99}
        For Each cmn As Control In Me.Controls
            If TypeOf cmn Is MyButton Then
                cmn.Visible = False
                ' The last two characters of the control name are parsed as a service type ID,
                ' e.g. btn種類_51 gives 51, which picks the pale focus colour.
                Dim サービス種類ID As Integer = fc.ToInt(Mid(cmn.Name, Len(cmn.Name) - 1))
                DirectCast(cmn, MyButton)._Myフォーカス_表面色 = PropIni_.SS_FaceColorの薄くした色(サービス種類ID)
            End If
        Next
        Me.btn種類_51.Visible = True
        Me.btn種類_21.Visible = True

        ' Fits the two visible buttons side by side with 2 pixels of spacing each, e.g. 80-pixel
        ' buttons give a width of 164.
        Me.Width = (btn種類_51.Width + 2) * 2
        Me.Height = btn種類_51.Height


        ' Must be assigned before the selection property is used below, because its getter and
        ' setter do nothing while the list is Nothing.
        Me.mサービス種類ボタンList = bt
        If Me._Is必ずいずれかのボタンが選択状態とする Then
            ' An empty shared selection defaults to the residential code, so one button always
            ' starts selected.
            If "" = mFirstCare_共通情報.Selected加減算設定_サービス種類 Then mFirstCare_共通情報.Selected加減算設定_サービス種類 = Me._入所_サービス種類
            Me._選択済み_サービス種類 = mFirstCare_共通情報.Selected加減算設定_サービス種類
        End If

        For Each wBtn As MyButton In bt
            AddHandler wBtn._MyClicking, AddressOf evサービス種類ボタンClicking
            AddHandler wBtn._MyClick, AddressOf evサービス種類ボタンClick
        Next
    End Sub
    ''' <summary>
    ''' Codes are strings because some, such as "2A", are not numeric; checks run in order and "0"
    ''' means no matching edition.
    ''' </summary>
    Public ReadOnly Property _入所_サービス種類 As String
        Get
            If fc.Is老健版 Then
                Return "52"
            ElseIf fc.Is特養版 Then
                Return fc.特養版_サービス種類.ToString
            ElseIf fc.Is介護医療院版 Then
                Return "55"
            ElseIf m認証.Is認証_生活介護版_GH Then
                Return "32"
            ElseIf m認証.Is認証_生活介護版_特定施設 Then
                Return fc_.特定施設版_サービス種類.ToString
            Else
                Return "0"
            End If
        End Get
    End Property
    Public ReadOnly Property _短期_サービス種類 As String
        Get
            If fc.Is老健版 Then
                Return "22"
            ElseIf fc.Is特養版 Then
                Return "21"
            ElseIf fc.Is介護医療院版 Then
                Return "2A"
            ElseIf m認証.Is認証_生活介護版_GH Then
                Return "38"
            ElseIf m認証.Is認証_生活介護版_特定施設 Then
                If m認証.Is認証_生活介護版_地域密着型特定施設 Then
                    Return "28"
                Else
                    Return "27"
                End If
            Else
                Return "0"
            End If
        End Get
    End Property
    ''' <summary>
    ''' Returns the code of the first selected button; it returns "0" if no button is selected or
    ''' the control is not initialised.
    ''' </summary>
    Public Property _選択済み_サービス種類() As String
        Get
            If Me.mサービス種類ボタンList Is Nothing Then Return "0"

            For Each bt As MyButton In Me.mサービス種類ボタンList
                If bt._MyIs選択状態 Then
                    If bt.Equals(Me.btn種類_51) Then Return Me._入所_サービス種類
                    If bt.Equals(Me.btn種類_21) Then Return Me._短期_サービス種類
                End If
            Next
            Return "0"
        End Get
        Set(value As String)
            If Me.mサービス種類ボタンList Is Nothing Then Exit Property
            For Each bt As MyButton In Me.mサービス種類ボタンList
                Dim st As String = "0"
                If bt.Equals(Me.btn種類_51) Then
                    st = Me._入所_サービス種類
                ElseIf bt.Equals(Me.btn種類_21) Then
                    st = Me._短期_サービス種類
                End If
                ' Each button whose code equals value becomes selected, so setting "0" selects
                ' btn種類_99.
                bt._MyIs選択状態 = (st = value)
                bt.Refresh()
                If Me._Is必ずいずれかのボタンが選択状態とする Then
                    If bt._MyIs選択状態 Then mFirstCare_共通情報.Selected加減算設定_サービス種類 = st
                End If
            Next
            Me.Refresh()
        End Set
    End Property
    Public Property _Is必ずいずれかのボタンが選択状態とする As Boolean

    ''' <summary>
    ''' In mandatory mode, a selected button cannot be clicked off. Otherwise subscribers may veto
    ''' the click, and clicking a selected button clears the selection.
    ''' </summary>
    Private Sub evサービス種類ボタンClicking(sender As Object, ByRef isCancel As Boolean)
        If Me._Is必ずいずれかのボタンが選択状態とする Then
            If Me._Is必ずいずれかのボタンが選択状態とする Then
                If DirectCast(sender, MyButton)._MyIs選択状態 Then
                    isCancel = True
                    Exit Sub
                End If
            End If
        End If

        RaiseEvent btnサービス種類Clicking(Me, isCancel)
        If isCancel Then Exit Sub

        Dim wBtn As MyButton = sender
        If wBtn._MyIs選択状態 Then
            Me._選択済み_サービス種類 = "0"
            RaiseEvent btnサービス種類Click(Me, System.EventArgs.Empty)
            ' Click has already been raised for the deselection, so the button's own click is
            ' cancelled.
            isCancel = True
        End If

    End Sub
    ''' <summary>
    ''' Setting the clicked button's code also deselects the other button through the setter before
    ''' subscribers are notified.
    ''' </summary>
    Private Sub evサービス種類ボタンClick(sender As Object, e As System.EventArgs)
        Dim btn As MyButton = DirectCast(sender, MyButton)
        If btn.Equals(Me.btn種類_51) Then
            Me._選択済み_サービス種類 = Me._入所_サービス種類
        ElseIf btn.Equals(Me.btn種類_21) Then
            Me._選択済み_サービス種類 = Me._短期_サービス種類
        End If

        RaiseEvent btnサービス種類Click(Me, System.EventArgs.Empty)

    End Sub


End Class

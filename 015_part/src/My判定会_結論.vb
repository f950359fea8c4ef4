' Shows one person's judgment-meeting result and conclusion. _MyLoadData reads the rows for a
' meeting date into plain data objects. Assigning each object to Item fills a name label, one of
' three radio buttons and a text box. After AddHandler_Sub is called, changes to those controls
' are passed on as this control's own events. The selection flag sets the background colour.
Imports FCLib
Imports FCLib.fc.d日付関係
Imports FCLib.fc.s文字関係
Imports FCLib.mV4_Ado

Public Class My判定会_結論
    ''' <summary>
    ''' Table that _MyLoadData reads from.
    ''' </summary>
    Private Shared TBL_Name As String = "T_施設利用管理_利用申込み"

    Public Class cMy記録用コントロール_Data
        Public 更新キー As String
        Public FK_利用者 As String
        Public 利用者_氏名 As String
        Public 判定会実施_判定結果 As String
        Public 判定会実施_結論 As String

        ''' <summary>
        ''' Starts as an empty array, so UBound returns -1 and the first read of MyPublicFieldList
        ''' fills it by reflection. Later reads return the cached array.
        ''' </summary>
        Private Shared mPublicFieldList() As Reflection.FieldInfo = {}
        Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
            Get
                If UBound(mPublicFieldList) < 0 Then
                    mPublicFieldList = New cMy記録用コントロール_Data().GetType.GetFields()
                End If
                Return mPublicFieldList
            End Get
        End Property
        ''' <summary>
        ''' Shallow copy: the clone shares the same string references, which is harmless because
        ''' strings cannot be changed in place.
        ''' </summary>
        Public Function Clone() As cMy記録用コントロール_Data
            Return Me.MemberwiseClone()
        End Function
    End Class

#Region "Events"
    Public Event _MyValueChanged(ByVal sender As Object, ByVal changedCtl As Control)
    Public Event _MyTransTextSizeChanged(ByVal sender As Object)
    Public Event _MyTextFocused(ByVal sender As Object)
#End Region

    Private mItem As cMy記録用コントロール_Data
    Public Property Item() As cMy記録用コントロール_Data
        Get
            Return mItem
        End Get
        Set(ByVal myData As cMy記録用コントロール_Data)
            ' Assigning Nothing stores it and leaves the controls showing whatever they showed
            ' before.
            mItem = myData
            If myData Is Nothing Then
            Else
                With mItem
                    ' Clearing first stops a previous row's radio button from staying checked. A
                    ' result other than the three exact strings leaves all three unchecked. If
                    ' AddHandler_Sub has already run, these resets and assignments raise
                    ' _MyValueChanged while the row loads.
                    Me.InitControls()
                    lbl氏名.Text = .利用者_氏名
                    If "入所可" = .判定会実施_判定結果 Then
                        radio入所可.Checked = True
                    End If

                    If "保留" = .判定会実施_判定結果 Then
                        radio保留.Checked = True
                    End If

                    If "入所不可" = .判定会実施_判定結果 Then
                        radio入所不可.Checked = True
                    End If

                    Me.TransTextbox1.Text = DecodeChar(.判定会実施_結論, True)
                End With
            End If

        End Set
    End Property

    ''' <summary>
    ''' Returns one object per row whose 判定会実施日 equals the given date and whose result is not null,
    ''' ordered by 利用者_フリガナ. When no row matches, the list is empty.
    ''' </summary>
    Public Shared Function _MyLoadData(ByVal i判定会実施日 As Date) As List(Of cMy記録用コントロール_Data)
        Dim L_myData As New List(Of cMy記録用コントロール_Data)
        Dim mstrSQL = ""
        mstrSQL = SQL_検索_任意のキー("判定会実施日", 西暦YMD(i判定会実施日), False) _
                & " And [判定会実施_判定結果] Is Not Null"

        For Each MyAdo In New SelectAll(TBL_Name, mstrSQL, "[利用者_フリガナ]", Nothing)
            ' A new object for each row keeps list entries from sharing fields.
            Dim myData As New cMy記録用コントロール_Data
            MyAdo.Load_1レコード(myData, cMy記録用コントロール_Data.MyPublicFieldList)

            L_myData.Add(myData)
        Next
        Return L_myData
    End Function

#Region "単純プロパティ"
    Private mIsReadOnly As Boolean
    Public Property IsReadOnly() As Boolean
        Get
            Return mIsReadOnly
        End Get
        Set(ByVal value As Boolean)
            ' Only an actual change is stored.
            If mIsReadOnly <> value Then
                mIsReadOnly = value
                If value Then
                End If
            End If
        End Set
    End Property

    Private mSelected As Boolean = False
    Public Property _Selected() As Boolean
        Get
            Return mSelected
        End Get
        Set(ByVal value As Boolean)
            ' SelectedChanged runs on every assignment, even when the value is the same.
            mSelected = value
            Me.SelectedChanged()
        End Set
    End Property
    Private mColor As Color = Color.White
    Public Overridable Sub _ClearControls()
        Me.radio入所可.Checked = False
        Me.radio保留.Checked = False
        Me.radio入所不可.Checked = False
        Me.lbl氏名.Text = ""
        Me.TransTextbox1.Text = ""
    End Sub

    ''' <summary>
    ''' Selected gives AliceBlue; otherwise light grey (235,235,235). Until this first runs, mColor
    ''' stays White.
    ''' </summary>
    Public Overridable Sub SelectedChanged()
        If _Selected Then
            mColor = Color.AliceBlue

        Else
            mColor = Color.FromArgb(235, 235, 235)
        End If
        MyBase.BackColor = mColor
    End Sub

    ''' <summary>
    ''' A click only selects. Nothing in this class sets _Selected back to False.
    ''' </summary>
    Private Sub _MeClick(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click
        Me._Selected = True
    End Sub
    Private Sub コントロールTextClicked(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent _MyTextFocused(Me)
    End Sub
    Public Event TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' DirectCast needs sender to be a Control, which holds for each handler attached in
    ''' AddHandler_Sub.
    ''' </summary>
    Public Sub コントロールTextChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent _MyValueChanged(Me, DirectCast(sender, Control))
    End Sub

    Public Event Click(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Passes the original sender on unchanged, so listeners see the inner control, not this one.
    ''' </summary>
    Public Sub コントロールClick(ByVal sender As Object, ByVal e As EventArgs)

        RaiseEvent Click(sender, e)

    End Sub

    ''' <summary>
    ''' Call this once. A second call attaches every handler again, and each event then fires twice.
    ''' Switching radio buttons raises CheckedChanged on both the old and the new button, so
    ''' _MyValueChanged fires twice.
    ''' </summary>
    Public Overridable Sub AddHandler_Sub()
        AddHandler Me.radio入所可.CheckedChanged, AddressOf コントロールTextChanged
        AddHandler Me.radio保留.CheckedChanged, AddressOf コントロールTextChanged
        AddHandler Me.radio入所不可.CheckedChanged, AddressOf コントロールTextChanged
        AddHandler Me.TransTextbox1.Click, AddressOf コントロールTextClicked
        AddHandler Me.TransTextbox1.TextChanged, AddressOf コントロールTextChanged
        AddHandler Me.TransTextbox1.SizeChanged, AddressOf 結論_SizeChanged
    End Sub

    Public Overridable Sub 結論_SizeChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent _MyTransTextSizeChanged(Me)
    End Sub

    Public Overridable Sub InitControls()
        Me.lbl氏名.Text = ""
        Me.radio入所可.Checked = False
        Me.radio保留.Checked = False
        Me.radio入所不可.Checked = False
        Me.TransTextbox1.Text = ""
    End Sub
#End Region
End Class

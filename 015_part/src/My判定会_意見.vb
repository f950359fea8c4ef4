' A user control that shows and edits one staff role's judgement and opinion for a user's
' application before the review meeting. It also holds shared routines that load and save the
' whole set of role entries for one user and application number. _MyLoadData builds the list of
' data objects, and each object is assigned to a control's Item. Edits flow back into that same
' object through the handlers AddHandler_Sub attaches, so _MySaveData receives the edited objects.
' InitControls must fill the combo before it is cleared or set.
Imports FCLib
Imports FCLib.fc
Public Class My判定会_意見
    Private Shared TBL_Name As String = "T_施設利用管理_判定会前_職務別意見"

    Public Event _MyValueChanged(sender As Object, changedCtl As System.Windows.Forms.Control)
    Public Event _MyTransTextSizeChanged(sender As Object)
    Public Event _MyTextFocused(sender As Object)

    ''' <summary>
    ''' Plain record for one row of the table. Its public fields form the list that the generic load
    ''' and save calls receive, so adding a public field here adds it to that mapping.
    ''' </summary>
    Public Class cMy記録用コントロール_Data
        Public 更新キー As String
        Public FK_利用者 As String
        Public 利用者名 As String
        Public 申込み番号 As Integer
        Public 判定会予定日 As Date
        Public Seq番号 As Integer
        Public 職務 As String
        Public 職務_氏名 As String
        Public 判定 As String
        Public 意見 As String

        Private m更新日付 As Date
        ''' <summary>
        ''' 更新日付 and 作成日付 are properties, not fields, so MyPublicFieldList leaves them out.
        ''' _MyLoadData fills them separately from the record-info columns.
        ''' </summary>
        Property 更新日付() As Date

            Get
                Return Me.m更新日付
            End Get
            Set(value As Date)
                Me.m更新日付 = value
            End Set
        End Property


        Private m作成日付 As Date
        Property 作成日付() As Date
            Get
                Return Me.m作成日付
            End Get
            Set(value As Date)
                Me.m作成日付 = value
            End Set
        End Property

        Private Shared mPublicFieldList() As System.Reflection.FieldInfo = New System.Reflection.FieldInfo() {}
        Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
            Get

                ' Filled lazily on first use, since the empty array has UBound -1. GetFields()
                ' returns only public fields, so the private backing fields and this shared array
                ' are excluded.
                If UBound(mPublicFieldList) < 0 Then
                    mPublicFieldList = (New cMy記録用コントロール_Data).GetType.GetFields()
                End If
                Return mPublicFieldList
            End Get
        End Property

        ''' <summary>
        ''' Shallow copy; every field is a string, number or date, so the copy shares no editable
        ''' state with the original.
        ''' </summary>
        Function Clone() As cMy記録用コントロール_Data
            Return DirectCast(Me.MemberwiseClone(), cMy記録用コントロール_Data)
        End Function
    End Class
    Dim mItem As cMy記録用コントロール_Data
    Property Item() As cMy記録用コントロール_Data
        Get
            Return mItem
        End Get

        Set(value As cMy記録用コントロール_Data)
            ' Item stays Nothing while the controls are filled, so the change handlers copy no
            ' half-filled screen (the combo set before the opinion) into the entry being loaded.
            mItem = Nothing
            If value Is Nothing Then Exit Property

            With value

                ' Rebuilding the combo first means the loop matches against the fixed four
                ' entries. A 判定 that matches none leaves no item selected.
                InitControls()
                Dim Data1 As cComboData
                For Each Data1 In cmb判定.Items
                    If .判定 = Data1.内部キー Then
                        cmb判定.SelectedItem = Data1
                        Exit For
                    End If
                Next

                lbl職務と氏名.Text = "【" & .職務 & "】" & " " & .職務_氏名
                lbl更新日時.Text = ""
                ' The time is shown only for a record changed after creation. Newly built entries
                ' have both dates at their default, so the label stays blank.
                If .更新日付 <> .作成日付 Then
                    lbl更新日時.Text = d日付関係.和暦MD(.更新日付, False) & " " & d日付関係.時間HM(.更新日付, False)
                End If
                ' The stored opinion is decoded for display. _MySaveData compares the column
                ' against EncodeChar of the item's text to decide whether to rewrite the row.
                Me.TransTextbox1.Text = (s文字関係.DecodeChar(.意見, True))

            End With
            mItem = value
        End Set
    End Property
    ''' <summary>
    ''' 利用者の全職務のリストをロードする
    ''' </summary>
    ''' <param name="iFK_利用者"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function _MyLoadData(iFK_利用者 As String, i申込み番号 As Integer) As List(Of cMy記録用コントロール_Data)

        Dim IRet As New List(Of cMy記録用コントロール_Data)
        Dim Cond As String = ""
        Cond = SQL_検索_FK_利用者(iFK_利用者, False) & " And " & SQL_検索_任意のキー("申込み番号", i申込み番号, False) & ""

        Dim AR() As String = PropIni_.職務リスト

        For Each Ado1 As cAdo In New SelectAll(TBL_Name, Cond, "", Nothing)
            With Ado1
                Dim OKRec = False
                ' Only rows whose 職務 is in the configured role list are kept, so opinions for
                ' roles no longer in that list are dropped from the result.
                For Each st0 In AR
                    If st0 = .GetString("職務") Then
                        OKRec = True
                        Exit For
                    End If
                Next
                If OKRec = False Then Continue For
                Dim New1 As New cMy記録用コントロール_Data
                ' Load_1レコード receives only the public fields; the two dates are read separately
                ' from the record-info columns.
                Ado1.Load_1レコード(New1, cMy記録用コントロール_Data.MyPublicFieldList)
                New1.更新日付 = Ado1.GetDate("レコード更新情報")
                New1.作成日付 = Ado1.GetDate("レコード作成情報")
                IRet.Add(New1)
            End With

        Next

        If IRet.Count = 0 Then
            '意見データがない場合は、入力用のデータ集合を取得する
            If "" = iFK_利用者 OrElse 0 >= i申込み番号 Then
                Return IRet
            End If
            Dim User1 As cCashRiyosya
            User1 = mCashManager.Get利用者情報(iFK_利用者)
            ' One blank entry is built per configured role. For example, three roles give Seq番号 1,
            ' 2 and 3, with 職務_氏名 taken from the name list at the same index, so that list must be
            ' at least as long as the role list. 更新キー stays Nothing, which VB's = treats as ""
            ' during the save, so each entry gets a new GUID there.
            For i As Integer = 0 To AR.Length - 1
                Dim New1 As New cMy記録用コントロール_Data
                With New1
                    .FK_利用者 = iFK_利用者
                    .利用者名 = User1.simei
                    .申込み番号 = i申込み番号
                    .Seq番号 = i + 1
                    .職務 = AR(i)
                    .職務_氏名 = PropIni_.職務_氏名リスト(i)
                End With
                IRet.Add(New1)
            Next

        End If
        Return IRet

    End Function

    ''' <summary>
    ''' リストと、DBの内容を保存する
    ''' </summary>
    ''' <param name="iリスト">保存するリスト</param>
    ''' <remarks></remarks>
    Shared Sub _MySaveData(adoObj As cAdo, iリスト As List(Of cMy記録用コントロール_Data))
        '削除されたレコードを先に処理する
        Dim lst1 As New cSqlString
        ' Every item's key goes into the selection list, including the keys of entries never
        ' saved.
        For Each Item1 In iリスト
            lst1.Add(Item1.更新キー, "'", ",", "")
        Next
        Dim lst2 As New cSqlString

        If 0 < lst1.List.Length Then

            ' Each stored row with one of those keys is matched to its item and rewritten only
            ' when the encoded opinion or the judgement differs. The matched item is then removed
            ' from iリスト, and the caller sees that removal: after the call the list holds only the
            ' items appended below.
            For Each Ado1 As cAdo In New SelectUpdate(TBL_Name, lst1.Text("更新キー", False, False), adoObj)
                With Ado1
                    Dim key = .GetString("更新キー")

                    Dim HasFlag = False
                    For Each Item1 In iリスト
                        With Item1
                            If .更新キー = key Then
                                HasFlag = True
                                If Ado1.GetString("意見") <> s文字関係.EncodeChar(Item1.意見, True) OrElse Ado1.GetString("判定") <> Item1.判定 Then
                                    Ado1.Save_1レコード(Item1, cMy記録用コントロール_Data.MyPublicFieldList)
                                End If
                                iリスト.Remove(Item1)
                                Exit For
                            End If
                        End With
                    Next
                    ' A selected row whose key matches no remaining item is queued for deletion.
                    If HasFlag = False Then
                        lst2.Add(key, "'", ",", "")
                    End If

                End With
            Next
        End If

        If 0 < lst2.List.Length Then
            ' Each queued row is deleted, and Update is called for each row.
            For Each Ado1 As cAdo In New SelectUpdate(TBL_Name, lst2.Text("更新キー", False, False), adoObj)
                Ado1.Delete()
                Ado1.Update()
            Next
        End If

        '残りのレコードを更新する
        If 0 < iリスト.Count Then
            adoObj.GetRs_Update(TBL_Name, "")

            For Each Item1 In iリスト
                With adoObj
                    .Append()
                    If "" = Item1.更新キー Then Item1.更新キー = System.Guid.NewGuid.ToString
                    .Save_1レコード(Item1, cMy記録用コントロール_Data.MyPublicFieldList)
                End With
            Next
        End If
    End Sub

    Dim mIsReadOnly As Boolean
    Property IsReadOnly() As Boolean
        Get
            Return Me.mIsReadOnly
        End Get
        Set(ByVal Value As Boolean)

            ' An unchanged value returns early; otherwise the setter only records the flag.
            If Me.mIsReadOnly = Value Then Exit Property
            Me.mIsReadOnly = Value
            If Value = True Then
            End If

        End Set
    End Property

    Dim mSelected As Boolean = False
    Property _Selected() As Boolean
        Get
            Return Me.mSelected
        End Get
        Set(ByVal Value As Boolean)
            ' The colour is reapplied on every set, even when the value does not change.
            Me.mSelected = Value
            Me.SelectedChanged()
        End Set
    End Property

    Overridable Sub _ClearControls()
        ' Index 0 is the blank judgement that InitControls adds, so InitControls must have run
        ' first; on an empty list this assignment throws.
        Me.cmb判定.SelectedIndex = 0
        Me.lbl更新日時.Text = ""
        Me.lbl職務と氏名.Text = ""
        Me.TransTextbox1.Text = ""
    End Sub

    Dim mColor As System.Drawing.Color = Color.White
    Overridable Sub SelectedChanged()
        ' Selected controls turn AliceBlue; all others turn a light grey of RGB 235,235,235.
        If Me._Selected = True Then
            mColor = Color.AliceBlue
        Else
            mColor = Color.FromArgb(235, 235, 235)
        End If
        MyBase.BackColor = mColor
    End Sub

#Region "イベントハンドラ"
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub _MeClick(sender As Object, e As EventArgs) Handles MyBase.Click
        Me._Selected = True
    End Sub

    Private Sub コントロールTextClicked(sender As Object, e As EventArgs)
        RaiseEvent _MyTextFocused(Me)
    End Sub

    ''' <summary>
    ''' TextChangeイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Event TextChanged(sender As Object, e As EventArgs)

    ''' <summary>
    ''' 各コントロールのテキストが変化した場合、自体のオリジナルイベントを発生させる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub コントロールTextChanged(sender As Object, e As EventArgs)
        ' Edits are written straight back into Item, which is the object _MySaveData later saves;
        ' nothing is copied while Item is being set.
        If Me.Item IsNot Nothing Then
            Me.Item.判定 = CType(cmb判定.SelectedItem, cComboData).内部キー
            Me.Item.意見 = Me.TransTextbox1.Text
        End If

        ' The event is raised even while Item is Nothing, so the owner also hears about changes
        ' made while Item is being set.
        RaiseEvent _MyValueChanged(Me, DirectCast(sender, Control))

    End Sub


    Public Event Click(sender As Object, e As EventArgs)


    Public Sub コントロールClick(sender As Object, e As EventArgs)

        ' Re-raises this class's own Click event, passing the inner control as sender.
        RaiseEvent Click(sender, e)
    End Sub

    ''' <summary>
    ''' Each call attaches the handlers again, so calling it twice makes every change fire twice.
    ''' </summary>
    Public Overridable Sub AddHandler_Sub()
        AddHandler cmb判定.SelectedIndexChanged, AddressOf コントロールTextChanged

        AddHandler TransTextbox1.Click, AddressOf コントロールTextClicked

        AddHandler TransTextbox1.TextChanged, AddressOf コントロールTextChanged
        AddHandler TransTextbox1.SizeChanged, AddressOf 意見_SizeChanged
    End Sub
#End Region

    Overridable Sub 意見_SizeChanged(sender As Object, e As EventArgs)

        RaiseEvent _MyTransTextSizeChanged(Me)
    End Sub

    Overridable Sub InitControls()
        With Me.cmb判定
            .Items.Clear()
            ' Each key equals its display text. The first entry is the blank judgement that
            ' _ClearControls selects.
            .Items.Add(New cComboData("", ""))
            .Items.Add(New cComboData("可", "可"))
            .Items.Add(New cComboData("不可", "不可"))
            .Items.Add(New cComboData("保留", "保留"))
        End With
        Me.lbl職務と氏名.Text = ""
        Me.lbl更新日時.Text = ""
        Me.TransTextbox1.Text = ""
    End Sub

End Class

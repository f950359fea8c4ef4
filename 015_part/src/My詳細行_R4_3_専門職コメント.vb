' A single detail row that edits one professional comment and one staff choice. The constructor
' clears Label1, then collects every control in GroupBox1 into a list keyed by its Tag. That list
' feeds both the context menu and the row's data object for table T_施設利用管理_R4_3_専門職コメント行. The row
' grows with its text box, and the base SizeChanged event is re-raised through a shadowing event.
' The staff combo is filled with a "なし" entry followed by each active staff member, and picking a
' staff member shows that person's job type in Label1.
Imports FCLib
Public Class My詳細行_R4_3_専門職コメント
    Inherits My詳細行_基本
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Label1.Text = ""
        ' Each control's Tag holds its DB column name, and Null2String turns a missing Tag into a
        ' string, so every control in the group box reaches AddControl_List.
        Dim wList As New List(Of cItemData)
        For Each w行 As System.Windows.Forms.Control In GroupBox1.Controls
            Dim wDB項目名 As String
            wDB項目名 = FCLib.fc.s文字関係.Null2String(w行.Tag)
            Call AddControl_List(w行, wDB項目名, wList)
        Next
        ' The same list and table name go to the context menu and to mData, so both work from one
        ' column mapping.
        Call SetContextMenu("T_施設利用管理_R4_3_専門職コメント行", wList)
        mData = New cデータ_R4_3_専門職コメント行(wList, "T_施設利用管理_R4_3_専門職コメント行")
    End Sub

    ''' <summary>
    ''' The base selection handling runs first, then the inner TextBox of TransTextbox1 is painted
    ''' with wColor.
    ''' </summary>
    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
        TransTextbox1.TextBox1.BackColor = wColor

    End Sub

    ''' <summary>
    ''' Shadows hides the inherited SizeChanged, and the handler below re-raises each base resize
    ''' through this declaration so listeners bound to this type still hear it.
    ''' </summary>
    Public Shadows Event SizeChanged(sender As Object, e As EventArgs)
    Private Sub My詳細行_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        RaiseEvent SizeChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The group box ends 10 below the text box and the row is 5 taller than the group box; for
    ''' example, Top 20 and Height 60 give a GroupBox of 90 and a row of 95.
    ''' </summary>
    Private Sub TransTextbox1_SizeChanged(sender As Object, e As EventArgs) Handles TransTextbox1.SizeChanged
        GroupBox1.Height = TransTextbox1.Top + TransTextbox1.Height + 10
        Me.Height = GroupBox1.Height + 5
    End Sub


    ''' <summary>
    ''' Each item is a cComboData whose 内部キー is the staff code looked up in mCashManager, and
    ''' clearing the choice blanks the label.
    ''' </summary>
    Private Sub ComboBox2_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedValueChanged
        If ComboBox2.SelectedItem IsNot Nothing Then
            Label1.Text = mCashManager.Get職員情報(CType(ComboBox2.SelectedItem, cComboData).内部キー).職種(False)
        Else
            Label1.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Only a combo whose Tag contains "担当者ID" is filled; a missing combo or Tag returns at once.
    ''' </summary>
    Public Overrides Sub bcInitCombo(combo As ComboBox)
        'このオブジェクトで使用するコンボボックスへの対応をしてください。

        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Return
        End If

        Dim wDBnm As String
        Dim wName As String
        wDBnm = CStr(combo.Tag)
        wName = combo.Name

        Dim wItemMS() As String = Nothing

        Dim w選択したコンボ As ComboBox
        w選択したコンボ = combo


        '****************************************************************
        If InStr(wDBnm, "担当者ID") > 0 Then
            '****************************************************************
            Dim i As Integer

            ' The list is rebuilt from nothing with "なし" and an empty key at index 0, so repeated
            ' calls do not pile up entries.
            w選択したコンボ.Items.Clear()
            w選択したコンボ.Items.Add(New cComboData("なし", ""))

            Dim flag As Boolean = False
            '[担当者ID]
            For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho
                ' Nothing entries and those whose IsYuko is false are skipped, and each shown name
                ' is Sei, a space, then Mei, keyed by SyokuinCode.
                If s IsNot Nothing AndAlso s.IsYuko Then
                    w選択したコンボ.Items.Add(New cComboData(s.Sei & " " & s.Mei, s.SyokuinCode))

                End If

            Next
            ' i counts from index 0 ("なし"); for example, if the login user is the second staff
            ' entry, the loop stops with i = 2 and ComboBox2 takes that index.
            i = 0
            For Each sItem As Object In w選択したコンボ.Items
                If CType(sItem, cComboData).内部キー = PropRes.LoginUserId Then
                    ComboBox2.SelectedIndex = i
                    flag = True
                    Exit For
                End If
                i += 1
            Next
            ' When no key matches PropRes.LoginUserId, the filled combo is left with no selection.
            If Not flag Then
                w選択したコンボ.SelectedIndex = -1
            End If

            '****************************************************************
        End If
        '****************************************************************
        w選択したコンボ = Nothing
    End Sub

End Class

' One editable row of provisional care plan content. The constructor builds a single item list
' from the row's controls, and both the context menu and the data object use that list. The row
' also resizes and recolours itself as its fields change.
Option Explicit On
Imports FCLib

Public Class My詳細行_R4_暫定ケアプラン_内容
    Inherits My詳細行_基本

    Public Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub My詳細行_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        RaiseEvent SizeChanged(sender, e)
    End Sub

    Private Sub txt発症時期_SizeChanged(sender As Object, e As EventArgs) Handles txt内容.SizeChanged
        ' Keeps the row 5 pixels taller than the bottom edge of the content box. For example, a
        ' Top of 10 and a Height of 40 give a row height of 55.
        Me.Height = txt内容.Top + txt内容.Height + 5
    End Sub

    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
        Me.cmb項目.ComboBox1.BackColor = wColor
        Me.txt内容.TextBox1.BackColor = wColor
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim wList As List(Of cItemData) = New List(Of cItemData)
        Dim wCtl As Control
        Dim wTag As String
        ' wList must be complete before the context menu and the data object below are set up,
        ' because both take the same list.
        For Each wCtl In Me.Controls
            wTag = fc.s文字関係.Null2String(wCtl.Tag)
            Me.AddControl_List(wCtl, wTag, wList)
        Next
        SetContextMenu("T_施設利用管理_R4_5_暫定ケアプラン_内容", wList)

        mData = New cデータ_R4_5_暫定ケアプラン_内容(wList, "T_施設利用管理_R4_5_暫定ケアプラン_内容")


    End Sub

End Class

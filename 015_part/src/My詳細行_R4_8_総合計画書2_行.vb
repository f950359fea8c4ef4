' Lays out one row of six text boxes, binds it to a data object and keeps all six boxes at one
' shared height. The constructor gathers the tagged controls into a list that feeds both the
' context menu and mData. It then sizes the row through GetMaxBox and reruns that sizing whenever
' any box's text changes. Run.PageNo decides which boxes can be edited and how selection colours
' box 6.
Imports FCLib

Partial Public Class My詳細行_R4_8_総合計画書2_行
    Public TxtList() As TransTextbox


    Public Event SizeChanged(ByVal sender As Object, ByVal e As EventArgs)
    Private Sub My詳細行_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        RaiseEvent SizeChanged(sender, e)
    End Sub

    Public Sub New()
        MyBase.New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Dim lst As New List(Of cItemData)
        ' The same lst feeds SetContextMenu and mData, so it must be filled before either call.
        For Each c As Control In Me.Controls
            Dim tag As String = fc.s文字関係.Null2String(CStr(c.Tag))
            AddControl_List(c, tag, lst)
        Next
        SetContextMenu("T_施設利用管理_R4_8_総合計画書2_内容", lst)

        mData = New cデータ_R4_8_総合計画書2_内容(lst, "T_施設利用管理_R4_8_総合計画書2_内容")


        ' TxtList has to be assigned before GetMaxBox and the handler loop, because both iterate
        ' over it.
        TxtList = {Me.TransTextbox1, Me.TransTextbox2, Me.TransTextbox3, Me.TransTextbox4, Me.TransTextbox5, Me.TransTextbox6}
        GetMaxBox()
        For Each c As TransTextbox In TxtList
            AddHandler c.TextChanged, AddressOf MyTextChanged
        Next

        ' On page 7, boxes 1–5 are editable and box 6 is locked; on any other page, only box 6 is
        ' editable.
        If Run.PageNo = 7 Then
            Me.TransTextbox6.Enabled = False
        Else
            Me.TransTextbox1.Enabled = False
            Me.TransTextbox2.Enabled = False
            Me.TransTextbox3.Enabled = False
            Me.TransTextbox4.Enabled = False
            Me.TransTextbox5.Enabled = False
            Me.TransTextbox6.Enabled = True
        End If
    End Sub

    Private Sub GetMaxBox()
        Dim intInput As New List(Of Integer)

        intInput.Add(Me.TransTextbox1.入力行数)
        intInput.Add(Me.TransTextbox2.入力行数)
        intInput.Add(Me.TransTextbox3.入力行数)
        intInput.Add(Me.TransTextbox4.入力行数)
        intInput.Add(Me.TransTextbox5.入力行数)
        intInput.Add(Me.TransTextbox6.入力行数)

        Dim intMax As Integer = 0
        For Each intItem In intInput
            If intItem > intMax Then intMax = intItem
        Next

        ' Floor of three lines: if every box reports 1, the row is still sized for 3.
        If intMax < 3 Then intMax = 3

        For Each c As TransTextbox In TxtList
            c.グループ最大行数 = intMax
        Next

        ' For example, a fontHeight of 12 with a maximum of 5 gives a row height of 60.
        Me.Height = Me.TransTextbox1.fontHeight * intMax

        For Each c As TransTextbox In TxtList
            c.ChangeHeight()
        Next
    End Sub

    Private MaxGyo As Integer

    Private Sub MyTextChanged(sender As Object, e As EventArgs)
        GetMaxBox()
    End Sub

    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
        For Each c As TransTextbox In TxtList
            If Run.PageNo = 7 Then
                If c.Name = Me.TransTextbox6.Name Then
                    ' On page 7, box 6 shows grey 235,235,235 where the others would show white.
                    If wColor = Color.White Then
                        c.TextBox1.BackColor = Color.FromArgb(235, 235, 235)
                    Else
                        c.TextBox1.BackColor = wColor
                    End If
                Else
                    c.TextBox1.BackColor = wColor
                End If
            End If
        Next
    End Sub
End Class

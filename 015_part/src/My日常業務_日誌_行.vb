''' <summary>
''' Shows one log detail line as an item combo box plus a content box inside a group box. The
''' constructor gathers the tagged child controls and registers them with the detail data object for
''' T_日常業務_業務日誌_詳細. It then makes the content box read-only or editable depending on m日誌作成モード.
''' Resizing the content box resizes the group box and the row, and the row forwards its own resize
''' through its SizeChanged event.
''' </summary>
Public Class My日常業務_日誌_行
    Inherits My詳細行_基本

    Private _ReadOnly As Boolean

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Dim mControlsList As New List(Of cItemData)
        Dim wListArr As ArrayList
        wListArr = mComSub.GetChildControlsList(Me, True)
        For Each item As Control In wListArr
            Dim wTag As String
            wTag = FCLib.fc.s文字関係.Null2String(CStr(item.Tag))
            Call AddControl_List(item, wTag, mControlsList)
        Next
        Call SetContextMenu("T_日常業務_業務日誌_詳細", mControlsList)
        mData = New cデータ_日常業務_日誌_詳細(mControlsList, "T_日常業務_業務日誌_詳細")

        ' When the mode is 0, the content box is made read-only and its context menu is disabled;
        ' in any other mode the content box stays editable and the context menu is set up a second
        ' time.
        If m日誌作成モード = 0 Then
            _MyReadOnly = True
            Me.内容.TextBox1.ContextMenuStrip.Enabled = False

        Else
            _MyReadOnly = False
            Call SetContextMenu("T_日常業務_業務日誌_詳細", mControlsList)

        End If


        項目.ComboBox1.Text = ""
        内容.TextBox1.Text = ""
        GroupBox1.Text = ""
    End Sub

    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
        ' A white highlight colour is replaced by light grey (235,235,235), so a selected row
        ' stays visible against the white content box.
        If wColor = Color.White Then
            Me.BackColor = Color.FromArgb(235, 235, 235)
        Else
            Me.BackColor = wColor
        End If

    End Sub

    Public Property _MyReadOnly() As Boolean
        Get
            Return _ReadOnly
        End Get
        Set(ByVal value As Boolean)
            _ReadOnly = value
            Me.内容.TextBox1.ReadOnly = value
            If value = True Then
                Me.内容.TextBox1.BackColor = Color.White
                ' The tooltip is set only when the box becomes read-only; setting False leaves any
                ' tooltip already set.
                Me.内容.ToolTip1.SetToolTip(Me.内容.TextBox1, "「職員日誌参照」時は、編集できません。")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The panel subscribes to this event, so the row's base resize reaches the panel through the
    ''' handler below.
    ''' </summary>
    Public Event SizeChanged(sender As Object, e As EventArgs)

    Private Sub 内容_SizeChanged1(sender As Object, e As EventArgs) Handles 内容.SizeChanged
        GroupBox1.Height = 内容.Top + 内容.Height + 5

        ' Rows never get shorter than 104. For example, top 1 and height 60 give 61, so the row
        ' becomes 104; top 1 and height 150 give a row height of 156.
        If GroupBox1.Top + GroupBox1.Height < 104 Then
            Me.Height = 104
        Else
            Me.Height = GroupBox1.Top + GroupBox1.Height + 5
        End If
    End Sub


    Private Sub 項目__MyTextChanged(sender As Object, e As EventArgs) Handles 項目._MyTextChanged
        ' In template display the group box caption stays empty; otherwise the item shows in
        ' brackets, for example 【清掃】.
        If Isひな型表示 Then
            GroupBox1.Text = ""
        Else
            GroupBox1.Text = "【" & 項目.ComboBox1.Text & "】"
        End If
    End Sub

    Private mIsひな型表示 As Boolean = False
    Public Property Isひな型表示() As Boolean
        Get
            Return mIsひな型表示
        End Get
        Set(ByVal value As Boolean)
            mIsひな型表示 = value
            If mIsひな型表示 Then
                項目.Visible = True
                Label1.Visible = True
            Else
                GroupBox1.Top = 1
                Me.Height = GroupBox1.Top + GroupBox1.Height + 5
                ' Only the field is assigned here, so the content TextBox keeps its current
                ' ReadOnly state.
                _ReadOnly = False
                項目.Visible = False
                Label1.Visible = False
            End If
        End Set

    End Property

    Private Sub My日常業務_日誌_行_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        RaiseEvent SizeChanged(sender, e)
    End Sub
End Class

' Defines one editable row of short-term goals, stored in the table that DB_TBL_NAME returns. The
' constructor collects the child controls and their tags, sets up context menus for that table,
' and builds the row's data object with the given category. A text change in any of the five boxes
' resizes the row so that every box shows as many lines as the tallest one. A selection change
' recolours those boxes.
Imports FCLib

Public Class My栄養ケア計画_計画書_行V5
    Inherits My詳細行_基本

    Private MaxGyo As Integer

    Public ReadOnly Property DB_TBL_NAME() As String
        Get
            Return "T_サービス計画_栄養ケア計画_計画書_短期目標"
        End Get
    End Property
    Public Sub New()
        ' The category defaults to enum value 1.
        Me.New(CType(1, cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類))
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="短期目標_分類"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal 短期目標_分類 As cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類)

        ' この呼び出しは、Windows コンポーネント デザイナで必要です。
        InitializeComponent()

        'TextBoxコントロールを持つすべてのコントロールを列挙する
        Dim r_controlList As New List(Of cItemData)
        ' This has to run after InitializeComponent so that the designer controls exist when they
        ' are enumerated.
        Dim myControls As Collections.ArrayList = mComSub.GetChildControlsList(Me, True)
        For Each c As System.Windows.Forms.Control In myControls
            Dim s_Tag As String = fc.s文字関係.Null2String(CStr(c.Tag))
            AddControl_List(c, s_Tag, r_controlList)
        Next
        mBrivariaModule.SetContextMenu(Me.DB_TBL_NAME, r_controlList)
        Dim d短期目標 As New cデータ_サービス計画_栄養ケア計画_計画書_短期目標(r_controlList, Me.DB_TBL_NAME)
        ' The category is stored on the data object as a string.
        d短期目標.分類 = en.enumToString(短期目標_分類, True)
        Me.mData = d短期目標
        'MyTextChanged
        Dim r_Texts As TransTextbox() = New TransTextbox() { _
        Me.ttb居宅_計画書2_課題, _
        Me.ttb居宅_計画書2_短期目標, _
        Me.ttb居宅_計画書2_サービス事業所, _
        Me.ttb居宅_計画書2_頻度, _
        Me.ttb居宅_計画書2_期間 _
        }
        For Each t As TransTextbox In r_Texts
            ' Each text change calls GetMaxBox, which keeps the row height in step with the
            ' content.
            AddHandler t.TextChanged, AddressOf Me.MyTextChanged
        Next

        '初期化完了
    End Sub
    Private Sub GetMaxBox()
        Dim r_Texts As TransTextbox() = New TransTextbox() { _
            Me.ttb居宅_計画書2_課題, _
            Me.ttb居宅_計画書2_短期目標, _
            Me.ttb居宅_計画書2_サービス事業所, _
            Me.ttb居宅_計画書2_頻度, _
            Me.ttb居宅_計画書2_期間 _
            }

        Dim r_texbox行数 As Integer() = New Integer() { _
        Me.ttb居宅_計画書2_課題.入力行数, _
        Me.ttb居宅_計画書2_短期目標.入力行数, _
        Me.ttb居宅_計画書2_サービス事業所.入力行数, _
        Me.ttb居宅_計画書2_頻度.入力行数, _
        Me.ttb居宅_計画書2_期間.入力行数 _
        }

        Dim n最大行数 As Integer = 0
        ' For example, line counts 1, 3, 2, 1, 1 give a maximum of 3. Every box gets group maximum
        ' 3, and the row becomes three times the font height. If all counts are 0, the height is
        ' 0.
        For Each n行数 As Integer In r_texbox行数

            If n行数 > n最大行数 Then
                n最大行数 = n行数
            End If
        Next

        For Each t As TransTextbox In r_Texts

            t.グループ最大行数 = n最大行数
        Next
        ' The height is based only on the 課題 box's font height.
        Me.Height = Me.ttb居宅_計画書2_課題.fontHeight * n最大行数
        For Each t As TransTextbox In r_Texts
            t.ChangeHeight()
        Next
    End Sub
    Private Sub MyTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        GetMaxBox()
    End Sub
    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
        Dim t As TransTextbox() = New TransTextbox() {ttb居宅_計画書2_課題, ttb居宅_計画書2_短期目標, ttb居宅_計画書2_サービス事業所, ttb居宅_計画書2_頻度, ttb居宅_計画書2_期間}

        For Each t0 As TransTextbox In t
            ' wColor is applied after the base handling has run.
            t0.TextBox1.BackColor = Me.wColor

        Next
    End Sub

End Class

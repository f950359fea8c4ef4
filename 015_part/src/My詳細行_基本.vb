''' <summary>
''' One detail row of a My詳細行パネル_基本: it shows and edits one record (mData) through the
''' controls whose Tag names a column (AddControl_List), and colours itself when selected.
''' </summary>
Public Class My詳細行_基本
    Inherits UserControl

    Public mData As cデータ_基本
    ''' <summary>The row's background colour: white, or light blue while selected.</summary>
    Protected wColor As Color = Color.White
    Private m選択 As Boolean

    Public Property _Selected As Boolean
        Get
            Return m選択
        End Get
        Set(value As Boolean)
            m選択 = value
            SelectedChanged()
        End Set
    End Property

    Public Overridable Sub SelectedChanged()
        wColor = If(m選択, Color.LightSkyBlue, Color.White)
        Me.BackColor = wColor
    End Sub

    Public Overridable Sub bcInitCombo(ByVal combo As ComboBox)
    End Sub

    ''' <summary>
    ''' A control with a Tag becomes an item of the row's record (a combo is filled by bcInitCombo);
    ''' a change raises the row's TextChanged.
    ''' </summary>
    Protected Sub AddControl_List(ByVal ctl As Control, ByVal ctlTag As String, ByRef itemList As List(Of cItemData))
        If ctlTag = "" Then Return
        cItemData.Add(itemList, ctl, ctlTag, Nothing)
        If TypeOf ctl Is ComboBox Then bcInitCombo(CType(ctl, ComboBox))
        AddHandler ctl.TextChanged, Sub(s, e) Me.OnTextChanged(e)
    End Sub

    Public Overridable Sub Data2Screen()
        If mData IsNot Nothing Then mData.Data2Screen()
    End Sub

    Public Overridable Function Screen2Data() As Boolean
        Return mData Is Nothing OrElse mData.Screen2Data()
    End Function
End Class

''' <summary>
''' Lets the user pick entries from a list. The constructor fills ListBox1 and preselects entries
''' named by 1-based index strings. OK copies the selected item texts, in SelectedItems order, into
''' the array behind the read-only property, then closes with an OK result; until then the property
''' returns Nothing.
''' </summary>
Public Class dサービス計画_栄養ケア計画_食事時摂食嚥下状況

    Private m食事時摂食嚥下状況() As String
    Public ReadOnly Property 食事時摂食嚥下状況() As String()
        Get
            Return m食事時摂食嚥下状況
        End Get
    End Property

    Public Sub New(ByVal items() As String, ByVal selectedItem() As String)
        InitializeComponent()

        Dim i As Integer
        For i = 1 To items.Length
            Me.ListBox1.Items.Add(items(i - 1))
        Next

        Dim strTemp As String
        For Each strTemp In selectedItem
            If strTemp <> "" Then
                ' Indexes are 1-based text, so "3" selects the third item; blank entries are
                ' skipped.
                Me.ListBox1.SetSelected(FCLib.fc.ToInt(strTemp, False) - 1, True)
            End If
        Next

    End Sub

    Private Sub d食事時摂食嚥下状況_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If ListBox1.SelectedItems.Count = 0 Then
            ' Bound -1 gives an empty array, so no selection returns zero items rather than
            ' Nothing.
            ReDim Preserve m食事時摂食嚥下状況(-1)
        Else
            Dim i As Integer
            For i = 0 To Me.ListBox1.SelectedItems.Count - 1
                ReDim Preserve m食事時摂食嚥下状況(i)
                Me.m食事時摂食嚥下状況(i) = Me.ListBox1.SelectedItems(i).ToString
            Next
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class

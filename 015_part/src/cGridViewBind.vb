Imports FcBackupKit

Public Class cGridViewBind(Of T)
    Private m画面_基本 As c画面_基本
    Private mGridView As DataGridView
    Private mViewList() As T
    Private mDataBinding As New BindingSource With {.DataSource = GetType(T)} ' typed while empty: Mono binds the columns to the type the list has when it is set

    Public Sub New(ByRef i画面_基本 As c画面_基本, ByRef iGridView As DataGridView)
        m画面_基本 = i画面_基本
        mGridView = iGridView
        ' Only columns already defined on the grid are shown.
        mGridView.AutoGenerateColumns = False
        AddHandlar_Sub()
    End Sub

    Public Sub Anchor_InvokeMakeList(ByRef iViewList() As T)
        mViewList = iViewList
        DataGridViewLoad()
    End Sub
    Public Sub Anchor_InvokeLoadData()
        AutoSelection(m画面_基本.Getデータ_基本.更新キー)
    End Sub

    Public Sub Anchor_新規ボタンクリック()
        AutoSelection(m画面_基本.Getデータ_基本.更新キー)
    End Sub

    Public Sub Anchor_削除ボタンクリック()
        AutoSelection(m画面_基本.Getデータ_基本.更新キー)
    End Sub

    Private mIsSelectionChanged_OFF As Boolean = False
    Private m直前選択行 As DataGridViewRow = Nothing

    Private Sub AutoSelection(ByVal i更新キー As String)
        mIsSelectionChanged_OFF = True
        m直前選択行 = Nothing
        mGridView.ClearSelection()
        For ROWIDX As Integer = 0 To mGridView.Rows.Count - 1
            With mGridView.Rows(ROWIDX)
                ' Each bound item must be a cデータ_基本, or the cast throws. All rows are deselected
                ' before the loop, so only the matching row ends up selected. With no match, m直前選択行 stays
                ' Nothing.
                If CType(.DataBoundItem, cデータ_基本).更新キー = i更新キー Then
                    .Selected = True
                    m直前選択行 = mGridView.Rows(ROWIDX)
                    Exit For
                End If
                .Selected = False
            End With
        Next
        mIsSelectionChanged_OFF = False
    End Sub

    Private Sub DataGridViewLoad()
        mIsSelectionChanged_OFF = True
        mDataBinding.Clear()
        If mViewList Is Nothing Then Exit Sub
        For Each R As T In mViewList
            mDataBinding.Add(R)
        Next
        mGridView.DataSource = mDataBinding
        mGridView.AutoResizeColumns() ' Mono: the grid's AllCells sizing is not applied to the rows bound after it is shown
        AutoSelection(m画面_基本.Getデータ_基本.更新キー)
        mIsSelectionChanged_OFF = False

    End Sub

    Private Sub AddHandlar_Sub()
        AddHandler mGridView.SelectionChanged, AddressOf mGridView_SelectionChanged
    End Sub


    Private Sub mGridView_SelectionChanged(sender As Object, e As EventArgs)
        ' Programmatic selection changes set this flag so they do not start a record load or
        ' another confirmation.
        If mIsSelectionChanged_OFF Then Exit Sub

        Dim GV As DataGridView = sender
        If 0 < GV.SelectedRows.Count Then
            Dim N更新キー As String = CType(GV.SelectedRows(0).DataBoundItem, cデータ_基本).更新キー
            Dim IsHenkou_Disp As Boolean = False
            m画面_基本.画面遷移_直前確認(IsHenkou_Disp)
            ' When the check sets this flag, the row change is refused: the picked row is
            ' deselected and the row last selected by code is reselected, with the handler muted.
            If IsHenkou_Disp Then
                mIsSelectionChanged_OFF = True
                GV.SelectedRows(0).Selected = False
                If m直前選択行 IsNot Nothing Then m直前選択行.Selected = True
                mIsSelectionChanged_OFF = False
                Exit Sub
            End If

            m画面_基本.InvokeEnabledControls(m画面_基本.Getデータ_基本.ItemList, False)
            m画面_基本.InvokeClearData()
            m画面_基本.Getデータ_基本.LoadDataBy更新キー(N更新キー)
            m画面_基本.InvokeData2Screen()
            m画面_基本.InvokeEnabledControls(m画面_基本.Getデータ_基本.ItemList, True)

            ' Highlights the row matching the key of the record just loaded.
            AutoSelection(m画面_基本.Getデータ_基本.更新キー)
        End If

    End Sub
End Class

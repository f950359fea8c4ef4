' A read-only DataGridView with fixed sizes for display. `InitLayout` sets the styles once, and
' selection colours copy the normal colours so selected cells look unchanged. `_IsFooter` must be
' set before `InitLayout` runs, or the footer background is never applied. After each data
' binding, every row and column gets its fixed size and sorting is turned off. A short row uses
' half of 36, which is 18. Tab and Shift count as input keys, arrow keys skip the base handler,
' and a mouse press only clears the current cell, because the base handler is not called.
Partial Public Class MyDataGridView
    Inherits System.Windows.Forms.DataGridView
    Property _ColumnWidth As Integer = 120																						 '列の幅
    Property _ColumnHeaderHeight As Integer = 26																						'列ヘッダの高さ
    Property _HeaderColor As Color = Color.FromArgb(243, 234, 165)																	'ヘッダー、フッターの色（淡い黄色）
    Property _IsFooter As Boolean = False																							'フッターかどうか
    Property _IsShortRow As Boolean = False																							'行の高さの半分かどうか
    Private OrgRowHeight As Integer = 36

    ReadOnly Property _RowHeight As Integer																							'行の高さ
        Get
            If _IsShortRow Then Return Integer.Parse((OrgRowHeight / 2).ToString) Else Return OrgRowHeight
        End Get
    End Property

    ReadOnly Property GetTotalColumnsWidth As Integer																			'列の幅の合計を取得する
        Get
            Dim aWidth As Integer = 0
            For aColIdx As Integer = 0 To Columns.Count - 1
                aWidth += Columns(aColIdx).Width
            Next
            Return aWidth
        End Get
    End Property

    ReadOnly Property GetTotalRowsHeight As Integer																					'行の高さの合計を取得する
        Get
            Dim aHeight As Integer = 0
            For aRowIdx As Integer = 0 To Rows.Count - 1
                aHeight += Rows(aRowIdx).Height
            Next
            Return aHeight
        End Get
    End Property

    Protected Overrides Sub InitLayout()                                                            '初期レイアウト設定
        MyBase.InitLayout()                                                                         '基本クラス（DataGridView）のInitLayout処理を実行

        RowHeadersVisible = False                                                                   '行ヘッダを非表示にする
        Me.ReadOnly = True                                                                          '読み込み専用にする
        AllowUserToAddRows = False                                                                  '行の追加禁止
        ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing        '列ヘッダの高さの変更を禁止する
        With DefaultCellStyle
            .WrapMode = DataGridViewTriState.True                                                   '自動折り返しをする
        End With
        EnableHeadersVisualStyles = False                                                           'ヘッダーの着色
        With ColumnHeadersDefaultCellStyle
            .BackColor = _HeaderColor                                                               'ヘッダーの背景色
        End With
        AllowUserToResizeColumns = False                                                            '列や行のサイズを変更できなくする
        AllowUserToResizeRows = False
        BorderStyle = BorderStyle.None                                                              'ビューの枠線を消してフッター部分で出没する
        TabStop = False																												'タブキーでフォーカスが来ないようにする
        If _IsFooter Then																											'フッター設定は帳票制作時に行う（ReadOnlyをFalseにすればセルの編集も可能）
            DefaultCellStyle.BackColor = _HeaderColor
        End If
        DefaultCellStyle.SelectionBackColor = DefaultCellStyle.BackColor                            '色等をデフォルト設定と同じにする
        DefaultCellStyle.SelectionForeColor = DefaultCellStyle.ForeColor
    End Sub

    Protected Overrides Sub OnDataBindingComplete(e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs)															'行高、列幅の設定
        MyBase.OnDataBindingComplete(e)

        ColumnHeadersHeight = _ColumnHeaderHeight

        For aRowIdx As Integer = 0 To Rows.Count - 1                                                '行高設定
            Rows(aRowIdx).Height = _RowHeight
        Next
        For aColIdx As Integer = 0 To Columns.Count - 1                                             '列幅設定及び列のソートを不可に
            Columns(aColIdx).Width = _ColumnWidth																						'列幅
            Columns(aColIdx).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub


    Protected Overrides Sub OnPreviewKeyDown(e As System.Windows.Forms.PreviewKeyDownEventArgs)									'DGV上でのフォーカス移動をタブキーでのみ行う
        If (e.KeyCode = Keys.Tab) Or (e.KeyCode = Keys.ShiftKey) Then
            e.IsInputKey = True
            Return
        Else
            MyBase.OnPreviewKeyDown(e)
        End If
    End Sub

    Protected Overrides Sub OnKeyDown(e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Tab) OrElse (e.KeyCode = Keys.ShiftKey) OrElse (e.KeyCode = Keys.Up) OrElse (e.KeyCode = Keys.Down) OrElse (e.KeyCode = Keys.Left) OrElse (e.KeyCode = Keys.Right) Then
            e.Handled = False																								                        '矢印キーでの移動を無効にする
            Return
        End If
        MyBase.OnKeyDown(e)
    End Sub

#Region "Focus"																												'DGVのフォーカ説保持を停止
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        CurrentCell = Nothing
    End Sub
#End Region
End Class

' Provides a RichTextBox that hard-wraps its text by inserting line breaks according to Shift-JIS
' byte count, and a helper that lays out a scrolling grid with fixed headers on a parent control.
' In the text box, assigning Text, or toggling KaigyoMode (which reassigns the current text),
' measures the control width in full-width characters and passes that byte budget to InsertCrLf.
' The grid helper places a left header frame, a top header frame and a detail frame next to each
' other and adds two scrollbars. On scrolling it moves the body controls inside their fixed frames
' so the headers stay aligned with the detail.
Imports System.Text

Public Class myRichTextBox
  Inherits RichTextBox
  Private kaigyo_Mode As Boolean = True
  Public Property KaigyoMode() As Boolean
    Get
      Return kaigyo_Mode
    End Get
    Set(ByVal Value As Boolean)
      kaigyo_Mode = Value
      ' Reassigning the stored text runs it through the Text setter again, so it is rewrapped
      ' under the new mode; breaks inserted earlier are already part of MyBase.Text and remain as
      ' line breaks.
      Text = MyBase.Text
    End Set
  End Property
  Public Overrides Property Text() As String
    Get
      Return MyBase.Text
    End Get
    Set(ByVal value As String)
      If kaigyo_Mode Then
        ' Control wrapping is turned off so that only the inserted breaks decide where lines end.
        WordWrap = False
        With New PictureBox
          Dim g As Graphics
          ' The throwaway PictureBox only supplies a Graphics object for measuring; both are
          ' disposed right after.
          g = .CreateGraphics
          ' Width divided by one full-width character's width gives characters per line, times 2
          ' gives Shift-JIS bytes, then it is scaled by 96/72 and the Double is narrowed to
          ' Integer; e.g. Width 200 and a measured 12 give 200/12*2/72*96 ≈ 44.4, so 44 bytes per
          ' line.
          MyBase.Text = InsertCrLf(value, Width / g.MeasureString("あ", Font).Width * 2 / 72 * 96)
          '                                    幅              文字列の長さ
          g.Dispose()
          .Dispose()
        End With
      Else
        MyBase.Text = Value
      End If
    End Set
  End Property
  ''' <summary>
  ''' Rebuilds strData, starting a new line whenever the next character would push the current line
  ''' past intBytes; CRLF or LF breaks become Environment.NewLine and reset the count. Example with
  ''' intBytes 4: "あいう" at 2 bytes each becomes "あい", a line break, then "う".
  ''' </summary>
  Private Function InsertCrLf(ByVal strData As String, ByVal intBytes As Integer) As String
    Dim i As Integer = 0
    Dim intLen As Integer = 0
    Dim byteCount As Integer = 0
    Dim bldWork As New StringBuilder
    Dim str As String

    For i = 0 To strData.Length - 1
      str = strData.Substring(i, 1)
      ' Full-width characters count 2 bytes and ASCII characters 1, so the limit roughly follows
      ' display width.
      byteCount = System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(str)

      If str = vbCr AndAlso i + 1 < strData.Length AndAlso strData.Substring(i + 1, 1) = vbLf Then
        ' A CR directly before an LF is dropped; the LF emits the line break.
      ElseIf str = vbLf Then
        ' 改行があった場合
        bldWork.Append(Environment.NewLine)
        intLen = 0
      Else
        ' A lone CR without a following LF also lands here and is counted as text; if intBytes is
        ' smaller than a character's size, that character gets a break before it even at line
        ' start.
        If intLen + byteCount > intBytes Then
          ' 指定バイト数を超過したため改行を挿入
          bldWork.Append(Environment.NewLine)
          bldWork.Append(str)
          ' The character that overflowed opens the new line, so the count restarts at its own
          ' size instead of zero.
          intLen = byteCount
        Else
          bldWork.Append(str)
          intLen = intLen + byteCount
        End If
      End If
    Next

    Return bldWork.ToString
  End Function
End Class

'-----------------------------------------------------------------
'VB.net でのスクロール固定の実装

Public Class ScrollableFixedHeaderPanel

  Public Property PanelColumHeaderFrame As Panel
  Public Property PanelLinesHeaderFrame As Panel
  Public Property PanelDetailFrame As Panel

  Private PanelColumHeaderBody As Control
  Private PanelLinesHeaderBody As Control
  Private PanelDetailBody As Control

  Private ScrollVertical As VScrollBar
  Private ScrollHorizonal As HScrollBar

  Private ParentFom As Control '親フォーム

  Dim FramePoint As Point
  Dim FrameSize As Size

  ''' <summary>
  ''' Only creates the frames; sizing and adding to argParentFom happen in
  ''' ColumAndLinesAdjsutmentControlls, which reads the sizes of the parent and all three bodies, so
  ''' none may be Nothing.
  ''' </summary>
  Public Sub New(ByVal argFramePoint As Point, ByVal argFrameSize As Size, _
                 ByVal argParentFom As Control, _
                 ByVal argColumBody As Control, ByVal argLinesBody As Control, ByVal argDetailBody As Control)
    FramePoint = argFramePoint
    FrameSize = argFrameSize

    '親フォーム格納
    ParentFom = argParentFom

    'フレームパネル生成
    Me.PanelColumHeaderFrame = New Panel
    Me.PanelLinesHeaderFrame = New Panel
    Me.PanelDetailFrame = New Panel

    'ボディコントロール(パネルやテーブルレイアウトパネル、テキストボックス)
    'を格納
    Me.PanelColumHeaderBody = argColumBody
    Me.PanelLinesHeaderBody = argLinesBody
    Me.PanelDetailBody = argDetailBody

    '各フレームにボディ格納
    ColumAndLinesAdjsutmentControlls()
  End Sub
  ''' <summary>
  ''' 列・行見出しグリッド。サイズを調整してフレームにボディを格納
  ''' </summary>
  Private Sub ColumAndLinesAdjsutmentControlls()

    'カラム見出しフレーム作成
    constructPanels(Me.PanelColumHeaderFrame, Me.PanelColumHeaderBody, _
                    New Size(PanelColumHeaderBody.Width, Me.FrameSize.Height), _
                    New Point(Me.FramePoint.X, Me.FramePoint.Y + Me.PanelLinesHeaderBody.Height), _
                    New Size(Me.PanelColumHeaderBody.Width, Me.PanelColumHeaderBody.Height))


    '行見出しフレーム作成
    constructPanels(PanelLinesHeaderFrame, PanelLinesHeaderBody, _
                    New Size(Me.FrameSize.Width, Me.PanelLinesHeaderBody.Height), _
                    New Point(PanelColumHeaderFrame.Left + PanelColumHeaderFrame.Width, _
                    PanelColumHeaderFrame.Top - PanelLinesHeaderBody.Height), _
                    New Size(PanelLinesHeaderBody.Width, PanelLinesHeaderBody.Height))
    ' Moves the top frame 1 pixel left and down; the detail frame and both scrollbars are
    ' positioned from it afterwards and inherit this offset.
    PanelLinesHeaderFrame.Left -= 1
    PanelLinesHeaderFrame.Top += 1


    'メインフレーム作成
    constructPanels(PanelDetailFrame, PanelDetailBody, _
                    New Size(PanelLinesHeaderFrame.Width, PanelColumHeaderFrame.Height), _
                    New Point(PanelLinesHeaderFrame.Left, PanelColumHeaderFrame.Top), _
                    New Size(PanelDetailBody.Width, PanelDetailBody.Height))
    ' The detail body takes the top header body's width, so the horizontal range that
    ' ChangeScrollMaximum derives from PanelLinesHeaderBody.Width fits the detail too.
    PanelDetailBody.Width = PanelLinesHeaderBody.Width

    ' Scrollbars are built after the frames because their positions and lengths come from frame
    ' bounds, and before ChangeScrollMaximum, which reads their Height and Width.
    constructScrollVertical()

    constructScrollHorizonal()
    '各パネルのスクロール最大値修正
    ChangeScrollMaximum()
  End Sub

  'フレーム作成共通
  Private Sub constructPanels(ByVal Frame As Panel, ByVal body As Control, _
                               ByVal Framesize As Size, ByVal Framelocation As Point, _
                               ByVal bodysize As Size)

    'フレームにテーブルセット
    Frame.Size = Framesize
    Frame.Location = Framelocation
    Frame.BorderStyle = BorderStyle.FixedSingle

    body.Location = New Point(0, 0)
    body.Size = bodysize
    Frame.Controls.Add(body)

    '親フォームにフレームセット
    ParentFom.Controls.Add(Frame)
  End Sub

  '縦スクロールバー
  Private Sub constructScrollVertical()
    ScrollVertical = New VScrollBar
    AddHandler ScrollVertical.ValueChanged, AddressOf ScrollVertical_ScrollChanged
    ' Sits right of the top frame, starting at its bottom edge beside the detail frame, and spans
    ' the left frame's height.
    ScrollVertical.Location = New Point(PanelLinesHeaderFrame.Left + PanelLinesHeaderFrame.Width, _
                                        PanelLinesHeaderFrame.Top + PanelLinesHeaderFrame.Height)
    ScrollVertical.Height = PanelColumHeaderFrame.Height
    ParentFom.Controls.Add(ScrollVertical)
  End Sub

  '横スクロールバー
  Private Sub constructScrollHorizonal()
    ScrollHorizonal = New HScrollBar
    AddHandler ScrollHorizonal.ValueChanged, AddressOf ScrollHorizonal_ScrollChanged
    ScrollHorizonal.Location = New Point(PanelColumHeaderFrame.Left + PanelColumHeaderFrame.Width, _
                                         PanelColumHeaderFrame.Top + PanelColumHeaderFrame.Height)
    ScrollHorizonal.Width = PanelLinesHeaderFrame.Width
    ParentFom.Controls.Add(ScrollHorizonal)
  End Sub

  '各パネルのスクロール最大値修正
  Public Sub ChangeScrollMaximum()
    'Scroll最大値を更新後にドット抜け(8)が発生するのでその修正
    ScrollVertical.Maximum = Math.Max(0, PanelDetailBody.Height - ScrollVertical.Height + 8)
    ' Each maximum is content length minus bar length plus 8, floored at 0; e.g. a 500-pixel
    ' detail body with a 300-pixel bar gives 208, and a body more than 8 pixels shorter than its
    ' bar gives 0. Public so it can be rerun after bodies are resized.
    ScrollHorizonal.Maximum = Math.Max(0, PanelLinesHeaderBody.Width - ScrollHorizonal.Width + 8)

  End Sub

  '縦スクロール時
  Private Sub ScrollVertical_ScrollChanged(ByVal sender As Object, ByVal e As EventArgs)
    ' Shifting the bodies up by Value inside their fixed frames scrolls them; the left header and
    ' the detail move together so rows stay aligned while the top header stays put.
    PanelColumHeaderBody.Top = 0 - ScrollVertical.Value
    PanelDetailBody.Top = 0 - ScrollVertical.Value
  End Sub

  '横スクロール時
  Private Sub ScrollHorizonal_ScrollChanged(ByVal sender As Object, ByVal e As EventArgs)
    ' Horizontal counterpart: the top header and the detail shift left together and the left
    ' header stays fixed.
    PanelLinesHeaderBody.Left = 0 - ScrollHorizonal.Value
    PanelDetailBody.Left = 0 - ScrollHorizonal.Value
  End Sub

End Class
'-----------------------------------------------------------------

Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms
Imports FCLib

''' <summary>
''' Base of the list screens. Make初期データリスト loads the rows into 一覧データリスト;
''' Renew表示用リストBy条件一致 keeps in 表示データリスト those that Is条件_一致 accepts; Reload画面上のリスト shows
''' them in 画面_SelectList, one Display1行分 each, and the count in 画面_lbl表示件数.
''' </summary>
Public MustInherit Class c一覧表示_基本クラス
    Inherits c画面_基本

    Public Enum EN_居宅_予防
        なし = 0
        居宅 = 1
        予防 = 2
    End Enum

    Public 一覧データリスト As New List(Of c一覧表示_データクラス)
    Public 表示データリスト As New List(Of c一覧表示_データクラス)
    Public Option基準年月 As Date = fc.d日付関係.西暦YM_Int2Date月初(mFirstCare_共通情報.Selected基準年月)
    Public Option受付年月 As Date = Option基準年月
    Public Option居宅予防 As EN_居宅_予防 = EN_居宅_予防.なし
    Protected m選択済_基準年月データ As cComboData
    ''' <summary>
    ''' Set once the first start has set up the screen's controls.
    ''' </summary>
    Protected Is初回のみ実行 As Boolean

#Region "画面の部品（無いものは Nothing）"
    Public Overridable ReadOnly Property 画面_SelectList As My一覧SelectList
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_lbl表示件数 As Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_よみSelect As MySelectYomi
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_無効Check As CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_基準年月combo As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_事業所情報combo As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_担当者combo As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_支援事業者combo As ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_居宅ボタン As MyButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_予防ボタン As MyButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable Property 画面_基準年月 As Date
        Get
            Return Option基準年月
        End Get
        Set(value As Date)
            Option基準年月 = value
        End Set
    End Property
#End Region

#Region "c画面_基本: a list screen keeps no record of its own"
    Public Overrides Sub クライアントForm_Myプログラム開始()
        If Not Is初回のみ実行 Then
            InitContorols()
            If 画面_基準年月combo IsNot Nothing Then
                ' The screen's own month list, filled as the other month lists are, on the screen's month.
                m利用者リスト.利用者リスト_make基準年月コンボ(画面_基準年月combo, 画面_基準年月, False)
                m選択済_基準年月データ = CType(画面_基準年月combo.SelectedItem, cComboData)
                AddHandler 画面_基準年月combo.SelectedIndexChanged, AddressOf 画面_基準年月combo_Click
            End If
            Is初回のみ実行 = True
        End If
        Reload画面上のリスト(True)
    End Sub

    ''' <summary>A month chosen in the screen's own month list becomes its 基準年月; the list is read again for it.</summary>
    Private Sub 画面_基準年月combo_Click(sender As Object, e As EventArgs)
        m選択済_基準年月データ = CType(画面_基準年月combo.SelectedItem, cComboData)
        If m選択済_基準年月データ Is Nothing OrElse m選択済_基準年月データ.内部キー Is Nothing Then Return
        画面_基準年月 = DateJp.CDate(m選択済_基準年月データ.内部キー)
        一覧表示データ_読み直し()
        Reload画面上のリスト(True)
    End Sub
    Public Overrides Function Getフォーム_クライアント() As Form
        Return Nothing
    End Function
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function
    Public Overrides Sub クライアントForm_Nothing()
    End Sub
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True
    End Function
#End Region

    Public Overridable Sub InitContorols()
    End Sub

    Public Overridable Sub Make初期データリスト(ByVal LoadList() As Object)
        一覧データリスト = New List(Of c一覧表示_データクラス)
        データセット_現在情報更新()
    End Sub

    Public Sub Make初期データリスト()
        Make初期データリスト(Nothing)
    End Sub

    Public Overridable Sub 一覧表示データ_読み直し()
        Make初期データリスト(Nothing)
    End Sub

    ''' <summary>
    ''' Numbers the rows once 一覧データリスト is set.
    ''' </summary>
    Public Sub データセット_現在情報更新()
        For i As Integer = 0 To 一覧データリスト.Count - 1
            一覧データリスト(i).行Index = i
        Next
    End Sub

    Public Sub データセット_キャッシュ利用者(ByVal i利用者 As cCashRiyosya, ByVal id As c一覧表示_データクラス)
        id.利用者キャッシュデータ = i利用者
        If i利用者 Is Nothing Then Return
        id.Chk有効 = i利用者.IsYuko
        If "" = id.よみ Then id.よみ = i利用者.KanaSei & " " & i利用者.KanaMei
    End Sub

    ''' <summary>
    ''' A resident's row shows when the kana row picked in 画面_よみSelect (0 is all) is the
    ''' resident's, and, unless 画面_無効Check is checked, the resident is valid.
    ''' </summary>
    Public Overridable Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
        Dim r As cCashRiyosya = id.利用者キャッシュデータ
        If r Is Nothing Then Return True
        If 画面_よみSelect IsNot Nothing AndAlso 0 < 画面_よみSelect._よみIndex AndAlso r.YomiIndex <> 画面_よみSelect._よみIndex Then Return False
        If 画面_無効Check IsNot Nothing AndAlso Not 画面_無効Check.Checked AndAlso Not r.IsYuko Then Return False
        Return True
    End Function

    Public Overridable Sub Renew表示用リストBy条件一致()
        表示データリスト = 一覧データリスト.Where(Function(id) Is条件_一致(id)).ToList
    End Sub

    Public Overridable Sub SetData1行分(ByVal id As c一覧表示_データクラス)
    End Sub

    Public Overridable Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
    End Sub

    Public Overridable Sub Reload画面上のリスト(Optional isRenew As Boolean = False)
        If isRenew Then Renew表示用リストBy条件一致()
        Dim list As My一覧SelectList = 画面_SelectList
        If list IsNot Nothing Then
            list.BeginUpdate()
            list.ListClear()
            For Each id As c一覧表示_データクラス In 表示データリスト
                SetData1行分(id)
                Dim cd As New c一覧ComboData(False, False, "", "", "", CStr(id.行Index))
                cd.表示テキスト情報.Clear()
                Display1行分(cd, id)
                list.ListAdd(cd)
            Next
            list.EndUpdate()
        End If
        Show表示件数()
    End Sub

    Public Overridable Sub Show表示件数()
        If 画面_lbl表示件数 IsNot Nothing Then 画面_lbl表示件数.Text = "表示件数：" & 表示データリスト.Count & "件"
    End Sub

    ''' <summary>
    ''' The key of the row picked in 画面_SelectList; "" when none is.
    ''' </summary>
    Public Overridable Function Get選択済みキー情報() As String
        If 画面_SelectList Is Nothing OrElse 画面_SelectList.SelectedItem Is Nothing Then Return ""
        Return 画面_SelectList.SelectedItem.内部キー
    End Function

    Public Overridable Function Is居宅予防ボタン_完全トグル仕様() As Boolean
        Return False
    End Function

    Public Overridable Sub 利用者リストForm_居宅予防ボタン_Clicking(sender As MyButton, ByRef isCancel As Boolean)
    End Sub

    ''' <summary>
    ''' Adds one text to a row, at x position i位置 and in colour i色. The font settings some callers
    ''' add (i書式) have no place in the row's text item and are not kept.
    ''' </summary>
    Public Shared Sub Create表示項目(ByVal cd As cComboData, ByVal iテキスト As String, ByVal i位置 As Integer, ByVal i色 As Color, ParamArray i書式() As Object)
        cd.表示テキスト情報.Add(New cComboData.ComboTextItem With {.表示テキスト = iテキスト, .表示位置 = i位置, .表示色 = i色})
    End Sub
End Class

''' <summary>
''' アセスメント　→　新版包括的自立支援プログラム
''' </summary>
''' <remarks></remarks>
Public MustInherit Class Abstractアセスメント_包括的自立支援プログラム
    Inherits c島村_画面_基本_パターン01

    ''' <summary>
    ''' Each concrete screen implements these four accessors with the controls of its own form, and
    ''' the base-class overrides below simply forward to them.
    ''' </summary>
    Public MustOverride ReadOnly Property 画面_My_Form() As Form
    Public MustOverride ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
    Public MustOverride ReadOnly Property 画面_My_DataSelectList() As ComboBox

    ''' <summary>
    ''' AddHandler_Sub subscribes to this strip's clicking event, so the concrete form must already
    ''' exist when AddHandler_Sub runs.
    ''' </summary>
    Public MustOverride ReadOnly Property 画面_My_Pagebuttons() As My包括的自立支援プログラムPageButton

    Public Overrides ReadOnly Property 画面_クライアントForm() As Form
        Get
            Return Me.画面_My_Form
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return Me.画面_My_利用者パネル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList() As ComboBox
        Get
            Return Me.画面_My_DataSelectList
        End Get
    End Property

    Public Sub New()

        ' A format string with one placeholder that is filled with a 登録seq番号 value, matching the
        ' value side of each list item built in InvokeMakeListData.
        mFindKey = "[登録seq番号] = '{0}'"
        ' The starting list index is read from the shared module field that DataListSelected
        ' writes, so a newly opened sheet starts on the record last chosen on any sheet of this
        ' program.
        mSelIndex = mBrivariaModule.m包括的自立支援SelIndex

    End Sub
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler Me.画面_My_Pagebuttons._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking
    End Sub
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Every subclass lists records from the 在宅医療の検討 table, filtered to the selected user and
        ' newest 作成番号 first, so all sheets share one date list keyed by 登録seq番号.
        mViewList = cデータ_基本.MakeList(Of cデータ_包括的自立支援プログラム_在宅の検討)("T_サービス計画_アセスメント_包括的自立支援_在宅医療の検討", String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[作成番号] desc", "")

        MyBase.InvokeMakeList()

    End Sub
    Private mKijunSelIndex As Integer

    ''' <summary>
    ''' True only while Click_新規ボタン runs, so a list selection raised during new-record creation can
    ''' be told apart from one the user made.
    ''' </summary>
    Private Is新規ボタンClick中 As Boolean = False
    Public Overrides Sub Click_新規ボタン(sender As Object, e As System.EventArgs)
        Me.Is新規ボタンClick中 = True
        MyBase.Click_新規ボタン(sender, e)
        Me.Is新規ボタンClick中 = False

    End Sub

    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As EventArgs)


        'Select index値をkeep
        If Me.Is新規ボタンClick中 Then
            Me.IsUpdate = False
        End If
        MyBase.クライアントForm_DataListSelected(sender, e)
        If Me.Is新規ボタンClick中 Then
            Me.IsUpdate = True
        End If
        ' Saved to the module so the next screen opened in this program starts at the same index.
        mBrivariaModule.m包括的自立支援SelIndex = mSelIndex
    End Sub

    ''' <summary>
    ''' Make list 時の表示項目定義
    ''' </summary>
    ''' <param name="d"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As FCLib.cComboData
        ' The cast holds because InvokeMakeList fills the list with 在宅の検討 data objects.
        Dim work As cデータ_包括的自立支援プログラム_在宅の検討 = d
        ' Text is the zero-padded 作成番号, a full-width space, then the Japanese-era date; for
        ' example 作成番号 3 becomes "03" and 12 stays "12", and the value is 登録seq番号 as a string.
        Return New FCLib.cComboData(Format(work.作成番号, "0#") & "　" &
                                    FCLib.fc.d日付関係.和暦YMD(work.作成年月日, False), CStr(work.登録seq番号))
    End Function
    Public Overridable Sub Init新規と削除ボタン()

    End Sub
    ''' <summary>
    ''' The cancel decision is delegated to カテゴリ別共通リスト_Clicking, and its result is copied back
    ''' through the ByRef flag.
    ''' </summary>
    Private Sub クライアントForm_計画書PageButtonsCliking(sender As MyButton, ByRef isCancel As Boolean)
        Dim work As Boolean
        カテゴリ別共通リスト_Clicking(work)
        isCancel = work
    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()

        Me.IsUpdate = False

    End Sub

    Public Overrides Function InvokePrintData() As Boolean

        ' Screen values are copied into the data object first, so edits that have not been saved
        ' still appear on paper.
        InvokeScreen2Data()

        'NEW 印刷処理
        Dim p As New 施設版.c印刷_アセスメント_包括的自立支援プログラム_実行メソッド(CType(Me.PropData, Abstractデータ_アセスメント_包括的自立支援プログラム), CType(Me.PropData, Abstractデータ_アセスメント_包括的自立支援プログラム).登録seq番号)
        p.DoPrint()
        Return True

    End Function
End Class

''' <summary>
''' Binds check sheet 2's form to the shared assessment base, which reaches this form's user panel,
''' creation-date combo and page buttons through the overridden properties. The constructor makes
''' the control list from which both the context menu and the data object behind PropData are built.
''' Listing, record selection and printing are inherited from the base.
''' </summary>
Public Class c包括的自立支援プログラム_ケアチェック表2
    Inherits Abstractアセスメント_包括的自立支援プログラム

    Private WithEvents クライアントForm As f包括的自立支援プログラム_ケアチェック表2
    Public Const DB_TBL_NAME As String = "T_サービス計画_アセスメント_包括的自立支援_チェック2"

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_My_Form() As Form
        Get
            Return Me.クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_DataSelectList() As ComboBox
        Get
            Return Me.クライアントForm.cmbアセスメント作成日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_Pagebuttons() As My包括的自立支援プログラムPageButton
        Get
            Return Me.クライアントForm.My包括的自立支援プログラムPageButton1
        End Get
    End Property

    'データプロパティ
    Private mData As cデータ_包括的自立支援プログラム_ケアチェック表2
    Public Sub New()

        ' The form must exist before 画面_My_Pagebuttons is read and before AddHandler_Sub wires its
        ' controls.
        Me.クライアントForm = New f包括的自立支援プログラム_ケアチェック表2

        ReDim Me.m無視するコントロール(0) '新らしい配列で初期化
        Me.m無視するコントロール(0) = Me.画面_My_Pagebuttons

        Me.AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' Made once the form is registered with Run; the context menu and the data object share
        ' this list, so they describe the same controls.
        Dim list As List(Of cItemData) = Me.CreateControlList()

        SetContextMenu(DB_TBL_NAME, list)

        '■■■クライアントデータの作成
        Me.mData = New cデータ_包括的自立支援プログラム_ケアチェック表2(list, DB_TBL_NAME)
    End Sub
    ''' <summary>
    ''' Stays Nothing until the constructor ends; the base print routine casts this value to the
    ''' shared assessment data type.
    ''' </summary>
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

    End Sub
    Public Overrides Function InvokeClearData() As Boolean

        Return MyBase.InvokeClearData()
    End Function
    Public Overrides Sub bcInitCombo(combo As ComboBox)
        MyBase.bcInitCombo(combo)
    End Sub
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

    End Sub

End Class

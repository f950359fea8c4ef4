Imports FCLib

''' <summary>
''' Base of the service-plan print controllers whose dialog lists the made plans (1) (作成状況データリスト, one
''' combo item each from make作成状況リストcombodata) and edits the consent text. PrintTargetData is the sheet of
''' the calling screen and mKeyOf関連データ the FK_計画_基準 of its plan (1); choosing another plan (1) makes that
''' plan the target and its key the related key.
''' </summary>
Public MustInherit Class Abstract印刷_計画書関連_作成リストあり_サービス計画書系
    Inherits Abstract印刷_ダイアログ

    Private m作成状況リストタイトル As String
    Private m作成状況データリスト() As cデータ_基本
    Private mPrintTargetData As cデータ_基本
    Protected mFK_利用者 As String
    Protected mSelected作成状況リストIndex As Integer
    Protected mKeyOf関連データ As Integer

    Public Sub New(ByVal arg作成状況リストタイトル As String, ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト() As cデータ_基本,
                   ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer)
        MyBase.New(ParentFom)
        m作成状況リストタイトル = arg作成状況リストタイトル
        mFK_利用者 = argFK_利用者
        m作成状況データリスト = argArray作成状況リスト
        mSelected作成状況リストIndex = argSelected作成状況リストIndex
        mPrintTargetData = argTargetデータ
        mKeyOf関連データ = argKeyOf関連データ
    End Sub

    Protected ReadOnly Property 作成状況データリスト As cデータ_基本()
        Get
            Return m作成状況データリスト
        End Get
    End Property
    Protected ReadOnly Property PrintTargetData As cデータ_基本
        Get
            Return mPrintTargetData
        End Get
    End Property

    Protected MustOverride ReadOnly Property Dlg印刷ダイアログ_作成リストあり_サービス計画書系 As AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系
    Protected MustOverride Function make作成状況リストcombodata(ByVal TargetData As cデータ_基本) As cComboData
    Protected MustOverride Property 初期値情報_利用者同意欄文章 As String
    Protected MustOverride ReadOnly Property 利用者同意欄文章_フィールド名 As String
    Protected MustOverride ReadOnly Property 利用者同意欄文章_未設定時文字列 As String

    Protected NotOverridable Overrides ReadOnly Property Dlg印刷 As AbstractDlg印刷_ダイアログ
        Get
            Return Dlg印刷ダイアログ_作成リストあり_サービス計画書系
        End Get
    End Property

    Protected Overrides Sub InvokeLoad時Controlセット()
        With Dlg印刷ダイアログ_作成リストあり_サービス計画書系
            .gb対象帳票作成日.Text = m作成状況リストタイトル
            .cmb対象帳票作成日.Items.Clear()
            For Each data As cデータ_基本 In m作成状況データリスト
                .cmb対象帳票作成日.Items.Add(make作成状況リストcombodata(data))
            Next
            .cmb対象帳票作成日.SelectedIndex = mSelected作成状況リストIndex
            .txt同意欄文章.Text = If(初期値情報_利用者同意欄文章 <> "", 初期値情報_利用者同意欄文章, 利用者同意欄文章_未設定時文字列)
        End With
    End Sub

    ''' <summary>
    ''' A changed consent text goes to the cache and to the first M_初期値情報 row.
    ''' </summary>
    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        With Dlg印刷ダイアログ_作成リストあり_サービス計画書系
            If .cmb対象帳票作成日.SelectedIndex <> mSelected作成状況リストIndex Then
                mSelected作成状況リストIndex = .cmb対象帳票作成日.SelectedIndex
                mPrintTargetData = m作成状況データリスト(mSelected作成状況リストIndex)
                mKeyOf関連データ = CInt(DirectCast(.cmb対象帳票作成日.SelectedItem, cComboData).内部キー)
            End If
            If 初期値情報_利用者同意欄文章 <> .txt同意欄文章.Text Then
                初期値情報_利用者同意欄文章 = .txt同意欄文章.Text
                For Each Row As cAdo In New SelectUpdate("M_初期値情報", "", Nothing)
                    Row.SetString(利用者同意欄文章_フィールド名, .txt同意欄文章.Text)
                    Row.Update()
                    Exit For
                Next
            End If
        End With
    End Sub
End Class

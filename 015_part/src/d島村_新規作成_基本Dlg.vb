''' <summary>
''' Asks how a new record of a plan screen (c島村_画面_基本_パターン01) starts: its date, the facility plan (1)
''' or the pre-admission series (作成ID of an intake, 新規R4_作成ID) of the selected resident it belongs to,
''' and blank (RadioButton1) or as a copy of the record shown (RadioButton2, offered only when the screen
''' lists records).
''' </summary>
Public Class d島村_新規作成_基本Dlg
    Inherits Form

    Friend WithEvents date新規作成日 As New MyDate With {.Location = New Point(120, 15)}
    Friend WithEvents cmb計画書1 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(120, 50), .Width = 250}
    Friend WithEvents cmb作成ID As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(120, 85), .Width = 250}
    Friend WithEvents RadioButton1 As New RadioButton With {.Text = "新規に作成", .Location = New Point(20, 125), .AutoSize = True, .Checked = True}
    Friend WithEvents RadioButton2 As New RadioButton With {.Text = "表示中のデータを複写", .Location = New Point(150, 125), .AutoSize = True}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(190, 165), .Width = 80, .DialogResult = DialogResult.OK}
    Friend WithEvents Cancel_Button As New Button With {.Text = "キャンセル", .Location = New Point(280, 165), .Width = 90, .DialogResult = DialogResult.Cancel}
    Private ReadOnly m計画書1リスト As cデータ_施設計画書_計画書1()

    Public ReadOnly Property 新規作成日 As Date
        Get
            Return date新規作成日._My日付
        End Get
    End Property
    Public ReadOnly Property 新規_施設計画書1データ As cデータ_施設計画書_計画書1
        Get
            Return If(cmb計画書1.SelectedIndex < 0, Nothing, m計画書1リスト(cmb計画書1.SelectedIndex))
        End Get
    End Property
    ''' <summary>No screen of this kind starts from a home-care plan, a service type or a template.</summary>
    Public ReadOnly 新規_計画書1データ As cデータ_計画書_計画書1 = Nothing
    Public ReadOnly 新規サービス種類 As String = ""
    Public ReadOnly 新規ひな型 As cデータ_日常業務_日誌_基本 = Nothing
    ''' <summary>The intake series chosen when the dialog last closed with OK.</summary>
    Public Shared 新規R4_作成ID As String = ""

    Public Sub New(ByVal i件数 As Integer)
        Text = "新規作成" : ClientSize = New Size(390, 205) : FormBorderStyle = FormBorderStyle.FixedDialog
        AcceptButton = OK_Button : CancelButton = Cancel_Button
        date新規作成日._My日付 = Date.Today
        RadioButton2.Enabled = (0 < i件数)
        m計画書1リスト = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)(FCLib.mAdo.TBL_KEIKAKUSYO_1,
            mV4_Ado.SQL_検索_FK_利用者(mFirstCare_共通情報.Selected利用者Key), "[計画書番号] desc", "")
        For Each k1 As cデータ_施設計画書_計画書1 In m計画書1リスト
            cmb計画書1.Items.Add("No" & Format(k1.計画書番号, "0#") & "：" & FCLib.fc.d日付関係.和暦YMD(k1.S計画変更日, False))
        Next
        If 0 < cmb計画書1.Items.Count Then cmb計画書1.SelectedIndex = 0
        For Each r As cデータ_R4_1_インテーク In cデータ_基本.MakeList(Of cデータ_R4_1_インテーク)("T_施設利用管理_R4_1_インテーク",
                mV4_Ado.SQL_検索_FK_利用者(mFirstCare_共通情報.Selected利用者Key), "[個人作成番号] desc", "")
            cmb作成ID.Items.Add(r.PK_作成ID_入所前)
        Next
        If 0 < cmb作成ID.Items.Count Then cmb作成ID.SelectedIndex = 0
        AddHandler OK_Button.Click, Sub() 新規R4_作成ID = cmb作成ID.Text
        Controls.AddRange({New Label With {.Text = "作成日", .Location = New Point(20, 18), .AutoSize = True}, date新規作成日,
                           New Label With {.Text = "計画書(1)", .Location = New Point(20, 53), .AutoSize = True}, cmb計画書1,
                           New Label With {.Text = "作成ID", .Location = New Point(20, 88), .AutoSize = True}, cmb作成ID,
                           RadioButton1, RadioButton2, OK_Button, Cancel_Button})
    End Sub
End Class

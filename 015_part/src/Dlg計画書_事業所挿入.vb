' Dialog that picks an office for a chosen service type and returns its name in 値. The service
' combo holds fixed services with numeric codes. Each selection rebuilds the office combo from the
' cached office list, keeping the offices that handle that code.
Imports FCLib

Public Class Dlg計画書_事業所挿入
    Public 値 As String
    Private KoumokuMei As String = ""
    Sub New(ByVal MyObjectName As String)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        With cmbService
            .Text = ""
            .Items.Clear()
            ' With DropDownList the text can only be a listed name, or empty if nothing is
            ' selected.
            .DropDownStyle = ComboBoxStyle.DropDownList
            .BeginUpdate()
            .Items.Add(New cComboData("訪問介護", "11"))
            .Items.Add(New cComboData("訪問入浴介護", "12"))
            .Items.Add(New cComboData("訪問看護", "13"))
            .Items.Add(New cComboData("訪問リハビリ", "14"))

            .Items.Add(New cComboData("通所介護", "15"))
            .Items.Add(New cComboData("通所リハビリ", "16"))
            .Items.Add(New cComboData("福祉用具貸与", "17"))

            .Items.Add(New cComboData("短期入所生活", "21"))
            .Items.Add(New cComboData("短期入所(老健)", "22"))
            .Items.Add(New cComboData("短期入所(医療)", "23"))

            .Items.Add(New cComboData("居宅療養管理指導", "31"))

            .Items.Add(New cComboData("夜間対応型訪問介護", "71"))
            .Items.Add(New cComboData("認知証対応型通所介護", "72"))
            .EndUpdate()
            ' Selecting the first entry raises SelectedValueChanged, so the office list is already
            ' filled for code 11 when the dialog opens.
            .SelectedIndex = 0
        End With
    End Sub
    Private Sub cmbService_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbService.SelectedValueChanged
        Dim ComboData As cComboData = CType(cmbService.SelectedItem, cComboData)
        Dim caJigyosyo As cCashJigyosyo

        With cmbJigyosyo
            .Text = ""
            ' The office list is cleared on each change so that offices for the previous service
            ' do not remain.
            .Items.Clear()
            .DropDownStyle = ComboBoxStyle.DropDownList
            .BeginUpdate()
            For Each caJigyosyo In mCashManager.mJigyosyoJoho_V2
                If caJigyosyo Is Nothing Then Continue For
                ' The key string is turned into a number, so "13" becomes 13. A matching office is
                ' shown under its name for that service and keyed by its office number.
                If caJigyosyo.GetTantoService(CInt(ComboData.内部キー)) Then
                    .Items.Add(New cComboData(caJigyosyo.GetKobetuMeisyo(CInt(ComboData.内部キー)), caJigyosyo.事業所番号))
                End If
            Next
            .EndUpdate()
        End With
        cmbJigyosyo.Enabled = True

    End Sub

    ''' <summary>
    ''' 値 takes the displayed office name, not its number. It is empty if the user chose no office.
    ''' </summary>
    Private Sub btn挿入_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn挿入.Click
        Dim rc As Boolean = True

        値 = cmbJigyosyo.Text
        Me.Close()
    End Sub


    Private Sub btnキャンセル_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        値 = ""
        Me.Close()
    End Sub

End Class

''' <summary>
''' Lets the user pick a key from one shared key/value dictionary for each of three combo boxes,
''' then reports the picks through SetServiceCode. The constructor stores the dictionary, Load fills
''' all three boxes from it, and any selection change enables OK. OK gathers the selected keys,
''' raises the event only when at least one box has a pick, and then closes the dialog.
''' </summary>
Public Class dlg登録_食事課金_一括設定

    Sub New(Optional list課金情報 As Dictionary(Of String, String) = Nothing)

        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        listService = New Dictionary(Of String, String)
        ' An omitted argument leaves an empty dictionary, so the combo boxes load with no items.
        If list課金情報 IsNot Nothing Then
            listService = list課金情報
        End If

    End Sub

    Private Sub dlg登録_食事課金_一括設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' OK stays disabled until some combo's selection changes.
        btnOK.Enabled = False
        btnCancel.Enabled = True

        Dim initCombo = Sub(ByRef cmb As ComboBox)
                            cmb.Items.Clear()
                            ' 全員同じコンボボックス
                            For Each pair In listService
                                ' Each item is the KeyValuePair itself, which btnOK_Click casts
                                ' back to read its Key.
                                cmb.Items.Add(pair)
                            Next
                            ' コンボボックス初期化
                            cmb.ValueMember = "key"
                            cmb.DisplayMember = "value"
                            cmb.SelectedIndex = -1
                        End Sub
        initCombo(cbxService_朝食)
        initCombo(cbxService_昼食)
        initCombo(cbxService_夕食)

    End Sub

    Protected serviceCode As String
    Protected listService As Dictionary(Of String, String)

    Friend Event SetServiceCode(code_朝食 As String, code_昼食 As String, code_夕食 As String)
    Private Sub cbxService_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxService_朝食.SelectedIndexChanged, cbxService_昼食.SelectedIndexChanged, cbxService_夕食.SelectedIndexChanged
        btnOK.Enabled = True
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim code_朝食 As String = ""
        Dim code_昼食 As String = ""
        Dim code_夕食 As String = ""

        If cbxService_朝食.SelectedIndex >= 0 Then
            code_朝食 = CType(cbxService_朝食.SelectedItem, KeyValuePair(Of String, String)).Key.ToString
        End If
        If cbxService_昼食.SelectedIndex >= 0 Then
            code_昼食 = CType(cbxService_昼食.SelectedItem, KeyValuePair(Of String, String)).Key.ToString
        End If
        If cbxService_夕食.SelectedIndex >= 0 Then
            code_夕食 = CType(cbxService_夕食.SelectedItem, KeyValuePair(Of String, String)).Key.ToString
        End If

        ' With no pick in any box, the dialog stays open and no event fires.
        If code_朝食 = "" AndAlso code_昼食 = "" AndAlso code_夕食 = "" Then
            Return
        End If

        ' Boxes without a pick pass "", e.g. only the middle box on key "A1" gives ("", "A1", "").
        RaiseEvent SetServiceCode(code_朝食, code_昼食, code_夕食)

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        ' Closing here raises no event.
        Me.Close()
    End Sub
End Class

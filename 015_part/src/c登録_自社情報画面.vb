' Drives the company-information registration screen. The constructor builds the form and places
' edition-specific service-office labels and combo boxes over existing slots of the service group.
' It then creates the data object for M_登録情報_自社 and calls initCombo, which hides the default
' controls the edition does not use and fills every office combo from the cached office list,
' disabling services whose licence slot is off. クライアントForm_Myプログラム開始 loads the row, copies it to
' the form, sets group visibility and lays out the account-transfer fields for the selected
' collector. IsDataOK validates those fields through a collector instance before a save, and a
' successful save reloads the screen the same way.
Imports FCLib

''' <summary>
''' Overrides the base screen's hooks for loading, validation, saving and form access; the form is
''' reached from outside only through Getフォーム_クライアント.
''' </summary>
Public Class c登録_自社情報画面
    Inherits c画面_基本_XXリストなし
    ''' <summary>
    ''' Label/combo pairs created at run time by the constructor; which pairs exist depends on the
    ''' edition branch taken, and any pair not created stays Nothing, which the Nothing checks in
    ''' initCombo rely on.
    ''' </summary>
    Private mCtl短期サービスLabel As Label
    Private mCtl短期サービスCombo As ComboBox

    Private mCtl予防短期サービスLabel As Label
    Private mCtl予防短期サービスCombo As ComboBox

    Private mCtl福祉施設Label As Label
    Private mCtl福祉施設Combo As ComboBox

    Private mCtl保健施設Label As Label
    Private mCtl保健施設Combo As ComboBox

    Private mCtl認知症GH_Label As Label
    Private mCtl認知症GH_Combo As ComboBox

    Private mCtl予防認知症GH_Label As Label
    Private mCtl予防認知症GH_Combo As ComboBox

    Private mCtl特定施設Label As Label
    Private mCtl特定施設Combo As ComboBox

    Private mCtl予防特定施設Label As Label
    Private mCtl予防特定施設Combo As ComboBox
    ''' <summary>
    ''' Created only in the 介護医療院 edition; elsewhere it stays Nothing and its entry in initCombo's
    ''' label array is skipped.
    ''' </summary>
    Private mCtl介護医療院Label As Label
    Private mCtl介護医療院Combo As ComboBox
    ''' <summary>
    ''' Read only by bc保存成功; while it is False, a successful save refreshes the insurer cache and
    ''' reloads the whole screen.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' Handlers for this form are attached with AddHandler in AddHandler_Sub; the reference is set
    ''' to Nothing by クライアントForm_Nothing, which is why クライアントForm_最小化 checks for Nothing first.
    ''' </summary>
    Private WithEvents クライアントForm As 施設版.f登録_自社情報画面
    Public Const DB_TBL_NAME As String = "M_登録情報_自社"

    ''' <summary>
    ''' Remembered load arguments: InvokeLoadData overwrites each only when a non-empty value is
    ''' passed, so a later call without arguments repeats the previous query. mFindStr is a
    ''' String.Format template whose {0} to {3} receive mKey1 to mKey4.
    ''' </summary>
    Private mFindStr As String = ""
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = ""

    Private mData As cデータ_登録_自社情報

    Private m体制等状況一覧_リスト() As cデータ_実績事象

    ''' <summary>
    ''' The form is created and its controls hidden before anything else touches it, and handlers
    ''' are attached before the edition branches run; initCombo comes last because it reads the
    ''' combos created in between.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f登録_自社情報画面
        Me.初期処理前_コントロール非表示()
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        '新規追加プロパティのコントロールを作成

        If FCLib.fc.Is老健版 Then
            mCtl短期サービスLabel = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスLabel)
            With mCtl短期サービスLabel
                .Left = クライアントForm.lbl訪問介護.Left
                .Top = クライアントForm.lbl訪問介護.Top
                .Text = "22.短期老健"
            End With

            mCtl短期サービスCombo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスCombo)
            With mCtl短期サービスCombo
                .Left = クライアントForm.cmb事業所11.Left
                .Top = クライアントForm.cmb事業所11.Top
                .Width = クライアントForm.cmb事業所11.Width
                ' DropDownList allows only listed offices to be chosen; the 530-pixel drop-down is
                ' wider than the combo so long office names can be read. Every dynamic combo below
                ' uses the same settings.
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所22"
                ' The Tag follows the same three-part pattern for every dynamic combo,
                ' field,varchar,16, and the field suffix always matches the code at the end of
                ' Name, here 22.
                .Tag = "自己_PK_事業所_22,varchar,16"
            End With

            mCtl予防短期サービスLabel = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防短期サービスLabel)
            With mCtl予防短期サービスLabel
                .Left = クライアントForm.lbl予防訪問介護.Left
                .Top = クライアントForm.lbl予防訪問介護.Top
                .Text = "25.介護予防短期老健"
            End With
            mCtl予防短期サービスCombo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防短期サービスCombo)
            With mCtl予防短期サービスCombo
                .Left = クライアントForm.cmb事業所61.Left
                .Top = クライアントForm.cmb事業所61.Top
                .Width = クライアントForm.cmb事業所61.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所25"
                .Tag = "自己_PK_事業所_25,varchar,16"
            End With

            mCtl保健施設Label = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl保健施設Label)
            With mCtl保健施設Label
                .Left = クライアントForm.Label17.Left
                .Top = クライアントForm.Label17.Top
                .Text = "52.老人保健施設"
            End With
            mCtl保健施設Combo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl保健施設Combo)
            With mCtl保健施設Combo
                .Left = クライアントForm.cmb事業所43.Left
                .Top = クライアントForm.cmb事業所43.Top
                .Width = クライアントForm.cmb事業所43.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所52"
                .Tag = "自己_PK_事業所_52,varchar,16"
            End With

        ElseIf FCLib.fc.Is特養版 Then
            mCtl短期サービスLabel = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスLabel)
            With mCtl短期サービスLabel
                .Left = クライアントForm.lbl訪問介護.Left
                .Top = クライアントForm.lbl訪問介護.Top
                .Text = "21.短期生活"
            End With

            mCtl短期サービスCombo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスCombo)
            With mCtl短期サービスCombo
                .Left = クライアントForm.cmb事業所11.Left
                .Top = クライアントForm.cmb事業所11.Top
                .Width = クライアントForm.cmb事業所11.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所21"
                .Tag = "自己_PK_事業所_21,varchar,16"
            End With

            mCtl予防短期サービスLabel = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防短期サービスLabel)
            With mCtl予防短期サービスLabel
                .Left = クライアントForm.lbl予防訪問介護.Left
                .Top = クライアントForm.lbl予防訪問介護.Top
                .Text = "24.介護予防短期生活"
            End With
            mCtl予防短期サービスCombo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防短期サービスCombo)
            With mCtl予防短期サービスCombo
                .Left = クライアントForm.cmb事業所61.Left
                .Top = クライアントForm.cmb事業所61.Top
                .Width = クライアントForm.cmb事業所11.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所24"
                .Tag = "自己_PK_事業所_24,varchar,16"
            End With

            mCtl福祉施設Label = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl福祉施設Label)
            With mCtl福祉施設Label
                .Left = クライアントForm.Label17.Left
                .Top = クライアントForm.Label17.Top
                ' When IsDebug_小規模特養_認証済み is set, the label text, Name and Tag all switch from 51
                ' to 54 together; initCombo maps a trailing 51 to 特養版_サービス種類 but uses 54 as it
                ' stands.
                .Text = IIf(PropIni.IsDebug_小規模特養_認証済み, _
                "54.老人福祉施設", "51.老人福祉施設")
            End With
            mCtl福祉施設Combo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl福祉施設Combo)
            With mCtl福祉施設Combo
                .Left = クライアントForm.cmb事業所43.Left
                .Top = クライアントForm.cmb事業所43.Top
                .Width = クライアントForm.cmb事業所43.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = IIf(PropIni.IsDebug_小規模特養_認証済み, _
                "cmb事業所54", "cmb事業所51")
                .Tag = "自己_PK_事業所_" & IIf(PropIni.IsDebug_小規模特養_認証済み, _
                "54", "51") & ",varchar,16"
            End With
        ElseIf FCLib.fc.Is介護医療院版 Then
            mCtl短期サービスLabel = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスLabel)
            With mCtl短期サービスLabel
                .Left = クライアントForm.lbl訪問介護.Left
                .Top = クライアントForm.lbl訪問介護.Top
                .Text = "2A.短期医療院"
            End With

            mCtl短期サービスCombo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスCombo)
            With mCtl短期サービスCombo
                .Left = クライアントForm.cmb事業所11.Left
                .Top = クライアントForm.cmb事業所11.Top
                .Width = クライアントForm.cmb事業所11.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所2A"
                .Tag = "自己_PK_事業所_2A,varchar,16"
            End With

            mCtl予防短期サービスLabel = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防短期サービスLabel)
            With mCtl予防短期サービスLabel
                .Left = クライアントForm.lbl予防訪問介護.Left
                .Top = クライアントForm.lbl予防訪問介護.Top
                .Text = "2B.介護予防短期医療院"
            End With
            mCtl予防短期サービスCombo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防短期サービスCombo)
            With mCtl予防短期サービスCombo
                .Left = クライアントForm.cmb事業所61.Left
                .Top = クライアントForm.cmb事業所61.Top
                .Width = クライアントForm.cmb事業所61.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所2B"
                .Tag = "自己_PK_事業所_2B,varchar,16"
            End With

            mCtl介護医療院Label = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl介護医療院Label)
            With mCtl介護医療院Label
                .Left = クライアントForm.Label17.Left
                .Top = クライアントForm.Label17.Top
                .Text = "55.介護医療院"
            End With
            mCtl介護医療院Combo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl介護医療院Combo)
            With mCtl介護医療院Combo
                .Left = クライアントForm.cmb事業所43.Left
                .Top = クライアントForm.cmb事業所43.Top
                .Width = クライアントForm.cmb事業所43.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所55"
                .Tag = "自己_PK_事業所_55,varchar,16"
            End With
        ElseIf m認証.Is認証_生活介護版_地域密着型特定施設 Then
            mCtl特定施設Label = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl特定施設Label)
            With mCtl特定施設Label
                .Left = クライアントForm.lbl訪問介護.Left
                .Top = クライアントForm.lbl訪問介護.Top + 2
                .Text = "36.地域特定施設"
                .AutoSize = True : .BringToFront()
            End With

            mCtl特定施設Combo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl特定施設Combo)
            With mCtl特定施設Combo
                .Left = クライアントForm.cmb事業所11.Left
                .Top = クライアントForm.cmb事業所11.Top
                .Width = クライアントForm.cmb事業所11.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所36"
                .Tag = "自己_PK_事業所_36,varchar,16"
            End With

            mCtl短期サービスLabel = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスLabel)
            With mCtl短期サービスLabel
                .Left = クライアントForm.Label1.Left
                .Top = クライアントForm.Label1.Top
                .Text = "28.地域特定(短期利用)"
                .AutoSize = True
            End With

            mCtl短期サービスCombo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスCombo)
            With mCtl短期サービスCombo
                .Left = クライアントForm.cmb事業所12.Left
                .Top = クライアントForm.cmb事業所12.Top
                .Width = クライアントForm.cmb事業所12.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所28"
                .Tag = "自己_PK_事業所_28,varchar,16"
            End With
        ElseIf m認証.Is認証_生活介護版_特定施設 Then
            mCtl特定施設Label = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl特定施設Label)
            With mCtl特定施設Label
                .Left = クライアントForm.lbl訪問介護.Left
                .Top = クライアントForm.lbl訪問介護.Top + 2
                .Text = "33.特定施設"
                .AutoSize = True : .BringToFront()
            End With

            mCtl特定施設Combo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl特定施設Combo)
            With mCtl特定施設Combo
                .Left = クライアントForm.cmb事業所11.Left
                .Top = クライアントForm.cmb事業所11.Top
                .Width = クライアントForm.cmb事業所11.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所33"
                .Tag = "自己_PK_事業所_33,varchar,16"
            End With

            mCtl予防特定施設Label = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防特定施設Label)
            With mCtl予防特定施設Label
                .Left = クライアントForm.lbl予防訪問介護.Left
                .Top = クライアントForm.lbl予防訪問介護.Top + 2
                .Text = "35.予防特定施設"
                .AutoSize = True : .BringToFront()
            End With

            mCtl予防特定施設Combo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防特定施設Combo)
            With mCtl予防特定施設Combo
                .Left = クライアントForm.cmb事業所61.Left
                .Top = クライアントForm.cmb事業所61.Top
                .Width = クライアントForm.cmb事業所61.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所35"
                .Tag = "自己_PK_事業所_35,varchar,16"
            End With

            mCtl短期サービスLabel = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスLabel)
            With mCtl短期サービスLabel
                .Left = クライアントForm.Label1.Left
                .Top = クライアントForm.Label1.Top
                .Text = "27.特定施設(短期利用)"
                .AutoSize = True
            End With

            mCtl短期サービスCombo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスCombo)
            With mCtl短期サービスCombo
                .Left = クライアントForm.cmb事業所12.Left
                .Top = クライアントForm.cmb事業所12.Top
                .Width = クライアントForm.cmb事業所12.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所27"
                .Tag = "自己_PK_事業所_27,varchar,16"
            End With
        ElseIf m認証.Is認証_生活介護版_GH Then
            mCtl認知症GH_Label = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl認知症GH_Label)
            With mCtl認知症GH_Label
                .Left = クライアントForm.lbl訪問介護.Left
                .Top = クライアントForm.lbl訪問介護.Top + 2
                .Text = "32.認知症GH"
                .AutoSize = True
            End With

            mCtl認知症GH_Combo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl認知症GH_Combo)
            With mCtl認知症GH_Combo
                .Left = クライアントForm.cmb事業所11.Left
                .Top = クライアントForm.cmb事業所11.Top
                .Width = クライアントForm.cmb事業所11.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所32"
                .Tag = "自己_PK_事業所_32,varchar,16"
            End With

            mCtl予防認知症GH_Label = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防認知症GH_Label)
            With mCtl予防認知症GH_Label
                .Left = クライアントForm.lbl予防訪問介護.Left
                .Top = クライアントForm.lbl予防訪問介護.Top + 2
                .Text = "37.予防認知症GH"
                .AutoSize = True
            End With

            mCtl予防認知症GH_Combo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防認知症GH_Combo)
            With mCtl予防認知症GH_Combo
                .Left = クライアントForm.cmb事業所61.Left
                .Top = クライアントForm.cmb事業所61.Top
                .Width = クライアントForm.cmb事業所61.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所37"
                .Tag = "自己_PK_事業所_37,varchar,16"
            End With

            mCtl短期サービスLabel = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスLabel)
            With mCtl短期サービスLabel
                .Left = クライアントForm.Label1.Left
                .Top = クライアントForm.Label1.Top + 2
                .Text = "38.認知症GH(短期利用)"
                .AutoSize = True : .BringToFront()
            End With

            mCtl短期サービスCombo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl短期サービスCombo)
            With mCtl短期サービスCombo
                .Left = クライアントForm.cmb事業所12.Left
                .Top = クライアントForm.cmb事業所12.Top
                .Width = クライアントForm.cmb事業所12.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所38"
                .Tag = "自己_PK_事業所_38,varchar,16"
            End With

            mCtl予防短期サービスLabel = New Label
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防短期サービスLabel)
            With mCtl予防短期サービスLabel
                .Left = クライアントForm.Label9.Left
                ' Top is copied from the short-stay label created just above (Label1's Top + 2),
                ' so both short-stay pairs sit on one row; this depends on mCtl短期サービスLabel already
                ' existing.
                .Top = mCtl短期サービスLabel.Top
                .Text = "39.予防認知症GH(短期利用)"
                .AutoSize = True : .BringToFront()
            End With

            mCtl予防短期サービスCombo = New ComboBox
            クライアントForm.Grp利用可能介護保険サービス.Controls.Add(mCtl予防短期サービスCombo)
            With mCtl予防短期サービスCombo
                .Left = クライアントForm.cmb事業所62.Left
                .Top = mCtl短期サービスCombo.Top
                .Width = クライアントForm.cmb事業所62.Width
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DropDownWidth = 530
                .Name = "cmb事業所39"
                .Tag = "自己_PK_事業所_39,varchar,16"
            End With


            ' Outside trial mode, the main and preventive pairs are hidden when licence slots 32
            ' and 37 are off; the array has 101 entries (indices 0 to 100) filled by Get新認証番号. In
            ' trial mode both pairs stay visible.
            If (FCLib.fc.Is体験版ボタン押下による体験版モード) = False Then
                Dim 新認証() As Boolean
                ReDim 新認証(100)
                m認証.Get新認証番号(新認証)
                If 新認証(32) = False Then
                    mCtl認知症GH_Combo.Visible = False
                    mCtl認知症GH_Label.Visible = False
                End If
                If 新認証(37) = False Then
                    mCtl予防認知症GH_Combo.Visible = False
                    mCtl予防認知症GH_Label.Visible = False
                End If
            End If
        End If

        ' Built only after all edition-specific controls are on the form, so their Name and Tag
        ' are already set when MyBase.CreateControlList is called.
        mData = New cデータ_登録_自社情報(MyBase.CreateControlList, DB_TBL_NAME)
        Me.initCombo()
    End Sub
    ''' <summary>
    ''' Chooses the edition's set of office combos, hides the standard per-service controls that
    ''' edition does not use, fills each combo with the offices that handle its service, colours the
    ''' service captions by licence, and fills the print-name, collector, deposit-type and code-type
    ''' combos.
    ''' </summary>
    Private Sub initCombo()
        With クライアントForm
            ' Licence slots indexed by numeric service code, 0 to 100; read again here rather than
            ' kept from the constructor.
            Dim 新認証(100) As Boolean
            m認証.Get新認証番号(新認証)
            ' Office combos to fill for the current edition, with cmb事業所99 included in every
            ' branch. Entries may be Nothing when an edition's optional pair was not created, so
            ' both loops below skip Nothing.
            Dim DefaultMyJigyosyoCombos() As ComboBox = Nothing

            ' In each edition branch the standard labels and combos are hidden, including those
            ' the dynamic controls were placed over; the branches differ in which of the 15/65 and
            ' 16/66 pairs they leave visible at this point.
            If FCLib.fc.Is老健版 Then
                ReDim DefaultMyJigyosyoCombos(7)
                DefaultMyJigyosyoCombos(0) = mCtl短期サービスCombo
                DefaultMyJigyosyoCombos(1) = mCtl予防短期サービスCombo
                DefaultMyJigyosyoCombos(2) = .cmb事業所43
                DefaultMyJigyosyoCombos(3) = .cmb事業所46
                DefaultMyJigyosyoCombos(4) = .cmb事業所16
                DefaultMyJigyosyoCombos(5) = .cmb事業所66
                DefaultMyJigyosyoCombos(6) = mCtl保健施設Combo
                DefaultMyJigyosyoCombos(7) = .cmb事業所99

                For Each unDisplay As Control In New Control() {
                    .Label17, .cmb事業所43, .lbl訪問介護, .cmb事業所11, .Label1, .cmb事業所12,
                    .Label2, .cmb事業所13, .Label3, .cmb事業所14, .Label24, .cmb事業所15,
                    .Label5, .cmb事業所17, .Label6, .cmb事業所31, .Label7, .cmb事業所71,
                    .lbl認知通所介護, .cmb事業所72, .Label20, .cmb事業所46,
                    .lbl予防訪問介護, .cmb事業所61, .Label9, .cmb事業所62, .Label11, .cmb事業所63,
                    .Label10, .cmb事業所64, .Label18, .cmb事業所65, .Label15, .cmb事業所67,
                    .Label14, .cmb事業所34, .Label12, .cmb事業所74}
                    unDisplay.Visible = False
                Next
            ElseIf FCLib.fc.Is特養版 Then
                ReDim DefaultMyJigyosyoCombos(7)
                DefaultMyJigyosyoCombos(0) = mCtl短期サービスCombo
                DefaultMyJigyosyoCombos(1) = mCtl予防短期サービスCombo
                DefaultMyJigyosyoCombos(2) = .cmb事業所15
                DefaultMyJigyosyoCombos(3) = .cmb事業所65
                DefaultMyJigyosyoCombos(4) = .cmb事業所43
                DefaultMyJigyosyoCombos(5) = .cmb事業所46
                DefaultMyJigyosyoCombos(6) = mCtl福祉施設Combo
                DefaultMyJigyosyoCombos(7) = .cmb事業所99

                For Each unDisplay As Control In New Control() {
                    .Label17, .cmb事業所43, .lbl訪問介護, .cmb事業所11, .Label1, .cmb事業所12,
                    .Label2, .cmb事業所13, .Label3, .cmb事業所14, .Label4, .cmb事業所16,
                    .Label5, .cmb事業所17, .Label6, .cmb事業所31, .Label7, .cmb事業所71,
                    .lbl認知通所介護, .cmb事業所72, .Label20, .cmb事業所46,
                    .lbl予防訪問介護, .cmb事業所61, .Label9, .cmb事業所62, .Label11, .cmb事業所63,
                    .Label10, .cmb事業所64, .Label16, .cmb事業所66, .Label15, .cmb事業所67,
                    .Label14, .cmb事業所34, .Label12, .cmb事業所74}
                    unDisplay.Visible = False
                Next
            ElseIf FCLib.fc.Is介護医療院版 Then
                ReDim DefaultMyJigyosyoCombos(7)
                DefaultMyJigyosyoCombos(0) = mCtl短期サービスCombo
                DefaultMyJigyosyoCombos(1) = mCtl予防短期サービスCombo
                DefaultMyJigyosyoCombos(2) = .cmb事業所43
                DefaultMyJigyosyoCombos(3) = .cmb事業所46
                DefaultMyJigyosyoCombos(4) = .cmb事業所16
                DefaultMyJigyosyoCombos(5) = .cmb事業所66
                DefaultMyJigyosyoCombos(6) = mCtl介護医療院Combo
                DefaultMyJigyosyoCombos(7) = .cmb事業所99

                For Each unDisplay As Control In New Control() {
                    .Label17, .cmb事業所43, .lbl訪問介護, .cmb事業所11, .Label1, .cmb事業所12,
                    .Label2, .cmb事業所13, .Label3, .cmb事業所14, .Label24, .cmb事業所15,
                    .Label5, .cmb事業所17, .Label6, .cmb事業所31, .Label7, .cmb事業所71,
                    .lbl認知通所介護, .cmb事業所72, .Label20, .cmb事業所46,
                    .lbl予防訪問介護, .cmb事業所61, .Label9, .cmb事業所62, .Label11, .cmb事業所63,
                    .Label10, .cmb事業所64, .Label18, .cmb事業所65, .Label15, .cmb事業所67,
                    .Label14, .cmb事業所34, .Label12, .cmb事業所74}
                    unDisplay.Visible = False
                Next
            ElseIf m認証.Is認証_生活介護版_地域密着型特定施設 Then
                ReDim DefaultMyJigyosyoCombos(3)
                DefaultMyJigyosyoCombos(0) = mCtl特定施設Combo
                DefaultMyJigyosyoCombos(1) = mCtl予防特定施設Combo
                DefaultMyJigyosyoCombos(2) = mCtl短期サービスCombo
                DefaultMyJigyosyoCombos(3) = .cmb事業所99

                For Each unDisplay As Control In New Control() {
                    .Label17, .cmb事業所43, .lbl訪問介護, .cmb事業所11, .Label1, .cmb事業所12,
                    .Label2, .cmb事業所13, .Label3, .cmb事業所14, .Label24, .cmb事業所15,
                    .Label4, .cmb事業所16, .Label5, .cmb事業所17, .Label6, .cmb事業所31,
                    .Label7, .cmb事業所71, .lbl認知通所介護, .cmb事業所72, .Label20, .cmb事業所46,
                    .lbl予防訪問介護, .cmb事業所61, .Label9, .cmb事業所62, .Label11, .cmb事業所63,
                    .Label10, .cmb事業所64, .Label18, .cmb事業所65, .Label16, .cmb事業所66,
                    .Label15, .cmb事業所67, .Label14, .cmb事業所34, .Label12, .cmb事業所74}
                    unDisplay.Visible = False
                Next
            ElseIf m認証.Is認証_生活介護版_特定施設 Then
                ReDim DefaultMyJigyosyoCombos(3)
                DefaultMyJigyosyoCombos(0) = mCtl特定施設Combo
                DefaultMyJigyosyoCombos(1) = mCtl予防特定施設Combo
                DefaultMyJigyosyoCombos(2) = mCtl短期サービスCombo
                DefaultMyJigyosyoCombos(3) = .cmb事業所99

                For Each unDisplay As Control In New Control() {
                    .Label17, .cmb事業所43, .lbl訪問介護, .cmb事業所11, .Label1, .cmb事業所12,
                    .Label2, .cmb事業所13, .Label3, .cmb事業所14, .Label24, .cmb事業所15,
                    .Label4, .cmb事業所16, .Label5, .cmb事業所17, .Label6, .cmb事業所31,
                    .Label7, .cmb事業所71, .lbl認知通所介護, .cmb事業所72, .Label20, .cmb事業所46,
                    .lbl予防訪問介護, .cmb事業所61, .Label9, .cmb事業所62, .Label11, .cmb事業所63,
                    .Label10, .cmb事業所64, .Label18, .cmb事業所65, .Label16, .cmb事業所66,
                    .Label15, .cmb事業所67, .Label14, .cmb事業所34, .Label12, .cmb事業所74}
                    unDisplay.Visible = False
                Next
            ElseIf m認証.Is認証_生活介護版_GH Then
                ReDim DefaultMyJigyosyoCombos(4)
                DefaultMyJigyosyoCombos(0) = mCtl認知症GH_Combo
                DefaultMyJigyosyoCombos(1) = mCtl予防認知症GH_Combo
                DefaultMyJigyosyoCombos(2) = mCtl短期サービスCombo
                DefaultMyJigyosyoCombos(3) = mCtl予防短期サービスCombo
                DefaultMyJigyosyoCombos(4) = .cmb事業所99

                For Each unDisplay As Control In New Control() {
                    .Label17, .cmb事業所43, .lbl訪問介護, .cmb事業所11, .Label1, .cmb事業所12,
                    .Label2, .cmb事業所13, .Label3, .cmb事業所14, .Label24, .cmb事業所15,
                    .Label4, .cmb事業所16, .Label5, .cmb事業所17, .Label6, .cmb事業所31,
                    .Label7, .cmb事業所71, .lbl認知通所介護, .cmb事業所72, .Label20, .cmb事業所46,
                    .lbl予防訪問介護, .cmb事業所61, .Label9, .cmb事業所62, .Label11, .cmb事業所63,
                    .Label10, .cmb事業所64, .Label18, .cmb事業所65, .Label16, .cmb事業所66,
                    .Label15, .cmb事業所67, .Label14, .cmb事業所34, .Label12, .cmb事業所74}
                    unDisplay.Visible = False
                Next
            Else
                ReDim DefaultMyJigyosyoCombos(21) 'ゼロスタートだから1少ない
                DefaultMyJigyosyoCombos(0) = .cmb事業所11
                DefaultMyJigyosyoCombos(1) = .cmb事業所12
                DefaultMyJigyosyoCombos(2) = .cmb事業所13
                DefaultMyJigyosyoCombos(3) = .cmb事業所14
                DefaultMyJigyosyoCombos(4) = .cmb事業所15
                DefaultMyJigyosyoCombos(5) = .cmb事業所16
                DefaultMyJigyosyoCombos(6) = .cmb事業所17
                DefaultMyJigyosyoCombos(7) = .cmb事業所31
                DefaultMyJigyosyoCombos(8) = .cmb事業所71
                DefaultMyJigyosyoCombos(9) = .cmb事業所72
                DefaultMyJigyosyoCombos(10) = .cmb事業所43
                DefaultMyJigyosyoCombos(11) = .cmb事業所46
                DefaultMyJigyosyoCombos(12) = .cmb事業所61
                DefaultMyJigyosyoCombos(13) = .cmb事業所62
                DefaultMyJigyosyoCombos(14) = .cmb事業所63
                DefaultMyJigyosyoCombos(15) = .cmb事業所64
                DefaultMyJigyosyoCombos(16) = .cmb事業所65
                DefaultMyJigyosyoCombos(17) = .cmb事業所66
                DefaultMyJigyosyoCombos(18) = .cmb事業所67
                DefaultMyJigyosyoCombos(19) = .cmb事業所34
                DefaultMyJigyosyoCombos(20) = .cmb事業所74
                DefaultMyJigyosyoCombos(21) = .cmb事業所99
            End If

            ' Every combo starts with one blank entry whose text and key are both empty, so
            ' clearing the selection is possible.
            For Each jigyosyoCombo As ComboBox In DefaultMyJigyosyoCombos
                If jigyosyoCombo Is Nothing Then Continue For
                jigyosyoCombo.Items.Clear()
                jigyosyoCombo.Items.Add(New cComboData("", ""))
            Next

            ' For every cached office and every combo, the service code is derived from the combo
            ' Name; the combo is disabled and skipped when its licence slot is off (unless in
            ' trial mode), and otherwise the office is added if it handles that service. A
            ' disabled combo is skipped for every later office, so the licence check effectively
            ' runs once per combo; with no cached offices nothing is disabled.
            For Each jigyosyoData As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                If jigyosyoData Is Nothing Then Continue For
                For Each jigyosyoCombo As ComboBox In DefaultMyJigyosyoCombos
                    If jigyosyoCombo Is Nothing Then Continue For
                    ' Last two characters of the Name: cmb事業所22 gives 22, cmb事業所2A gives 2A.
                    Dim sc As String = Mid(jigyosyoCombo.Name, Len(jigyosyoCombo.Name) - 1)
                    ' Names ending in 51 or 33 are looked up under the codes held by 特養版_サービス種類
                    ' and 特定施設版_サービス種類 instead.
                    If sc = "51" Then sc = FCLib.fc.特養版_サービス種類.ToString
                    If sc = "33" Then sc = fc_.特定施設版_サービス種類.ToString
                    If jigyosyoCombo.Enabled = False Then Continue For
                    ' 2A and 2B share licence slot 55; every other code goes through CInt and is
                    ' used directly as the slot index, e.g. 22 checks 新認証(22).
                    If sc = "2A" OrElse sc = "2B" Then
                        If 新認証(55) = False AndAlso FCLib.fc.Is体験版ボタン押下による体験版モード = False Then
                            jigyosyoCombo.Enabled = False
                            Continue For
                        End If
                    Else
                        If 新認証(CInt(sc)) = False AndAlso FCLib.fc.Is体験版ボタン押下による体験版モード = False Then
                            jigyosyoCombo.Enabled = False
                            Continue For
                        End If
                    End If
                    ' Item text is the office number, a space and the office's name for this
                    ' service; the item key is PK_サービス事業者.
                    If jigyosyoData.GetTantoService(sc) Then
                        jigyosyoCombo.Items.Add(New cComboData( _
                            jigyosyoData.事業所番号 & " " & jigyosyoData.GetKobetuMeisyo(sc), jigyosyoData.PK_サービス事業者))
                    End If
                Next
            Next
            ' serviceSyuruis and svs are parallel arrays of 39 entries: the label at index i is
            ' coloured by the licence for code svs(i). mCtl短期サービスLabel appears for 21, 22, 38, 27,
            ' 28 and 2A because only one edition's version of that label exists; entries for pairs
            ' not created are Nothing.
            Dim serviceSyuruis() As Label =
                {.Label17, .Label20, .lbl訪問介護, .lbl予防訪問介護, .Label1,
                .Label9, .Label2, .Label11, .Label3, .Label10, .Label24, .Label18,
                .Label4, .Label16, .Label5, .Label15, .Label6, .Label14, .Label7,
                .lbl認知通所介護, .Label12, .Label26,
                Me.mCtl認知症GH_Label, Me.mCtl予防認知症GH_Label,
                Me.mCtl特定施設Label, Me.mCtl予防特定施設Label,
                Me.mCtl福祉施設Label, Me.mCtl保健施設Label,
                Me.mCtl短期サービスLabel, Me.mCtl予防短期サービスLabel,
                Me.mCtl短期サービスLabel, Me.mCtl予防短期サービスLabel,
                Me.mCtl短期サービスLabel, Me.mCtl予防短期サービスLabel,
                Me.mCtl短期サービスLabel, Me.mCtl短期サービスLabel,
                mCtl介護医療院Label,
                Me.mCtl短期サービスLabel, Me.mCtl予防短期サービスLabel
                }

            Dim svs() As String =
                {"43", "46", "11", "61", "12", "62",
                 "13", "63", "14", "64", "15", "65",
                 "16", "66", "17", "67", "31", "34",
                 "71", "72", "74", "99",
                "32", "37",
                fc_.特定施設版_サービス種類.ToString,
                "35",
                FCLib.fc.特養版_サービス種類.ToString, "52",
                 "21", "24",
                 "22", "25",
                 "38", "39",
                 "27", "28", "55", "2A", "2B"}

            ' A licensed code turns its label blue; an unlicensed one turns it black only if it is
            ' not already blue. A label listed several times therefore stays blue once any of its
            ' codes is licensed, e.g. in the 特定施設 edition, if 27 is licensed the short-stay label
            ' stays blue when 28 is checked next.
            For i As Integer = 0 To svs.Length - 1
                If "32" = svs(i) Then i = i
                If svs(i).Equals("2A") OrElse svs(i).Equals("2B") Then
                    If 新認証(55) Then
                        serviceSyuruis(i).ForeColor = Color.Blue
                    Else
                        If Not serviceSyuruis(i) Is Nothing Then
                            If Not serviceSyuruis(i).ForeColor = Color.Blue Then
                                serviceSyuruis(i).ForeColor = Color.Black
                            End If
                        End If
                    End If
                Else
                    ' IsNumeric guards the implicit string-to-index conversion in 新認証(svs(i)); the
                    ' codes taken from 特養版_サービス種類 and 特定施設版_サービス種類 pass through the same test.
                    If IsNumeric(svs(i)) AndAlso 新認証(svs(i)) AndAlso Not serviceSyuruis(i) Is Nothing Then
                        serviceSyuruis(i).ForeColor = Color.Blue
                    Else
                        If Not serviceSyuruis(i) Is Nothing Then
                            If Not serviceSyuruis(i).ForeColor = Color.Blue Then
                                serviceSyuruis(i).ForeColor = Color.Black
                            End If
                        End If
                    End If
                End If
                If Not serviceSyuruis(i) Is Nothing Then serviceSyuruis(i).BringToFront()
            Next

            ' Gathers the company's own office names for printing: for each cached service code
            ' except 43 and 46, the own office key after licence rules is looked up, and when
            ' there is one, that office's name for the code is added.
            Dim sl As New cSqlString
            For Each code As String In mCashManager.mServiceSyuruiCode
                If code = "43" OrElse code = "46" Then Continue For
                If "" = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(code) Then Continue For
                Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(code))
                sl.Add(j.GetKobetuMeisyo(code), True, "", ",", "")
            Next

            ' Only these three editions show the print-name selector, filled from the names
            ' gathered above.
            If FCLib.fc.Is老健版 OrElse FCLib.fc.Is特養版 OrElse FCLib.fc.Is介護医療院版 Then
                .Label27.Visible = True
                .cmbサービス提供票印刷用事業所名称.Visible = True

                For Each item As String In sl.List
                    .cmbサービス提供票印刷用事業所名称.Items.Add(item)
                Next
            End If

            ' These pairs are hidden for all three editions, covering whichever of 15/65 and 16/66
            ' the edition branch above left visible; they remain in DefaultMyJigyosyoCombos, so
            ' they were still filled.
            If FCLib.fc.Is老健版 OrElse FCLib.fc.Is特養版 OrElse FCLib.fc.Is介護医療院版 Then
                For Each neverUnDisplay As Control In New Control() {
                .Label24, .cmb事業所15, .Label4, .cmb事業所16, .Label18, .cmb事業所65, .Label16, .cmb事業所66}
                    neverUnDisplay.Visible = False
                Next

            End If

            ' Fills the collector list from en集金代行業者 values 0, 1, 2 and so on until EndOfData,
            ' trying at most 100 values; the members are expected to be numbered without gaps up
            ' to EndOfData. Display text and key are the member name, except for one member whose
            ' underscores are shown as hyphens while its key keeps the underscores.
            With .cmb集金代行会社
                .Items.Clear()
                For gyosyaNo As Integer = 0 To 99
                    Dim gyosyaName As String = CType(gyosyaNo, c集金代行業者_0基本.en集金代行業者).ToString
                    If gyosyaName = c集金代行業者_0基本.en集金代行業者.EndOfData.ToString Then Exit For
                    If gyosyaName = c集金代行業者_0基本.en集金代行業者.M_NET.ToString Then
                        .Items.Add(New cComboData(Replace(gyosyaName, "_", "-"), gyosyaName))
                    Else
                        .Items.Add(New cComboData(gyosyaName, gyosyaName))
                    End If
                Next
            End With

            With クライアントForm.cmb預金科目
                .Items.Clear()
                .Items.Add(New cComboData("1.普通預金", "1.普通預金"))
                .Items.Add(New cComboData("2.当座預金", "2.当座預金"))
            End With

            ' Both code selectors offer only 0 and 1 and are narrowed to 40 pixels.
            With クライアントForm.cmb集金代行業者_汎用_コード区分
                .Width = 40
                .Items.Clear()
                .Items.Add(New cComboData("0", "0"))
                .Items.Add(New cComboData("1", "1"))
            End With

            With クライアントForm.cmb集金代行業者_汎用_新規コード
                .Width = 40
                .Items.Clear()
                .Items.Add(New cComboData("0", "0"))
                .Items.Add(New cComboData("1", "1"))
            End With

            クライアントForm.grp汎用_集金代行業者.Visible = False
        End With
    End Sub
    ''' <summary>
    ''' Runs when the screen opens and again after each successful save. It loads the row with the
    ''' stored query and copies it to the form, then sets the visibility and enabling of the
    ''' address, account-transfer and related groups from mode flags and licences. After that it
    ''' lays out the collector fields and clears IsUpdate, so the screen starts unmodified, before
    ''' refreshing the category list.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        InvokeLoadData()
        InvokeData2Screen()

        With クライアントForm
            .住所.Visible = FCLib.fc.Is居住モード
            ' The account-transfer area's parent is shown only with IsDebug_口座振替; the checkbox's
            ' parent is enabled only when the automatic-withdrawal licence is held.
            .grp口座振替情報.Parent.Visible = PropIni_.IsDebug_口座振替
            .chk自動引落しを行う.Parent.Enabled = m認証.Is自動引落し認証

            .GroupBox2.Visible = True
            Me.初期処理前_コントロール全表示(.住所, .grp口座振替情報.Parent, .GroupBox2)
            ' Runs after the data is on screen because it reads the collector already selected in
            ' cmb集金代行会社.
            Me.show集金代行業者情報_ゆうちょ銀行など()

            Me.IsUpdate = False
        End With

        Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    ''' <summary>
    ''' After this the form reference is Nothing; the VisibleChanged handler guards against that.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' Validation runs only when IsDebug_口座振替 is set and the row has 自動引落しを行う; otherwise it returns
    ''' True. Checks run in a fixed order and the first failure focuses its field and returns False,
    ''' so the user fixes one field at a time.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            If PropIni_.IsDebug_口座振替 AndAlso .自動引落しを行う Then

                ' A missing collector shows message 6202; holding Shift when the message closes
                ' lets validation continue instead of stopping here.
                If "" = .集金代行会社 Then
                    PropMsg.Show("6202", MsgBoxStyle.OkOnly, "集金代行会社")
                    If My.Computer.Keyboard.ShiftKeyDown Then
                    Else
                        クライアントForm.cmb集金代行会社.Focus()
                        Return False
                    End If
                End If

                ' A collector-specific instance built from mData supplies each rule, so what
                ' counts as valid depends on the chosen collector.
                Dim jigyosyou As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(mData, 0, Date.MinValue, False)

                If Not jigyosyou.f_IsDataOK_自社情報_委託者コード() Then クライアントForm.TextBox4.Focus() : Return False
                If Not jigyosyou.f_IsDataOK_自社情報_委託者名_上() Then クライアントForm.TextBox5.Focus() : Return False
                If Not jigyosyou.f_IsDataOK_自社情報_委託者名_下() Then クライアントForm.TextBox5.Focus() : Return False


                If Not jigyosyou.f_IsDataOK_自社情報_取引銀行番号() Then クライアントForm.MyHistoryCombo1.Focus() : Return False
                If Not jigyosyou.f_IsDataOK_自社情報_取引銀行名_カナ() Then クライアントForm.MyHistoryCombo2.Focus() : Return False
                If Not jigyosyou.f_IsDataOK_自社情報_取引支店番号() Then クライアントForm.MyHistoryCombo3.Focus() : Return False
                If Not jigyosyou.f_IsDataOK_自社情報_取引支店名_カナ() Then クライアントForm.MyHistoryCombo4.Focus() : Return False

                If Not jigyosyou.f_IsDataOK_自社情報_預金科目() Then クライアントForm.cmb預金科目.Focus() : Return False
                If Not jigyosyou.f_IsDataOK_自社情報_口座番号() Then クライアントForm.TextBox6.Focus() : Return False
                If Not jigyosyou.f_IsDataOK_自社情報_振替日() Then
                    クライアントForm.MyNumeric1.Focus() : Return False
                End If


                ' The file-name check moves no focus; it only blocks the save.
                If Not jigyosyou.f_Verify振替結果出力用Textファイル名(.引落しファイル名) Then Return False

                If Not jigyosyou.f_IsDataOK_自社情報_汎用_コード区分() Then クライアントForm.cmb集金代行業者_汎用_コード区分.Focus() : Return False
                If Not jigyosyou.f_IsDataOK_自社情報_汎用_新規コード() Then クライアントForm.cmb集金代行業者_汎用_新規コード.Focus() : Return False
                If Not jigyosyou.f_IsDataOK_自社情報_汎用_顧客番号14桁() Then クライアントForm.txt集金代行業者_汎用_顧客番号14桁.Focus() : Return False

                ' Only after every check passes, the stored 委託者コード is converted to half-width
                ' upper case, e.g. full-width ａｂ１ becomes AB1.
                .委託者コード = UCase(StrConv(.委託者コード, VbStrConv.Narrow))
            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' Attached to VisibleChanged: showing the form shows the category list, hiding it hides the
    ''' list.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then Exit Sub
        If クライアントForm.Visible Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Both transfer-month radio buttons share one handler.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.chk自動引落しを行う.CheckedChanged, AddressOf クライアントForm_chk自動引落しを行う
        AddHandler クライアントForm.cmb集金代行会社.SelectedIndexChanged, AddressOf クライアントForm_cmb集金代行会社Click

        AddHandler クライアントForm.RadioButton221.CheckedChanged, AddressOf クライアントForm_radio振替月_翌月または翌々月Click
        AddHandler クライアントForm.RadioButton222.CheckedChanged, AddressOf クライアントForm_radio振替月_翌月または翌々月Click
    End Sub

    ''' <summary>
    ''' Clears through the base first, then puts the category list into a no-selection state; the
    ''' base result is returned unchanged.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        Dim rtn As Boolean = MyBase.InvokeClearData()
        Me.Notifyカテゴリ別共通リスト_非選択状態()
        Return rtn
    End Function
    ''' <summary>
    ''' Example: InvokeLoadData("K={0}", "5") stores both values and loads with K=5; a later
    ''' InvokeLoadData() with no arguments reuses K=5.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", _
            Optional ByVal key1 As String = "", _
            Optional ByVal key2 As String = "", _
            Optional ByVal key3 As String = "", _
            Optional ByVal key4 As String = "", _
            Optional ByVal orderStr As String = "")

        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr
        With mData
            .LoadData("", String.Format(mFindStr, mKey1, mKey2, mKey3, mKey4), "")
        End With

        ' Calls the checkbox handler directly so the Enabled state of grp口座振替情報 matches the
        ' checkbox even when no CheckedChanged event fires.
        Me.クライアントForm_chk自動引落しを行う(Me.クライアントForm.chk自動引落しを行う, System.EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Before the base save, switches the inner ComboBox1 of the bank-name and branch-name history
    ''' combos to half-width katakana input.
    ''' </summary>
    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As EventArgs)
        For Each combo As MyHistoryCombo In New MyHistoryCombo() {クライアントForm.MyHistoryCombo2, クライアントForm.MyHistoryCombo4}
            combo.ComboBox1.ImeMode = ImeMode.KatakanaHalf
        Next

        MyBase.Click_保存ボタン(sender, e)
    End Sub
    ''' <summary>
    ''' After a save, unless mIs画面切替え直前 is set, refreshes the insurer cache and list and reloads the
    ''' screen through クライアントForm_Myプログラム開始.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With mData
            If Not Me.mIs画面切替え直前 Then
                m保険者リスト.RenewCashAndHokensyaList(True)
                クライアントForm_Myプログラム開始()
            Else
                Debug.Print("bc保存成功(): 別利用者のクリック時は、利用者リストのリフレッシュは最低必要なはず")
            End If
        End With
    End Sub
    ''' <summary>
    ''' Always returns True for the duplicate-registration confirmation hook.
    ''' </summary>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' On a successful base save, reloads and redraws the screen; a failed save leaves the form as
    ''' it is.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim rtn As Boolean = MyBase.InvokeSaveData(isNew)
        If rtn Then Call クライアントForm_Myプログラム開始()

        Return rtn
    End Function

    ''' <summary>
    ''' CheckedChanged fires on both radios when the choice moves. Only the newly checked one passes
    ''' the guard and moves zBase振替日 to its own Top, so the transfer-day input sits on the chosen
    ''' row.
    ''' </summary>
    Private Sub クライアントForm_radio振替月_翌月または翌々月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rdo As RadioButton = sender
        If Not rdo.Checked Then Exit Sub

        クライアントForm.zBase振替日.Top = rdo.Top
    End Sub

    Private Sub クライアントForm_chk自動引落しを行う(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.grp口座振替情報.Enabled = クライアントForm.chk自動引落しを行う.Checked
    End Sub
    ''' <summary>
    ''' When the collector selection changes on a visible combo, the account fields are laid out
    ''' again and collector info is shown from a temporary data object that carries only the chosen
    ''' key.
    ''' </summary>
    Private Sub クライアントForm_cmb集金代行会社Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DirectCast(sender, ComboBox).SelectedItem Is Nothing Then Exit Sub

        If Not DirectCast(sender, ComboBox).Visible Then Exit Sub

        Dim selectedData As cComboData = DirectCast(DirectCast(sender, ComboBox).SelectedItem, cComboData)

        With クライアントForm
            Call Me.show集金代行業者情報_ゆうちょ銀行など()

            Dim d As New cデータ_登録_自社情報

            d.集金代行会社 = selectedData.内部キー
            Dim jigyosyou As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(d, 0, Date.MinValue, False)

            jigyosyou.s_インフォメーション_自社情報_集金代行業者選択時()
            ' For this one collector the transfer day is fixed: the field is disabled and shows
            ' that collector's _p自社情報_振替日1. For any other collector it is editable and shows the
            ' saved 振替日, or blank when that is null or 0 or less, e.g. 27 shows 27 and 0 shows
            ' blank.
            If selectedData.内部キー = c集金代行業者_0基本.en集金代行業者.株式会社シーエスエス.ToString Then
                .MyNumeric1.Enabled = False
                .MyNumeric1.TextBox1.Text = jigyosyou._p自社情報_振替日1
            Else
                .MyNumeric1.Enabled = True
                .MyNumeric1.TextBox1.Text = IIf(0 >= mAdo.Null2Int(mData.振替日), "", CStr(mData.振替日))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Lays out the account-transfer area for the selected collector. Captions switch for isゆうちょ,
    ''' and each field is hidden when that collector's own check already passes on a temporary data
    ''' object with only 集金代行会社 and 引落しファイル名 set. Does nothing beyond the MaxLength when no
    ''' collector is selected.
    ''' </summary>
    Private Sub show集金代行業者情報_ゆうちょ銀行など()
        With クライアントForm
            .TextBox8.MaxLength = 50
            Dim itm As cComboData = Nothing

            If .cmb集金代行会社.SelectedItem Is Nothing Then Exit Sub
            itm = DirectCast(.cmb集金代行会社.SelectedItem, cComboData)

            Dim isゆうちょ As Boolean = (itm.内部キー = c集金代行業者_0基本.en集金代行業者.ゆうちょ銀行.ToString)

            Dim d As New cデータ_登録_自社情報

            d.集金代行会社 = itm.内部キー
            d.引落しファイル名 = .TextBox8.Text
            Dim jigyosyou As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(d, 0, Date.MinValue, True)

            ' In the isゆうちょ case the captions name the owner number, owner names and account
            ' symbol, and the bank-code, bank-name, branch-name and deposit-type fields are
            ' hidden.
            .Label44.Text = IIf(isゆうちょ, "事業主番号", "委託者コード")
            .Label43.Text = IIf(isゆうちょ, "事業主名上", "委託者名上")
            .Label35.Text = IIf(isゆうちょ, "事業主名下", "委託者名下")

            .Label36.Visible = Not isゆうちょ
            .MyHistoryCombo1.Visible = Not isゆうちょ
            .Label38.Visible = Not isゆうちょ
            .MyHistoryCombo2.Visible = Not isゆうちょ

            .Label37.Text = IIf(isゆうちょ, "口座記号", "支店コード")
            .Label39.Visible = Not isゆうちょ
            .MyHistoryCombo4.Visible = Not isゆうちょ
            .Label40.Visible = Not isゆうちょ
            .cmb預金科目.Visible = Not isゆうちょ

            ' TextBox8 is overwritten with the collector's default file name; a default that is
            ' only .txt, in any case, is cleared.
            .TextBox8.Text = jigyosyou._pデフォルト_口座振替出力用Textのファイル名
            If ".txt" = LCase(.TextBox8.Text) Then .TextBox8.Text = ""
            Dim is_MBS As Boolean = (itm.内部キー = c集金代行業者_0基本.en集金代行業者.MBS.ToString)
            Dim is_cssn As Boolean = (itm.内部キー = c集金代行業者_0基本.en集金代行業者.株式会社シーエスエス.ToString)
            ' Each control of the group first gets a base visibility: most are visible and the
            ' bank fields follow isゆうちょ. Any field whose check passes on the temporary data is
            ' then hidden. Labels are matched by Text and inputs by Tag substrings, so renaming a
            ' caption or tag changes which rule applies. Label34 and text boxes tagged with 引落 are
            ' skipped here and handled after the loop.
            For Each con As Control In .grp口座振替情報.Controls
                If TypeOf con Is Label Then
                    If con.Equals(.Label34) Then
                        Continue For
                    ElseIf con.Equals(.Label36) OrElse con.Equals(.Label38) _
                        OrElse con.Equals(.Label39) OrElse con.Equals(.Label40) Then
                        con.Visible = Not isゆうちょ
                    Else
                        con.Visible = True
                    End If
                    ' Both caption variants are matched because the captions were switched above
                    ' for isゆうちょ.
                    If 0 < InStr(con.Text, "委託者名") OrElse 0 < InStr(con.Text, "事業主名") Then
                        If jigyosyou.f_IsDataOK_自社情報_委託者名_上() Then con.Visible = False
                    End If
                    If 0 < InStr(con.Text, "銀行コード") Then
                        If jigyosyou.f_IsDataOK_自社情報_取引銀行番号() Then con.Visible = False
                    End If
                    If 0 < InStr(con.Text, "銀行名") Then
                        If jigyosyou.f_IsDataOK_自社情報_取引銀行名_カナ() Then con.Visible = False
                    End If
                    If 0 < InStr(con.Text, "支店コード") OrElse 0 < InStr(con.Text, "口座記号") Then
                        If jigyosyou.f_IsDataOK_自社情報_取引支店番号() Then con.Visible = False
                    End If
                    If 0 < InStr(con.Text, "支店名") Then
                        If jigyosyou.f_IsDataOK_自社情報_取引支店名_カナ() Then con.Visible = False
                    End If
                    If 0 < InStr(con.Text, "預金科目") Then
                        If jigyosyou.f_IsDataOK_自社情報_預金科目() Then con.Visible = False
                    End If
                    If 0 < InStr(con.Text, "口座番号") Then
                        If jigyosyou.f_IsDataOK_自社情報_口座番号() Then con.Visible = False
                    End If
                End If
                If TypeOf con Is TextBox Then
                    If 0 < InStr(con.Tag, "引落") Then Continue For
                    con.Visible = True
                    If 0 < InStr(con.Tag, "委託者名") OrElse 0 < InStr(con.Tag, "事業主名") Then
                        If jigyosyou.f_IsDataOK_自社情報_委託者名_上() Then con.Visible = False
                    End If
                    If 0 < InStr(con.Tag, "口座番号") Then
                        If jigyosyou.f_IsDataOK_自社情報_口座番号() Then con.Visible = False
                    End If
                End If
                ' History combos for bank code, bank name and branch name follow isゆうちょ; the
                ' branch-number combo stays visible because it carries the account symbol in that
                ' case.
                If TypeOf con Is MyHistoryCombo Then
                    If con.Equals(.MyHistoryCombo1) OrElse con.Equals(.MyHistoryCombo2) _
                        OrElse con.Equals(.MyHistoryCombo4) Then
                        con.Visible = Not isゆうちょ
                    Else
                        con.Visible = True
                    End If
                    If 0 < InStr(con.Tag, "取引銀行番号") Then
                        If jigyosyou.f_IsDataOK_自社情報_取引銀行番号() Then con.Visible = False
                    End If
                    If 0 < InStr(con.Tag, "取引銀行名") Then
                        If jigyosyou.f_IsDataOK_自社情報_取引銀行名_カナ() Then con.Visible = False
                    End If
                    If 0 < InStr(con.Tag, "取引支店番号") Then
                        If jigyosyou.f_IsDataOK_自社情報_取引支店番号() Then con.Visible = False
                    End If
                    If 0 < InStr(con.Tag, "取引支店名") Then
                        If jigyosyou.f_IsDataOK_自社情報_取引支店名_カナ() Then con.Visible = False
                    End If
                End If
                ' Plain combos other than the collector combo follow isゆうちょ, so the collector list
                ' itself is never hidden.
                If TypeOf con Is ComboBox Then
                    If con.Equals(.cmb集金代行会社) Then
                        con.Visible = True
                    Else
                        con.Visible = Not isゆうちょ
                    End If
                    If 0 < InStr(con.Tag, "預金科目") Then
                        If jigyosyou.f_IsDataOK_自社情報_預金科目() Then con.Visible = False
                    End If
                End If
            Next
            ' The file-name label and box are shown, then hidden and cleared unless the collector
            ' says the input area is used.
            .Label34.Visible = True : .TextBox8.Visible = True
            If jigyosyou._pIs自社情報_振替結果出力用Textファイル入力域を表示する Then
            Else
                .Label34.Visible = False
                .TextBox8.Text = ""
                .TextBox8.Visible = False
            End If
            .grp汎用_集金代行業者.Visible = False
            ' The general-purpose group is shown only for c集金代行業者_汎用の集金代行会社, and its 14-digit
            ' field appears only when that collector supplies a non-empty caption. For any other
            ' collector the group stays hidden and its code selections and 14-digit text are
            ' reset.
            If TypeOf jigyosyou Is c集金代行業者_汎用の集金代行会社 Then
                .lbl集金代行業者_汎用_顧客番号14桁.Text = jigyosyou.f_Get自社情報_汎用_顧客番号14桁_名称()
                .grp汎用_集金代行業者.Visible = True
                .grp汎用_集金代行業者.Enabled = True
                .txt集金代行業者_汎用_顧客番号14桁.Visible = ("" <> .lbl集金代行業者_汎用_顧客番号14桁.Text)
            Else
                .cmb集金代行業者_汎用_コード区分.SelectedIndex = -1
                .cmb集金代行業者_汎用_新規コード.SelectedIndex = -1
                .txt集金代行業者_汎用_顧客番号14桁.Text = ""
            End If
        End With
    End Sub
End Class

' Prints facility service plans: a data base class links sheet 4–6 records to their sheet-1 row,
' an abstract print class loads sheet 1 and then each sheet the dialog has checked, and two
' concrete classes supply the dialog instance and the page orientation. On dialog load, settings
' from PropIni and the title area fill the controls. On OK the input is checked, the base handler
' prints through doPrint各計画書毎の印刷, and the four titles are saved to M_初期値情報. The sheet-1 object
' held in the field is shared state, because later sheets take the user name, gender, change date
' and number from it.
Imports FCLib
Imports FCLib.en

''' <summary>
''' Base for sheet 4–6 data records. Subclasses supply the plan key, their own plan number and the
''' combo item, and Get関連計画書1_計画書番号 copies the number and the short-stay flag from the matching
''' sheet-1 row.
''' </summary>
Public MustInherit Class Abstractデータ_サービス計画_施設サービス計画_4_5_6
    Inherits cデータ_基本

    ''' <summary>
    ''' 施設計画書(1)から持ってきているフィールド
    ''' </summary>
    ''' <remarks>印刷ダイアログ画面のイベント操作のため</remarks>
    Public Property 関連計画書1_計画書番号 As Integer
    ''' <summary>
    ''' Set together with 関連計画書1_計画書番号 by Get関連計画書1_計画書番号; it stays False while no sheet-1 row has
    ''' matched.
    ''' </summary>
    Public Property 関連計画書1_Is短期入所 As Boolean
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' Hook that CreateComboDataBy計画書毎 forwards to; make詳細作成状況ComboList adds its result to the
    ''' detail combo.
    ''' </summary>
    Public MustOverride Function InvokeComboDataBy計画書毎() As cComboData
    ''' <summary>
    ''' Linear scan in which the first row whose FK_計画_基準 equals FK計画Keyフィールド wins. With no match,
    ''' or an empty list, both linked fields keep their previous values.
    ''' </summary>
    Public Sub Get関連計画書1_計画書番号(K1viewList As cデータ_施設計画書_計画書1())
        For Each row As cデータ_施設計画書_計画書1 In K1viewList
            If FK計画Keyフィールド = row.FK_計画_基準 Then
                関連計画書1_計画書番号 = row.計画書番号
                関連計画書1_Is短期入所 = row.Is短期入所療養介護計画
                Exit For
            End If
        Next
    End Sub


    Public Overridable ReadOnly Property Get小規模多機能版_認証済み As Boolean
        Get
            Return fc.Is小規模多機能版_認証済み
        End Get
    End Property
    ''' <summary>
    ''' Returns "短:" when the linked sheet 1 is a short-stay plan, otherwise three spaces, so
    ''' Get関連計画書1_計画書番号 must have run first for the flag to be meaningful.
    ''' </summary>
    Protected Function Get短期入所用で作成() As String
        Dim work As String = "No "
        If 関連計画書1_Is短期入所 = True Then
            work = "短:"
        Else
            work = Space(3)
        End If
        Return work
    End Function

    Public MustOverride ReadOnly Property FK計画Keyフィールド As Integer
    Public MustOverride ReadOnly Property my計画書番号() As Integer
    Public Function CreateComboDataBy計画書毎() As cComboData
        Return InvokeComboDataBy計画書毎()
    End Function
End Class
''' <summary>
''' Abstract print job for the facility plan. Subclasses provide the dialog, and the private fields
''' hold the sheet data loaded during one print run.
''' </summary>
Public MustInherit Class Abstract印刷_サービス計画_施設サービス計画
    Inherits Abstract印刷_計画書関連_作成リストあり_サービス計画書系

    ''' <summary>
    ''' When True, the title group is active, the chosen title replaces the sheet-1 title when
    ''' printing, and the four title texts are saved after OK.
    ''' </summary>
    Public Property _Is計画書タイトルEnabled As Boolean = False
    Private mデータ_計画書1 As cデータ_施設計画書_計画書1
    Private mデータ_計画書2 As cデータ_施設計画書_計画書2
    Private mデータ_週間計画表 As cデータ_計画書_計画書3
    Private mデータ_日課計画表 As cデータ_計画書_施設_日課計画表
    Private mデータ_担当者会議 As cデータ_施設計画書_サービス担当者会議
    Private mデータ_照会内容 As cデータ_施設計画書_照会内容

    ''' <summary>
    ''' Record set shared by InvokeLoad時Controlセット, which runs the title query once, and
    ''' Set計画書タイトルエリア, which reads its fields on each date change.
    ''' </summary>
    Private mAdoObj As cAdo = fc.AdoObj_Seq

    ''' <summary>
    ''' Concrete classes return the dialog built in Create印刷Dialog; the base class reaches it
    ''' through the override below.
    ''' </summary>
    Public MustOverride ReadOnly Property Dlg印刷_居宅サービス計画 As AbstractDlg印刷_サービス計画_施設サービス計画

    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_作成リストあり_サービス計画書系 As AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系
        Get
            Return Dlg印刷_居宅サービス計画
        End Get
    End Property

    Public Sub New(ParentFom As Form, argFK_利用者 As String, argArray作成状況リスト() As cデータ_基本, argSelected作成状況リストIndex As Integer, argTargetデータ As cデータ_基本, argKeyOf関連データ As Integer)
        MyBase.New("サービス計画書（１）の計画作成（変更）日", ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
    End Sub
    ''' <summary>
    ''' Maps the checked radio to a title: fixed text for 施設サービス計画書, otherwise the paired text box.
    ''' Returns empty when none is checked, which the OK handler rejects.
    ''' </summary>
    Private Function GetTitleName() As String

        With Dlg印刷_居宅サービス計画
            Select Case True
                Case .rdo施設サービス計画書.Checked
                    Return "施設サービス計画書"
                Case .rdo入居.Checked
                    Return .txt入居.Text
                Case .rdo入居_予防.Checked
                    Return .txt入居_予防.Text
                Case .rdo短期.Checked
                    Return .txt短期.Text
                Case .rdo短期_予防.Checked
                    Return .txt短期_予防.Text
                Case Else
                    Return ""
            End Select
        End With
    End Function
    ''' <summary>
    ''' Sheet 1 is resolved first on every call, whether or not it is printed, because every later
    ''' sheet takes its fields or the object itself. Each sheet reuses PrintTargetData when it
    ''' already has that type; otherwise it is loaded by mKeyOf関連データ.
    ''' </summary>
    Protected Overrides Sub doPrint各計画書毎の印刷(arg印刷データ As List(Of List(Of c印刷_Cell)))
        If TypeOf PrintTargetData Is cデータ_施設計画書_計画書1 Then
            mデータ_計画書1 = CType(PrintTargetData, cデータ_施設計画書_計画書1)
        Else
            mデータ_計画書1 = New cデータ_施設計画書_計画書1
            mデータ_計画書1.LoadData("", $"[FK_計画_基準] = {mKeyOf関連データ}", "")

        End If
        ' The title is applied before any sheet prints, so every sheet-1 page carries the chosen
        ' title.
        If _Is計画書タイトルEnabled = True Then
            mデータ_計画書1._タイトル = GetTitleName()

        End If
        With Dlg印刷_居宅サービス計画
            If .chkサービス計画書1.Checked Then


                ' The first copy prints whenever sheet 1 is checked; the second copy is added only
                ' when chk計画書1事業者用 is checked.
                mデータ_計画書1.PrintKeikakusyo1(1, arg印刷データ)
                If .chk計画書1事業者用.Checked Then
                    mデータ_計画書1.PrintKeikakusyo1(2, arg印刷データ)
                End If

            End If
            If .chkサービス計画書2.Checked Then
                If TypeOf PrintTargetData Is cデータ_施設計画書_計画書2 Then
                    mデータ_計画書2 = CType(PrintTargetData, cデータ_施設計画書_計画書2)
                Else
                    mデータ_計画書2 = New cデータ_施設計画書_計画書2
                    mデータ_計画書2.LoadData("", $"[FK_計画_基準] = '{mKeyOf関連データ}'", "")
                End If
                mデータ_計画書2.PrintKeikakusyo2(1, arg印刷データ, mデータ_計画書1)
                ' The same 事業者用 checkbox also controls the second copy of sheet 2.
                If .chk計画書1事業者用.Checked Then
                    mデータ_計画書2.PrintKeikakusyo2(2, arg印刷データ, mデータ_計画書1)
                End If
            End If
            If .chk週間計画表.Checked Then
                If TypeOf PrintTargetData Is cデータ_計画書_計画書3 Then
                    mデータ_週間計画表 = CType(PrintTargetData, cデータ_計画書_計画書3)
                Else
                    mデータ_週間計画表 = New cデータ_計画書_計画書3(mAdo.TBL_KEIKAKUSYO_3, mAdo.TBL_KEIKAKUSYO_WEEK)
                    mデータ_週間計画表.LoadData("", $"[FK_計画_基準] = '{mKeyOf関連データ}'", "")
                End If
                ' The weekly table takes the user identity and plan number from sheet 1 instead of
                ' loading them itself.
                mデータ_週間計画表.Print週間計画書(mデータ_計画書1.利用者_氏名, mデータ_計画書1.利用者_性別,
                                           mデータ_計画書1.S計画変更日, mデータ_計画書1.計画書番号, arg印刷データ)
            End If

            If .chk日課計画表.Checked Then
                If TypeOf PrintTargetData Is cデータ_計画書_施設_日課計画表 Then
                    mデータ_日課計画表 = CType(PrintTargetData, cデータ_計画書_施設_日課計画表)
                Else
                    mデータ_日課計画表 = New cデータ_計画書_施設_日課計画表("T_サービス計画_施設サービス計画_日課", "T_サービス計画_施設サービス計画_時間割")
                    ' Loaded by sheet 1's FK_計画_基準; その他のサービス is then read by a separate query on
                    ' the daily table and decoded with DecodeChar before it is assigned.
                    mデータ_日課計画表.LoadData("", mV4_Ado.SQL_検索_任意のキー("FK_計画_基準", mデータ_計画書1.FK_計画_基準, False), "")
                    Dim ado As cAdo = fc.AdoObj_Seq
                    With ado
                        .GetRs($"Select [その他のサービス] From [{"T_サービス計画_施設サービス計画_日課"}] {mAdo.AdoMakeSqlWhere("", False)} [FK_計画_基準] = '{mデータ_計画書1.FK_計画_基準}'")
                        mデータ_日課計画表.その他のサービス = fc.s文字関係.DecodeChar(.GetString("その他のサービス"), True)
                    End With

                End If
                mデータ_日課計画表.Print日課計画表(mデータ_計画書1.利用者_氏名, mデータ_計画書1.利用者_性別,
                                           mデータ_計画書1.S計画変更日, mデータ_計画書1.計画書番号, m印刷処理.PrintDataListOfList)
            End If
            If .chk担当者会議.Checked Then
                If TypeOf PrintTargetData Is cデータ_施設計画書_サービス担当者会議 Then
                    mデータ_担当者会議 = CType(PrintTargetData, cデータ_施設計画書_サービス担当者会議)
                Else
                    mデータ_担当者会議 = New cデータ_施設計画書_サービス担当者会議
                    ' Ordered by 開催日, newest first.
                    mデータ_担当者会議.LoadData("", $"[FK_計画_基準] = '{mKeyOf関連データ}'", "Order by [開催日] desc")

                End If
                ' An empty 更新キー means no meeting record exists; the user is told, and the other
                ' checked sheets still print.
                If mデータ_担当者会議.更新キー <> "" Then
                    mデータ_担当者会議.PrintKeikakusyo(1, arg印刷データ, mデータ_計画書1)
                Else
                    MsgBox("「担当者会議」は未作成です。")
                End If
            End If
            If .chk照会内容.Checked Then
                If TypeOf PrintTargetData Is cデータ_施設計画書_照会内容 Then
                    mデータ_照会内容 = CType(PrintTargetData, cデータ_施設計画書_照会内容)
                Else
                    mデータ_照会内容 = New cデータ_施設計画書_照会内容
                    mデータ_照会内容.LoadData("", $"[FK_計画_基準] = '{mKeyOf関連データ}'", "Order by [作成年月日] desc")
                End If
                If mデータ_照会内容.更新キー <> "" Then
                    mデータ_照会内容.PrintKeikakusyo(1, arg印刷データ, mデータ_計画書1)
                Else
                    MsgBox("「照会内容」は未作成です。")
                End If
            End If
        End With
    End Sub


    ''' <summary>
    ''' After the base copies its fields, writes the dialog state back to settings. The signature
    ''' checkboxes encode into 署名欄 as follows: both = 0, issuer only = 1, consent only = 2, neither
    ''' = 3. InvokeLoad時Controlセット decodes the same codes.
    ''' </summary>
    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        MyBase.InvokeDlg印刷Screen2Field()
        With Dlg印刷_居宅サービス計画
            If .chk交付者署名.Checked And .chk利用者同意署名.Checked Then
                PropIni.計画書_居宅_署名欄 = 0
            ElseIf .chk交付者署名.Checked And .chk利用者同意署名.Checked = False Then
                PropIni.計画書_居宅_署名欄 = 1
            ElseIf .chk交付者署名.Checked = False And .chk利用者同意署名.Checked Then
                PropIni.計画書_居宅_署名欄 = 2
            Else
                PropIni.計画書_居宅_署名欄 = 3
            End If
            PropIni.計画書_居宅_事業所用 = .chk計画書1事業者用.Checked
            PropIni.計画書_居宅_担当者会議出席者捺印 = .chk担当者会議_出席者捺印欄.Checked
            PropRes.Dlg計画書_利用者同意欄の文章 = .txt同意欄文章.Text
            PropRes.印刷設定_居宅サービス計画_枠外作成年月日_未入力でも印刷 = .chk作成年月日_未入力でも印刷する.Checked
        End With
    End Sub
    ''' <summary>
    ''' Reverse of InvokeDlg印刷Screen2Field. A 署名欄 value outside 0–3 leaves both signature checkboxes
    ''' unchanged.
    ''' </summary>
    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()
        With Dlg印刷_居宅サービス計画
            Select Case PropIni.計画書_居宅_署名欄
                Case 0
                    .chk交付者署名.Checked = True
                    .chk利用者同意署名.Checked = True

                Case 1
                    .chk交付者署名.Checked = True
                    .chk利用者同意署名.Checked = False

                Case 2
                    .chk交付者署名.Checked = False
                    .chk利用者同意署名.Checked = True
                Case 3
                    .chk交付者署名.Checked = False
                    .chk利用者同意署名.Checked = False
            End Select
            .chk計画書1事業者用.Checked = PropIni.計画書_居宅_事業所用
            .chk担当者会議_出席者捺印欄.Checked = PropIni.計画書_居宅_担当者会議出席者捺印

            ' Handlers are attached only when the title feature is on, so radio clicks and sheet-1
            ' date changes refresh the title area; when it is off the group is simply disabled.
            If _Is計画書タイトルEnabled = False Then
                .grp計画書タイトル.Enabled = False
            Else
                AddHandler .rdo施設サービス計画書.Click, AddressOf Rdo計画書_Click
                AddHandler .rdo入居.Click, AddressOf Rdo計画書_Click
                AddHandler .rdo入居_予防.Click, AddressOf Rdo計画書_Click
                AddHandler .rdo短期.Click, AddressOf Rdo計画書_Click
                AddHandler .rdo短期_予防.Click, AddressOf Rdo計画書_Click
                AddHandler .cmb対象帳票作成日.SelectedIndexChanged, AddressOf Cmb対象帳票作成日_SelectedIndexChanged

                ' Reads the saved titles once; each later call to Set計画書タイトルエリア reads the fields
                ' again from this record set.
                mAdoObj.GetRs("SELECT [計画書タイトル_入居], [計画書タイトル_入居_介護予防], [計画書タイトル_短期], [計画書タイトル_短期_介護予防] FROM [M_初期値情報]")
                Set計画書タイトルエリア()

            End If

        End With
    End Sub
    ''' <summary>
    ''' Fills the four title boxes with the saved value, or else the edition default. It then picks
    ''' the sheet-1 record for the selected date, shows only the radios that fit the edition and the
    ''' short-stay flag, and checks a default radio. With no date selected it disables the group.
    ''' </summary>
    Private Sub Set計画書タイトルエリア()
        With Dlg印刷_居宅サービス計画
            If .cmb対象帳票作成日.SelectedIndex = -1 Then
                .grp計画書タイトル.Enabled = False
                Exit Sub
            End If
            Dim titleName入居 As String = String.Empty
            Dim titleName入居_予防 As String = String.Empty
            Dim titleName短期 As String = String.Empty
            Dim titleName短期_予防 As String = String.Empty
            titleName入居 = mAdoObj.GetString("計画書タイトル_入居")
            titleName入居_予防 = mAdoObj.GetString("計画書タイトル_入居_介護予防")
            titleName短期 = mAdoObj.GetString("計画書タイトル_短期")
            titleName短期_予防 = mAdoObj.GetString("計画書タイトル_短期_介護予防")
            .txt入居.Text = titleName入居
            If String.IsNullOrEmpty(.txt入居.Text) = True Then
                .txt入居.Text = GetDefaultTitleName_入居()
            End If
            .txt入居_予防.Text = titleName入居_予防
            If String.IsNullOrEmpty(.txt入居_予防.Text) = True Then
                .txt入居_予防.Text = GetDefaultTitleName_入居_予防()
            End If
            .txt短期.Text = titleName短期
            If String.IsNullOrEmpty(.txt短期.Text) = True Then
                .txt短期.Text = GetDefaultTitleName_短期()
            End If
            .txt短期_予防.Text = titleName短期_予防
            If String.IsNullOrEmpty(.txt短期_予防.Text) = True Then
                .txt短期_予防.Text = GetDefaultTitleName_短期_予防()
            End If
            ' PrintTargetData takes precedence; otherwise the combo index indexes 作成状況データリスト, so
            ' the list and the combo items must stay parallel.
            If TypeOf PrintTargetData Is cデータ_施設計画書_計画書1 Then
                mデータ_計画書1 = CType(PrintTargetData, cデータ_施設計画書_計画書1)
            Else

                mデータ_計画書1 = CType(作成状況データリスト(.cmb対象帳票作成日.SelectedIndex), cデータ_施設計画書_計画書1)
            End If

            ' Everything is reset to visible first, because this runs again on each date change
            ' and an earlier hide must not carry over.
            .rdo入居.Visible = True
            .txt入居.Visible = True
            .rdo入居_予防.Visible = True
            .txt入居_予防.Visible = True
            .rdo短期.Visible = True
            .txt短期.Visible = True
            .rdo短期_予防.Visible = True
            .txt短期_予防.Visible = True
            ' The 特養, 老健 and 介護医療院 editions hide 入居; 入居_予防 is additionally hidden for the 地域特定施設
            ' certification.
            If (fc.Is特養版 = True) OrElse (fc.Is老健版 = True) OrElse (fc.Is介護医療院版) Then
                .rdo入居.Visible = False
                .txt入居.Visible = False

            End If
            If (fc.Is特養版 = True) OrElse (fc.Is老健版 = True) OrElse (m認証.Is認証_生活介護版_地域特定施設) OrElse (fc.Is介護医療院版) Then
                .rdo入居_予防.Visible = False
                .txt入居_予防.Visible = False

            End If
            ' Short-stay options appear only when the selected sheet 1 is a short-stay plan, and
            ' 特定施設 hides 短期_予防 in all cases.
            If mデータ_計画書1.Is短期入所療養介護計画 = False Then
                .rdo短期.Visible = False
                .txt短期.Visible = False

            End If
            If m認証.Is認証_生活介護版_特定施設 = True Then
                .rdo短期_予防.Visible = False
                .txt短期_予防.Visible = False

            Else
                If mデータ_計画書1.Is短期入所療養介護計画 = False Then
                    .rdo短期_予防.Visible = False
                    .txt短期_予防.Visible = False
                End If

            End If

            ' The default choice is 短期 for a short-stay plan, otherwise 入居 for GH or 特定施設,
            ' otherwise the fixed facility title. The handler is called directly so the matching
            ' text box is enabled as on a user click.
            If mデータ_計画書1.Is短期入所療養介護計画 = True Then
                .rdo短期.Checked = True
                Rdo計画書_Click(.rdo短期, Nothing)
            Else
                If m認証.Is認証_生活介護版_GH = True OrElse m認証.Is認証_生活介護版_特定施設 = True Then
                    .rdo入居.Checked = True
                    Rdo計画書_Click(.rdo入居, Nothing)


                Else
                    .rdo施設サービス計画書.Checked = True
                    Rdo計画書_Click(.rdo施設サービス計画書, Nothing)

                End If

            End If


        End With

    End Sub

    ''' <summary>
    ''' Defaults are used only when the saved title is empty. For other certifications the result is
    ''' empty, which blocks OK if that radio is chosen.
    ''' </summary>
    Private Function GetDefaultTitleName_入居() As String
        If m認証.Is認証_生活介護版_GH = True Then
            Return "認知症対応型共同生活介護計画"
        ElseIf m認証.Is認証_生活介護版_特定施設 = True Then
            Return "特定施設サービス計画"
        Else
            Return ""
        End If
    End Function
    Private Function GetDefaultTitleName_入居_予防() As String
        If m認証.Is認証_生活介護版_GH = True Then
            Return "介護予防認知症対応型共同生活介護計画"
        ElseIf m認証.Is認証_生活介護版_特定施設 = True Then
            Return "介護予防特定施設サービス計画"
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Certification is checked before edition, and the first matching branch wins, so a GH
    ''' certification overrides the edition.
    ''' </summary>
    Private Function GetDefaultTitleName_短期() As String
        If m認証.Is認証_生活介護版_GH = True Then
            Return "認知症対応型共同生活介護（短期利用型）計画"
        ElseIf m認証.Is認証_生活介護版_特定施設 = True Then
            Return "特定施設（短期利用型）サービス計画"
        ElseIf fc.Is特養版 Then
            Return "短期入所生活介護サービス計画書"
        ElseIf fc.Is老健版 Then
            Return "短期入所療養介護サービス計画書"
        ElseIf fc.Is介護医療院版 Then
            Return "短期入所医療院サービス計画書"
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Has no 特定施設 branch; the 短期_予防 radio is hidden for that certification anyway.
    ''' </summary>
    Private Function GetDefaultTitleName_短期_予防() As String
        If m認証.Is認証_生活介護版_GH = True Then
            Return "介護予防認知症対応型共同生活介護（短期利用型）計画"
        ElseIf fc.Is特養版 Then
            Return "介護予防短期入所生活介護サービス計画書"
        ElseIf fc.Is老健版 Then
            Return "介護予防短期入所療養介護サービス計画書"
        ElseIf fc.Is介護医療院版 Then
            Return "介護予防短期入所医療院サービス計画書"
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Disables all four text boxes, then enables only the one paired with the sender by control
    ''' Name. The fixed-title radio leaves all four disabled, and the sender must be a RadioButton.
    ''' </summary>
    Private Sub Rdo計画書_Click(sender As Object, e As EventArgs)
        Dim selectRdo As RadioButton
        With Dlg印刷_居宅サービス計画
            .txt入居.Enabled = False
            .txt入居_予防.Enabled = False
            .txt短期.Enabled = False
            .txt短期_予防.Enabled = False

            selectRdo = CType(sender, RadioButton)
            Select Case selectRdo.Name
                Case "rdo入居"
                    .txt入居.Enabled = True
                Case "rdo入居_予防"
                    .txt入居_予防.Enabled = True
                Case "rdo短期"
                    .txt短期.Enabled = True
                Case "rdo短期_予防"
                    .txt短期_予防.Enabled = True
            End Select

        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the title area for the newly selected sheet 1.
    ''' </summary>
    Private Sub Cmb対象帳票作成日_SelectedIndexChanged(sender As Object, e As EventArgs)
        Set計画書タイトルエリア()
    End Sub


    Protected Overrides ReadOnly Property 印刷ドキュメント名 As String
        Get
            Return "施設サービス計画"
        End Get
    End Property

    ''' <summary>
    ''' 各印刷クラスの作成状況リストに表示されるコンボデータを作成
    ''' </summary>
    ''' <param name="TargetData">計画書1のみ</param>
    Protected Overrides Function make作成状況リストcombodata(TargetData As cデータ_基本) As cComboData
        Dim K1data As cデータ_施設計画書_計画書1 = CType(TargetData, cデータ_施設計画書_計画書1)
        ' Item text is the plan number padded to two digits plus the change date in Japanese era
        ' form; for example, number 3 gives "03 " followed by the date. The internal key is
        ' FK_計画_基準, and TargetData must be sheet-1 data for the cast to succeed.
        Return New cComboData(Format(K1data.計画書番号, "0#") & " " & fc.d日付関係.和暦YMD(K1data.S計画変更日, False), K1data.FK_計画_基準)
    End Function
    ''' <summary>
    ''' Checks the user, the sheet-1 selection and, when enabled, a non-empty title before the base
    ''' handler prints; the titles are saved after it returns.
    ''' </summary>
    Protected Overrides Sub Dlg印刷_btnOK_Click(sender As Object, e As EventArgs)
        If mFK_利用者 = "" Then
            MsgBox("利用者が選択されていません。")
            Exit Sub
        End If
        With Dlg印刷_居宅サービス計画
            If .cmb対象帳票作成日.SelectedIndex = -1 Then
                MsgBox("計画書(1)が選択されていません。")
                Exit Sub
            End If
        End With
        If _Is計画書タイトルEnabled = True Then
            If String.IsNullOrEmpty(GetTitleName) Then
                MsgBox("「計画書タイトル」が入力されていません。")
                Exit Sub
            End If
        End If
        MyBase.Dlg印刷_btnOK_Click(sender, e)
        With Dlg印刷_居宅サービス計画
            If _Is計画書タイトルEnabled = True Then

                ' Only the first row of M_初期値情報 is updated; Exit For stops after it.
                For Each Row As cAdo In New SelectUpdate("M_初期値情報", "", Nothing)
                    Row.SetString("計画書タイトル_入居", .txt入居.Text)
                    Row.SetString("計画書タイトル_入居_介護予防", .txt入居_予防.Text)
                    Row.SetString("計画書タイトル_短期", .txt短期.Text)
                    Row.SetString("計画書タイトル_短期_介護予防", .txt短期_予防.Text)
                    Row.Update()
                    Exit For
                Next
            End If
        End With


    End Sub

    ''' <summary>
    ''' For this print type, the consent text maps to the 計画書2 field of the cached initial values.
    ''' </summary>
    Protected Overrides Property 初期値情報_利用者同意欄文章 As String
        Get
            Return mCashManager.m初期値情報.計画書2_利用者同意欄文章
        End Get
        Set(value As String)
            mCashManager.m初期値情報.計画書2_利用者同意欄文章 = value
        End Set
    End Property

    Protected Overrides ReadOnly Property 利用者同意欄文章_フィールド名 As String
        Get
            Return "計画書2_利用者同意欄文章"
        End Get
    End Property

    ''' <summary>
    ''' Fallback consent sentence used when no text has been set.
    ''' </summary>
    Protected Overrides ReadOnly Property 利用者同意欄文章_未設定時文字列 As String
        Get
            Return "上記の内容について交付及び説明を受け同意いたします。"
        End Get
    End Property
End Class
''' <summary>
''' Variant for sheets 1–3: always landscape, with its own dialog and an optional title feature.
''' </summary>
Public Class c印刷_サービス計画_施設サービス計画_1_2_3 : Inherits Abstract印刷_サービス計画_施設サービス計画
    Private ItsDlg印刷_居宅サービス計画 As Dlg印刷_サービス計画_施設サービス計画_1_2_3
    Public Sub New(ParentFom As Form, argFK_利用者 As String, argArray作成状況リスト() As cデータ_基本, argSelected作成状況リストIndex As Integer, arg印刷方向 As 印刷_方向, argTargetデータ As cデータ_基本, argKeyOf関連データ As Integer, Optional argIs計画書タイトルEnabled As Boolean = False)
        MyBase.New(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
        ' Assigned after MyBase.New returns, so anything the base constructor runs still sees
        ' False.
        _Is計画書タイトルEnabled = argIs計画書タイトルEnabled
    End Sub
    Protected Overrides ReadOnly Property Its印刷方向 As 印刷_方向
        Get
            Return 印刷_方向.横
        End Get
    End Property
    ''' <summary>
    ''' Until this runs, Dlg印刷_居宅サービス計画 returns Nothing.
    ''' </summary>
    Protected Overrides Sub Create印刷Dialog()
        ItsDlg印刷_居宅サービス計画 = New Dlg印刷_サービス計画_施設サービス計画_1_2_3

    End Sub
    Public Overrides ReadOnly Property Dlg印刷_居宅サービス計画 As AbstractDlg印刷_サービス計画_施設サービス計画
        Get
            Return ItsDlg印刷_居宅サービス計画
        End Get
    End Property

End Class
''' <summary>
''' Variant for sheets 4–6: the orientation and the group caption come from the caller, and a second
''' combo lists the detail records.
''' </summary>
Public Class c印刷_サービス計画_施設サービス計画_4_5_6 : Inherits Abstract印刷_サービス計画_施設サービス計画
    Private m印刷対象帳票名 As String
    ''' <summary> 4,5,6用紙の計画書作成状況リスト配列 </summary>
    Private m詳細作成状況リスト() As cデータ_基本
    Private m印刷方向 As 印刷_方向
    Private ItsDlg印刷_居宅サービス計画 As Dlg印刷_サービス計画_施設サービス計画_4_5_6
    Public Sub New(argm印刷対象帳票名 As String, ParentFom As Form, argFK_利用者 As String,
                   argArray計画書1作成状況リスト() As cデータ_基本, argSelected作成状況リストIndex As Integer,
                   arg印刷方向 As 印刷_方向, argTargetデータ As cデータ_基本, argKeyOf関連データ As Integer, array詳細作成状況リスト() As cデータ_基本)
        MyBase.New(ParentFom, argFK_利用者, argArray計画書1作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
        m詳細作成状況リスト = array詳細作成状況リスト
        m印刷対象帳票名 = argm印刷対象帳票名
        m印刷方向 = arg印刷方向
    End Sub

    Protected Overrides ReadOnly Property Its印刷方向 As 印刷_方向
        Get
            Return m印刷方向
        End Get
    End Property

    Protected Overrides Sub Create印刷Dialog()
        ItsDlg印刷_居宅サービス計画 = New Dlg印刷_サービス計画_施設サービス計画_4_5_6

    End Sub
    Public Overrides ReadOnly Property Dlg印刷_居宅サービス計画 As AbstractDlg印刷_サービス計画_施設サービス計画
        Get
            Return ItsDlg印刷_居宅サービス計画
        End Get
    End Property
    ''' <summary>
    ''' 初期Controlセット
    ''' </summary>
    ''' <remarks>以下の項目を実行する
    ''' ・印刷ダイアログ画面の表示制御以外のセット項目
    '''</remarks>
    Protected Overrides Sub InvokeLoad時Controlセット()
        Dim i As Integer
        For i = 0 To 作成状況データリスト.Length - 1
            ' Before the base setup, finds the sheet-1 entry whose 計画書番号 equals the target's
            ' my計画書番号 and selects it; if none matches, the constructor's index stays.
            ' PrintTargetData must be a 4–6 record and every list entry must be sheet-1 data.
            If CType(作成状況データリスト(i), cデータ_施設計画書_計画書1).計画書番号 = CType(PrintTargetData, Abstractデータ_サービス計画_施設サービス計画_4_5_6).my計画書番号 Then
                mSelected作成状況リストIndex = i
                Exit For
            End If
        Next

        ' The base setup runs after the index is fixed, so it uses the matched sheet-1 row.
        MyBase.InvokeLoad時Controlセット()
        With ItsDlg印刷_居宅サービス計画
            .gb詳細_作成日.Text = m印刷対象帳票名
            make詳細作成状況ComboList()
        End With
    End Sub

    ''' <summary>
    ''' 詳細作成状況に一覧セット
    ''' </summary>
    Private Sub make詳細作成状況ComboList()
        Dim data As Abstractデータ_サービス計画_施設サービス計画_4_5_6
        Dim work As cComboData

        ' Rebuilds the detail combo from each record's own item, then selects the item whose 内部キー
        ' equals the target's 更新キー; with duplicates, the last match stays selected.
        With ItsDlg印刷_居宅サービス計画.cmb詳細_作成日
            .Items.Clear()
            For Each data In m詳細作成状況リスト
                .Items.Add(data.CreateComboDataBy計画書毎())
            Next

            For Each work In .Items
                If work.内部キー = PrintTargetData.更新キー Then
                    .SelectedItem = work
                End If
            Next
        End With
    End Sub

End Class

''' <summary>
''' A screen controller for the table named in DB_TBL_NAME, with its data class cデータ_R4_7_総合計画書1
''' below it. The constructor creates the form, wires its handlers, builds the control list from the
''' form and creates mData from that list. InvokeMakeList loads this table's rows and the matching
''' 総合計画書2 rows for the selected user. Each combo label takes its date from the 総合計画書2 row that
''' shares PK_作成ID_入所後. After the base class fills the screen, the assessment labels are read from
''' the ICF assessment row with the same PK_作成ID_入所後. Any change in a text box's size re-stacks the
''' group boxes from top to bottom.
''' </summary>
Public Class cR4_7_総合計画書1
    Inherits c島村_画面_基本_パターン01

    ''' <summary>
    ''' Most members here dereference this form, so they fail once クライアントForm_Nothing has cleared
    ''' it.
    ''' </summary>
    Private WithEvents クライアントForm As fR4_7_総合計画書1

    Public Const DB_TBL_NAME As String = "T_施設利用管理_R4_7_総合計画書1"

    Private mData As cデータ_R4_7_総合計画書1
    Private mView計画書2List() As cデータ_R4_8_総合計画書2
    Private mScroll移動ポイント() As Integer

    Public overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property

    Sub New()

        Me.クライアントForm = New fR4_7_総合計画書1()

        ' This one-element array holds only the vertical page button and is assigned before the
        ' control list is built below.
        m無視するコントロール = New Control(0) {}
        m無視するコントロール(0) = Me.クライアントForm.MyR4_verticalPageButtion1

        ' Handler wiring reads controls from the form, so it must come after the form is created.
        AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The same control list feeds both the context menus and mData, so mData's items
        ' correspond to this form's controls.
        Dim cItemList As List(Of cItemData) = MyBase.CreateControlList()
        SetContextMenu(cR4_7_総合計画書1.DB_TBL_NAME, cItemList)
        mData = New cデータ_R4_7_総合計画書1(cItemList, DB_TBL_NAME)
    End Sub

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Single quotes in the user key are doubled to keep the SQL literal intact; for example,
        ' O'Neil becomes 'O''Neil'. Rows are ordered by 個人作成番号, newest first.
        mViewList = cデータ_基本.MakeList(Of cデータ_R4_7_総合計画書1)(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[個人作成番号] desc", "")
        ' The 総合計画書2 rows use the same user filter and are loaded before the base call so that
        ' InvokeMakeListData can look up their dates.
        mView計画書2List = cデータ_基本.MakeList(Of cデータ_R4_8_総合計画書2)("T_施設利用管理_R4_8_総合計画書2", String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[個人作成番号] desc", "")

        MyBase.InvokeMakeList(, , , , , )

    End Sub
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As FCLib.cComboData
        Dim c計画書1 As cデータ_R4_7_総合計画書1 = d
        Dim worked日付 As Date
        Dim tmp As cデータ_R4_8_総合計画書2
        ' The first 総合計画書2 row with the same PK_作成ID_入所後 supplies the date; if none matches,
        ' worked日付 keeps Date's default value.
        For Each tmp In mView計画書2List
            If tmp.PK_作成ID_入所後 = c計画書1.PK_作成ID_入所後 Then
                worked日付 = tmp.作成日
                Exit For
            End If
        Next
        ' The label is the number formatted as "0#", then "ID" with FK_作成ID_入所前, then the
        ' Japanese-era date, joined by full-width spaces. For example, 個人作成番号 3 gives "03" and 12
        ' gives "12". The item's value is 更新キー.
        Return New FCLib.cComboData(Format(c計画書1.個人作成番号, "0#") & "　ID" & c計画書1.FK_作成ID_入所前 & "　" & cBrivariaMethods.Get和暦YMD_Null文字返却(worked日付), c計画書1.更新キー)


    End Function
    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date _
                                                                            , ByVal NewK1Data As cデータ_計画書_計画書1 _
                                                                            , ByVal NewService As String _
                                                                            , ByVal Newひな型 As cデータ_日常業務_日誌_基本 _
                                                                            , ByVal NewSisetuK1Data As cデータ_施設計画書_計画書1)

        mData.作成基準日 = NewDate
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        ' The ICF assessment's save made this sheet's row of each series: a new record is the row of the series shown, of the intake chosen in the dialog (as the assessment's own).
        mData.FK_作成ID_入所前 = d島村_新規作成_基本Dlg.新規R4_作成ID
        ' The combo's SelectedIndex is used directly as an index into mViewList, so the combo
        ' items and mViewList must stay in the same order. With no selection (-1), the key fields
        ' are left unchanged.
        If 0 <= 画面_DataSelectList.SelectedIndex Then
            With CType(mViewList(画面_DataSelectList.SelectedIndex), cデータ_R4_7_総合計画書1)
                mData.更新キー = .更新キー : mData.PK_作成ID_入所後 = .PK_作成ID_入所後 : mData.個人作成番号 = .個人作成番号
            End With
        End If


    End Sub
    Public Overrides Sub 新規作成のデータ複写後の処理()

        With クライアントForm
            ' Resets the base date after the copy, so the new record does not keep the 作成基準日 of
            ' the data it was copied from.
            mData.作成基準日 = NewDate

        End With
    End Sub

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With クライアントForm
            ' These ten text boxes can grow, and a size change in any of them triggers a full
            ' re-layout of the column.
            Dim txtBOX() As TransTextbox = {.txt1_原因疾患, .txt2_発症及び経過, _
                .txt4_介護, .txt5_リハビリ, .txt6_医師, .txt7_看護, .txt8_栄養, .txt9_支援相談員, _
                .txt10_意向, .txt11_援助方針 _
            }
            For Each txtBOX1 As TransTextbox In txtBOX
                AddHandler txtBOX1.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged
            Next

            AddHandler .MyR4_verticalPageButtion1._My移動Click, AddressOf クライアントForm_MyScrollButton_Click
        End With
    End Sub
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)

        ' Combos without a Tag are left untouched; otherwise the Tag is matched by substring and
        ' the first matching branch wins.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Return

        Dim comboType As String = CType(combo.Tag, String)

        Dim tmp担当者 As cデータ_ログイン
        With combo
            ' A Tag such as "チームアセスメント_介護_担当キー" contains "介護" but not "要介護", so it falls through
            ' to the "キー" staff branch.
            If InStr(comboType, "要介護") > 0 Then
                .Items.Clear()
                .Items.Add(New FCLib.cComboData("", ""))
                .Items.Add(New FCLib.cComboData("要支援１", "要支援１"))
                .Items.Add(New FCLib.cComboData("要支援２", "要支援２"))
                .Items.Add(New FCLib.cComboData("要介護１", "要介護１"))
                .Items.Add(New FCLib.cComboData("要介護２", "要介護２"))
                .Items.Add(New FCLib.cComboData("要介護３", "要介護３"))
                .Items.Add(New FCLib.cComboData("要介護４", "要介護４"))
                .Items.Add(New FCLib.cComboData("要介護５", "要介護５"))
            ElseIf InStr(comboType, "認知症") > 0 Then
                .Items.Add(New FCLib.cComboData("", ""))
                .Items.Add(New FCLib.cComboData("不明", "不明"))
                .Items.Add(New FCLib.cComboData("自立", "自立"))
                .Items.Add(New FCLib.cComboData("Ⅰ", "Ⅰ"))
                .Items.Add(New FCLib.cComboData("Ⅱa", "Ⅱa"))
                .Items.Add(New FCLib.cComboData("Ⅱb", "Ⅱb"))
                .Items.Add(New FCLib.cComboData("Ⅲa", "Ⅲa"))
                .Items.Add(New FCLib.cComboData("Ⅲb", "Ⅲb"))
                .Items.Add(New FCLib.cComboData("Ⅳ", "Ⅳ"))
                .Items.Add(New FCLib.cComboData("Ｍ", "Ｍ"))
            ElseIf InStr(comboType, "障害老人自立度") > 0 Then
                .Items.Add(New FCLib.cComboData("", ""))
                .Items.Add(New FCLib.cComboData("不明", "不明"))
                .Items.Add(New FCLib.cComboData("自立", "自立"))
                .Items.Add(New FCLib.cComboData("Ｊ１", "Ｊ１"))
                .Items.Add(New FCLib.cComboData("Ｊ２", "Ｊ２"))
                .Items.Add(New FCLib.cComboData("Ａ１", "Ａ１"))
                .Items.Add(New FCLib.cComboData("Ａ２", "Ａ２"))
                .Items.Add(New FCLib.cComboData("Ｂ１", "Ｂ１"))
                .Items.Add(New FCLib.cComboData("Ｂ２", "Ｂ２"))
                .Items.Add(New FCLib.cComboData("Ｃ１", "Ｃ１"))
                .Items.Add(New FCLib.cComboData("Ｃ２", "Ｃ２"))

            ElseIf InStr(comboType, "キー") > 0 Then

                .Items.Clear()
                .Items.Add(New FCLib.cComboData("", ""))
                ' Staff come from the cached list; empty entries and entries with IsYuko False are
                ' skipped. Each item shows the 氏名 and stores the SyokuinCode.
                For Each tmp担当者 In mCashManager.mSyokuinJoho
                    If tmp担当者 Is Nothing Then
                        Continue For
                    End If
                    If tmp担当者.IsYuko = False Then
                        Continue For
                    End If
                    ' These checks run in order, so "担当CW" is tested before the broader "介護". The
                    ' doctor branch accepts either 施設長 or 医師.
                    If InStr(comboType, "ケアマネージャー") > 0 Then
                        If tmp担当者.職種_介護支援専門員 Then
                            .Items.Add(New FCLib.cComboData(tmp担当者.氏名, tmp担当者.SyokuinCode))
                        End If
                    ElseIf InStr(comboType, "担当CW") > 0 Then
                        If tmp担当者.職種_支援相談員 Then
                            .Items.Add(New FCLib.cComboData(tmp担当者.氏名, tmp担当者.SyokuinCode))
                        End If
                    ElseIf InStr(comboType, "介護") > 0 Then
                        If tmp担当者.職種_介護員 Then
                            .Items.Add(New FCLib.cComboData(tmp担当者.氏名, tmp担当者.SyokuinCode))
                        End If
                    ElseIf InStr(comboType, "リハビリ") > 0 Then
                        If tmp担当者.職種_療法士 Then
                            .Items.Add(New FCLib.cComboData(tmp担当者.氏名, tmp担当者.SyokuinCode))
                        End If
                    ElseIf InStr(comboType, "医師") > 0 Then
                        If tmp担当者.職種_施設長 Or tmp担当者.職種_医師 Then
                            .Items.Add(New FCLib.cComboData(tmp担当者.氏名, tmp担当者.SyokuinCode))
                        End If
                    ElseIf InStr(comboType, "看護") > 0 Then
                        If tmp担当者.職種_看護師 Then
                            .Items.Add(New FCLib.cComboData(tmp担当者.氏名, tmp担当者.SyokuinCode))
                        End If
                    ElseIf InStr(comboType, "栄養") > 0 Then
                        If tmp担当者.職種_管理栄養士 Then
                            .Items.Add(New FCLib.cComboData(tmp担当者.氏名, tmp担当者.SyokuinCode))
                        End If

                    ElseIf InStr(comboType, "支援相談員") > 0 Then
                        If tmp担当者.職種_支援相談員 Then
                            .Items.Add(New FCLib.cComboData(tmp担当者.氏名, tmp担当者.SyokuinCode))
                        End If
                    End If
                Next

            End If
        End With

    End Sub
    ''' <summary>
    ''' Places igb2 10 pixels below igb1 and sizes it to the text box's bottom plus 5 pixels. For
    ''' example, igb1 with Top 20 and Height 100 puts igb2 at Top 130. A text box at Top 15 with
    ''' Height 60 makes igb2 80 high.
    ''' </summary>
    Private Sub Set行拡大サイズ(ByVal igb1 As GroupBox _
                                , ByVal igb2 As GroupBox _
                                , ByVal iText As TransTextbox)

        igb2.Top = igb1.Top + igb1.Height + 10

        igb2.Height = iText.Top + iText.Height + 5

    End Sub

    ''' <summary>
    ''' Each Top is computed from the previous block's freshly set Top and Height, so the statements
    ''' must keep this top-down order. gb1_基本情報 itself is never moved.
    ''' </summary>
    Private Sub クライアントForm_txtboxSizeChanged(sender As System.Object, e As System.EventArgs)
        With クライアントForm
            Set行拡大サイズ(.gb1_基本情報, .gb2_原因疾患, .txt1_原因疾患)
            Set行拡大サイズ(.gb2_原因疾患, .gb3_発症及び経過, .txt2_発症及び経過)

            ' The assessment heading sits between the 発症及び経過 group and the team-assessment groups,
            ' with the same 10-pixel gap.
            .lblアセスメント.Top = .gb3_発症及び経過.Top + .gb3_発症及び経過.Height + 10

            .gb5_介護.Top = .lblアセスメント.Top + .lblアセスメント.Height + 10
            .gb5_介護.Height = .txt4_介護.Top + .txt4_介護.Height + 5

            .gb6_リハビリ.Top = .gb5_介護.Top + .gb5_介護.Height + 10
            .gb6_リハビリ.Height = .txt5_リハビリ.Top + .txt5_リハビリ.Height + 5

            .gb7_医師.Top = .gb6_リハビリ.Top + .gb6_リハビリ.Height + 10
            .gb7_医師.Height = .txt6_医師.Top + .txt6_医師.Height + 5

            .gb8_看護.Top = .gb7_医師.Top + .gb7_医師.Height + 10
            .gb8_看護.Height = .txt7_看護.Top + .txt7_看護.Height + 5

            .gb9_栄養.Top = .gb8_看護.Top + .gb8_看護.Height + 10
            .gb9_栄養.Height = .txt8_栄養.Top + .txt8_栄養.Height + 5

            .gb10_支援相談員.Top = .gb9_栄養.Top + .gb9_栄養.Height + 10
            .gb10_支援相談員.Height = .txt9_支援相談員.Top + .txt9_支援相談員.Height + 5

            .gb11_意向.Top = .gb10_支援相談員.Top + .gb10_支援相談員.Height + 10
            .gb11_意向.Height = .txt10_意向.Top + .txt10_意向.Height + 5

            .gb12_援助方針.Top = .gb11_意向.Top + .gb11_意向.Height + 10
            .gb12_援助方針.Height = .txt11_援助方針.Top + .txt11_援助方針.Height + 5


        End With
    End Sub

    Public Overrides Sub InvokeData2Screen()
        ' The base class fills the screen first. These three labels are then filled from the ICF
        ' assessment row whose PK_作成ID_入所後 matches the current record.
        MyBase.InvokeData2Screen()
        Dim data As cデータ_R4_6_ICFアセスメント
        Dim frm As fR4_7_総合計画書1

        frm = クライアントForm

        data = New cデータ_R4_6_ICFアセスメント

        data.LoadData("T_施設利用管理_R4_6_ICFアセスメント", String.Format("[PK_作成ID_入所後] = '{0}'", mData.PK_作成ID_入所後))

        frm.lbl障害自立度.Text = data.障害老人自立度
        frm.lbl認知症自立度.Text = data.認知症自立度
        frm.lbl要介護度.Text = data.要介護度

    End Sub


    Private Sub クライアントForm_MyScrollButton_Click(sender As Object, e As EventArgs)
        With クライアントForm
            .Panel1.AutoScrollPosition = Point.Empty ' Mono places a section inside Panel2 right only from the top
            ' Scrolls to whichever control the page button currently exposes as its Scrollポイント.
            .Panel1.ScrollControlIntoView(.MyR4_verticalPageButtion1.Scrollポイント)
        End With
    End Sub


End Class

''' <summary>
''' Holds one record of the 総合計画書1 table in public fields, which MyPublicFieldList collects by
''' reflection.
''' </summary>
Public Class cデータ_R4_7_総合計画書1
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public PK_作成ID_入所後 As String
    Public 作成基準日 As Date
    Public 個人作成番号 As Integer
    Public FK_作成ID_入所前 As String


    Public 障害老人自立度 As String
    Public 認知症自立度 As String
    Public 要介護度 As String
    Public 認定有効期間開始 As Date
    Public 認定有効期間終了 As Date

    Public ケアマネージャー_キー As String
    Public 担当CW_キー As String


    Public 原因疾患 As String
    Public 発症及び経過 As String

    Public 入所後の経過 As String


    Public チームアセスメント_介護 As String
    Public チームアセスメント_介護_担当キー As String

    Public チームアセスメント_リハビリ As String
    Public チームアセスメント_リハビリ_担当キー As String

    Public チームアセスメント_医師 As String
    Public チームアセスメント_医師_担当キー As String

    Public チームアセスメント_看護 As String
    Public チームアセスメント_看護_担当キー As String

    Public チームアセスメント_栄養 As String
    Public チームアセスメント_栄養_担当キー As String

    Public チームアセスメント_支援相談員 As String
    Public チームアセスメント_支援相談員_担当キー As String


    Public 利用者及び家族の意向 As String

    Public 総合的な援助の方針 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    Sub New()
        ' The parameterless form passes no item list and the fixed table name. MyPublicFieldList
        ' uses it to obtain an instance for reflection.
        Me.New(Nothing, "T_施設利用管理_R4_7_総合計画書1")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' The four key fields are passed by name, so these strings must match the field names
        ' declared above.
        ModifyList("FK_利用者")
        ModifyList("PK_作成ID_入所後")
        ModifyList("個人作成番号")
        ModifyList("FK_作成ID_入所前")


    End Sub

    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        Dim ret_bl As Boolean

        ' The base loader's result is returned as is: False on failure and True otherwise.
        ret_bl = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)

        If ret_bl = False Then
            Return ret_bl
        End If

        ret_bl = True

        Return ret_bl
    End Function

    ''' <summary>
    ''' Starts as an empty array, so UBound is -1 and the first read fills it by reflection. The
    ''' result is shared by all instances.
    ''' </summary>
    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cデータ_R4_7_総合計画書1).GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property

End Class

' Dialog controller for the insurance certificate list. The constructor builds the form, wires the
' buttons, creates the data and fills the controls itself. The preview button copies every choice
' into the shared fields that c印刷_被保険者証一覧.Exec被保険者証一覧印刷 filters and sorts by. It also saves both
' exclusion check boxes to PropIni, and InitContorols reads them back on the next opening.
Imports FCLib
Public Class c印刷ダイアログ_被保険者証一覧

    Inherits c画面_基本_XXリストなし
    Public WithEvents クライアントForm As d被保険者証一覧印刷
    Public mData As c印刷_被保険者証一覧
    Private mIs初期化中 As Boolean = True

    Sub New()
        クライアントForm = New d被保険者証一覧印刷

        AddHandler_Sub()

        mData = New c印刷_被保険者証一覧
        クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本

        Return mData

    End Function

    Public Overrides Function Getフォーム_クライアント() As Form

        Return クライアントForm

    End Function

    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

        Dim dt As c印刷_被保険者証一覧 = Me.mData

        Run.利用者一覧リスト付き_ダイアログ_戻り値 = FCLib.en.吹き出し_戻り値.戻る
        Return True

    End Function

    Public Overrides Sub クライアントForm_Nothing()

        クライアントForm = Nothing

    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()

        With クライアントForm
            Call InitContorols()
        End With
    End Sub

    Private Sub AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
            AddHandler .OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
        End With

    End Sub

    Private Sub クライアントForm_プレビューボタンClick(sender As Object, e As EventArgs)
        With クライアントForm

            c印刷_被保険者証一覧.Isソート順_氏名 = .RadioButton1.Checked
            c印刷_被保険者証一覧.印刷日付 = .MyDate1._My日付
            PropRes.DlgPrintBusu = .ComboBox1.SelectedIndex + 1
            c印刷_被保険者証一覧.Is開始日付指定 = .radio開始年月.Checked
            c印刷_被保険者証一覧.Is終了日付指定 = .radio終了年月.Checked

            ' With no selected item, 指定年月日 keeps its earlier shared value. It is only used when a
            ' start or end month is chosen.
            If .ComboBox2.SelectedItem IsNot Nothing Then
                Dim d As cComboData = CType(.ComboBox2.SelectedItem, cComboData)
                ' The key is CStr of a month-end Date, so DateJp.CDate reads it back to that day.
                c印刷_被保険者証一覧.指定年月日 = DateJp.CDate(d.内部キー)
            End If

            c印刷_被保険者証一覧.Is無効の利用者を印刷しない = .chk無効利用者を印刷しない.Checked
            PropIni.Is印刷_被保険者証_無効利用者を印刷しない = .chk無効利用者を印刷しない.Checked

            c印刷_被保険者証一覧.Is死亡した利用者を印刷しない = .chk死亡した利用者を印刷しない.Checked
            PropIni.Is印刷_被保険者証_死亡した利用者を印刷しない = .chk死亡した利用者を印刷しない.Checked

            c印刷_被保険者証一覧.Is3ヶ月後以内に終了する利用者のみ印刷する = .radio3ヶ月後以内に終了する利用者のみ印刷する.Checked

        End With

        Run.利用者一覧リスト付き_ダイアログ_戻り値 = FCLib.en.吹き出し_戻り値.戻る
        Call クライアントForm_キャンセルボタンClick(Nothing, Nothing)

    End Sub

    Private Sub クライアントForm_キャンセルボタンClick(sender As Object, e As EventArgs)
        クライアントForm.Close()

    End Sub

    Sub InitContorols()

        mIs初期化中 = False
        With クライアントForm
            .ComboBox1.SelectedIndex = 0

            Dim d As Date = fc.d日付関係.当日

            .MyDate1._My日付 = d

            ' A day of 0 in DateSerial gives the last day of the month before. From May,
            ' Month(d)+24 is 29, so d becomes the last day of April two years later, 23 months
            ' ahead.
            d = DateSerial(Year(d), Month(d) + 24, 0)

            .ComboBox2.BeginUpdate()
            With .ComboBox2.Items
                .Clear()
                Dim c As cComboData
                ' Gives 49 items, newest first. Each step goes back to the previous month's end,
                ' so the list runs from 23 months ahead to 25 months back.
                For n As Integer = 0 To 48
                    c = New cComboData(fc.d日付関係.和暦YM(d), CStr(d))
                    .Add(c)
                    d = DateSerial(Year(d), Month(d), 0)
                Next
            End With
            .ComboBox2.EndUpdate()

            ' Restores the exclusion choices saved by the last preview.
            .chk無効利用者を印刷しない.Checked = PropIni.Is印刷_被保険者証_無効利用者を印刷しない
            .chk死亡した利用者を印刷しない.Checked = PropIni.Is印刷_被保険者証_死亡した利用者を印刷しない

        End With

    End Sub


End Class

' Prepares the room-reservation balloon form when it opens and guards its delete button. The
' opening routine hides unused fields and initialises the calendars, history lists and gender
' combo. It then picks the default residence type from the stored bed type, or from the room's bed
' categories, and builds a deduplicated list of office names from the cached offices. The base
' display routine runs last. Deleting first checks a permission, asks for confirmation only on
' confirmed reservations, and then hands the deletion to the base class.
Imports FCLib
Imports 施設版.cCashJigyosyo

Partial Public Class cV4_吹き出し_New予約_部屋
    Inherits cV4_吹き出し_予約_共通

    ''' <summary>
    ''' フォーム固有処理の共通中継地点。
    ''' 意味合い的にはフォームロード時と思ってOK。
    ''' 標準処理は最後に必ず Call する。
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Every later step assumes the client form is this concrete type.
        Dim frm As f吹き出し_New部屋予約 = Me.クライアントForm
        frm.Label3.Visible = False       '予約担当者
        frm.hist予約担当者.Visible = False  '予約担当者
        frm.Label4.Visible = False       '対象期間
        frm.date予約有効期限.Visible = False    '対象期間

        ' The insurer panel is hidden only when both the edition flag and the ini debug flag are
        ' set.
        If fc.Is生活介護版 Then
            If PropIni.IsDebug_特定施設_自立利用者対応 Then
                '使用しない
                frm.zBase保険者情報.Visible = False 'フォーム項目が消えたからか、コントロールが自動でコンストラクタのインスタンス生成時に作られない…
            End If
        End If

        ' Runs after the fields above are hidden and before the With block sets up the remaining
        ' controls.
        Me.InitContorols()

        With frm
            .dateカレンダー_開始日.Visible = True
            .dateカレンダー_開始日._MyIs日付複数選択可 = False
            .dateカレンダー_終了日.Visible = True
            .dateカレンダー_終了日._MyIs日付複数選択可 = False

            .histケアマネ氏名._Myデータ読込み("")
            .hist居宅介護支援事業所名._Myデータ読込み("")
            .hist予約担当者._Myデータ読込み("")

            .chk氏名を直接入力.Checked = False

            Dim cmb As ComboBox
            cmb = .cmb性別
            cmb.Items.Add(New cComboData("不明", "不明"))
            cmb.Items.Add(New cComboData("男性", "男性"))
            cmb.Items.Add(New cComboData("女性", "女性"))
            ' Index 0 makes "不明" the default gender.
            cmb.SelectedIndex = 0
            cmb = Nothing

            .chk予約確定.Checked = Me.mData.予約確定フラグ

            '居住の種類（[A]個室 or [B]多床室初期設定処理）--------------------------------------------------------------start

            Dim is初期_多床室 As Boolean = False

            'ベッド区分１が多床のもので開かれた場合は、多床室としての初期状態で開かれる
            '部屋情報にベッド区分１が多床のものをコードにもつ場合
            is初期_多床室 = (Me.mData.ベッドの種類 = "多床室")

            '部屋予約に登録されているベッドの種類が無（"" or null）の場合
            If Me.mData.ベッドの種類 = "" Then
                '部屋コードがある場合
                If Me.mData.FK_部屋コード <> "" Then
                    '部屋情報を取得してコンボの選択処理を行う
                    Dim dataRoom As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(Me.mData.FK_部屋コード)
                    ' The lookup result is used only when it carries a room code. Otherwise the
                    ' default stays private room.
                    If dataRoom.コード <> "" Then

                        ' Select Case True takes the first branch whose condition is true. For
                        ' example, category 1 = "A" with categories 2–4 empty gives a private
                        ' room. Category 1 = "A" with category 2 = "B" gives multi-bed. All four
                        ' empty also gives multi-bed.
                        Select Case True

                            ' 1)ベッド区分１が 個室とされている場合
                            Case dataRoom.ベッド区分1 <> "" AndAlso
                                    dataRoom.ベッド区分2 = "" AndAlso
                                    dataRoom.ベッド区分3 = "" AndAlso
                                    dataRoom.ベッド区分4 = ""
                                is初期_多床室 = False
                            Case Else
                                is初期_多床室 = True

                        End Select

                    End If
                End If
            End If

            '事業所名は全事業所の中から絞る
            Dim strBox As New List(Of String)
            ' The list is seeded with the existing internal keys, so offices already in the combo
            ' are not added twice.
            For Each cb As FCLib.cComboData In .hist居宅介護支援事業所名.ComboBox1.Items
                strBox.Add(cb.内部キー)
            Next

            For Each j As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                If j Is Nothing Then Continue For
                Dim strTmp As String = ""
                ' Service 43 is checked before 46, so an office that has both contributes only its
                ' 43 name.
                If j.GetTantoService(43) Then
                    strTmp = j.GetKobetuMeisyo(43)
                ElseIf j.GetTantoService(46) Then
                    strTmp = j.GetKobetuMeisyo(46)
                End If
                If "" <> strTmp Then
                    Dim isExist As Boolean = False
                    ' This is a linear scan over the list built so far. An empty name never
                    ' reaches it.
                    For Each val As String In strBox
                        If val = strTmp Then
                            isExist = True
                            Exit For
                        End If
                    Next
                    If Not isExist Then strBox.Add(strTmp)
                End If
            Next
            ' The history combo's list is rebuilt from the merged, deduplicated names.
            .hist居宅介護支援事業所名._Myデータリスト作成(strBox.ToArray)

            '--------------------------------------------------------------default

            'ベッドの種類に指定がない場合は真偽でデフォルト値としてを反映

            '・フォーム上も入居ベッドの種類は[個室：false, 多床室: true]で取得している
            '・Select Case で初期値の判断を行うので、反転処理しない

            'コンボボックスのBox内容をセット

            If cCashJigyosyo.f_Get施設区分_タイプ(0) = cCashJigyosyo.en施設区分_タイプ.ユニット施設 Then
                'ユニットまたは生活介護などで個室のみの場合はローカル変数を介さず直で反映
                .cmb居住の種類.SelectedIndex = 1 '居住の種類が「ユニット型個室」の場合
            Else

                ' Index 2 is multi-bed and index 1 is private. For a unit facility, index 1 is set
                ' above whatever the room lookup found.
                If is初期_多床室 Then
                    .cmb居住の種類.SelectedIndex = 2 '居住の種類が「多床室」の場合
                Else
                    .cmb居住の種類.SelectedIndex = 1 '居住の種類が「個室・相部屋」の場合
                End If

            End If

            '--------------------------------------------------------------end


            'chk小規模特養版か否かで非表示状態切り替え追加
            If Not fc.Is生活介護版 Then
                ' The label and the reason combo are shown only when the small-facility flag is
                ' not set.
                .Label13.Visible = Not PropIni.IsDebug_小規模特養_認証済み
                .cmb多床室摘要理由.Visible = Not PropIni.IsDebug_小規模特養_認証済み
                'other
                .radioショート用.Checked = True
                '特養用は非表示
                If fc.Is特養版 Then
                    .radio老健用.Text = "特養用"
                End If
            End If

            ' Once a reservation is confirmed, the checkbox is locked so it cannot be unticked
            ' here.
            .chk予約確定.Enabled = Not .chk予約確定.Checked
            ' Direct name entry is allowed only while no user key is attached.
            .chk氏名を直接入力.Enabled = Me.mData.FK_利用者 = ""

            'では置き換えで見せるよ
            .radioショート用.Parent.Enabled = False

        End With

        ' The shared display routine is called after every control is set.
        Call 初期表示処理()

    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

#Region " フォーム上の要素の操作(フォーム上に直接貼付くので必要だった) "

    Public Overrides Sub Click吹き出し_削除ボタン()
        ' The permission check comes before any prompt, so users without the right never see the
        ' warning.
        If Not PropRes.IsUser権限_月間個人実績更新機能 Then
            MsgBox("月間個人実績及び" & fc_.Get入所Or入居() & "期間管理の更新権限がないユーザーなので、削除できません")
            Exit Sub
        End If

        Dim msg As String
        ' An end date equal to m無期限_退所日 is shown as "(無期限)" instead of a date.
        msg = _
            "【注意】" & vbCr & vbCr & _
            fc.d日付関係.和暦YMD(Me.mData.開始日) & " ～ " & _
            CStr(IIf(Me.mData.終了日 = m無期限_退所日, "(無期限) ", fc.d日付関係.和暦YMD(Me.mData.終了日))) & _
            "の期間中の" & vbCr & _
            "　　・予定スケジュール" & vbCr & _
            "　　・実績スケジュール" & vbCr & _
            "　　・加減算オプション" & vbCr & _
            "　　・付帯サービス" & vbCr & _
            CStr(IIf(fc.Is生活介護_ワイド版 OrElse _
                fc.Is老健版 OrElse _
                fc.Is特養版 OrElse _
                fc.Is介護医療院版, "　　・居住サービス", "")) & vbCr & vbCr & _
            "の全てが削除されます。" & vbCr & vbCr & _
            "続行しますか？"
        msg &= vbCr & vbCr
        msg &= "※外出外泊情報は自動的に削除されません。" & vbCr
        msg &= "  部屋予約を削除した場合は、外出外泊管理画面で" & vbCr
        msg &= "  外出外泊情報も必要にあわせて変更してください。"


        ' Only confirmed reservations get the Yes/No prompt. Unconfirmed ones go straight to the
        ' base deletion.
        If Me.mData.予約確定フラグ Then
            If MsgBox(msg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then Exit Sub
        End If

        ' The base class carries out the actual deletion once the checks above have passed.
        MyBase.Click吹き出し_削除ボタン()

    End Sub

#End Region


End Class

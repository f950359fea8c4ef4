' Holds one user's monthly entry for emergency treatment management and for prescribed-disease
' facility care: a start day, a count of consecutive days, and up to three disease names with
' onset dates for each. It also holds visiting and outpatient institution names with their day
' counts. f_Convert月単位情報データから当データへ builds an entry by taking disease names and notes out of the
' monthly billing info and reading the start day and run length from the schedule rows' actual
' marks. IsDataOK checks an edited entry day by day against 提供票データ_リスト, so that list must be set
' before validation. f_Set提供票_所定疾患と緊急時治療管理 clears the rows' existing marks for these codes and
' then writes marks for the entered ranges.
Imports FCLib

''' <summary>
''' Members used below but not declared here (FK_利用者, 対象年月, _pサービス種類, 回数, 算定日, 単位数または点数, 摘要) come
''' from cデータ_共通_特別療養費と特定治療.
''' </summary>
Public Class cデータ_所定疾患と緊急時_施設療養費
    Inherits cデータ_共通_特別療養費と特定治療


    ''' <summary>
    ''' Backing fields for the four _p properties further down; the shown code reads them only
    ''' through those properties.
    ''' </summary>
    Dim __p対象_サービス種類_緊急時治療管理 As Integer
    Dim __p対象_サービス種類_所定疾患療養費 As Integer
    Dim __p緊急時治療管理_サービス単位数 As Integer
    Dim __p所定疾患療養費_サービス単位数 As Integer

    Public Shared ReadOnly Property _TBL名 As String
        Get
            ' Name of the table that stores these entries.
            Return "T_実績管理_所定疾患と緊急時_施設療養費"
        End Get
    End Property


    '#####【プロパティ】#########################################################################

    Public 緊急時治療管理_算定開始日 As Integer
    ''' <summary>
    ''' 算定開始日 is a 1-based day of 対象年月, and 0 or less means not entered. 算定日数 counts days from that
    ''' start. For example, start 28 with 5 days covers days 28 to 32; IsDataOK clips this to the
    ''' month end and warns about the overflow.
    ''' </summary>
    Public 緊急時治療管理_算定日数 As Integer
    ''' <summary>
    ''' Name N pairs with 開始年月日N. IsDataOK requires name 1 with its date, and for 2 and 3 requires
    ''' the name and the date to be both set or both empty.
    ''' </summary>
    Public 緊急時治療管理_傷病名1 As String
    Public 緊急時治療管理_開始年月日1 As Date
    Public 緊急時治療管理_傷病名2 As String
    Public 緊急時治療管理_開始年月日2 As Date
    Public 緊急時治療管理_傷病名3 As String
    Public 緊急時治療管理_開始年月日3 As Date
    Public 所定疾患療養費_算定開始日 As Integer
    Public 所定疾患療養費_算定日数 As Integer
    Public 所定疾患療養費_傷病名1 As String
    Public 所定疾患療養費_開始年月日1 As Date
    Public 所定疾患療養費_傷病名2 As String
    Public 所定疾患療養費_開始年月日2 As Date
    Public 所定疾患療養費_傷病名3 As String
    Public 所定疾患療養費_開始年月日3 As Date
    ''' <summary>
    ''' When writing schedule marks, "2" selects the Ⅱ code; any other value, including empty,
    ''' selects Ⅰ.
    ''' </summary>
    Public 所定疾患療養費_区分 As String
    ''' <summary>
    ''' Each institution name and its day count must be both set (name non-empty, days above 0) or
    ''' both unset for IsDataOK to pass.
    ''' </summary>
    Public 往診医療機関 As String
    Public 往診日数 As Integer

    Public 通院医療機関 As String
    Public 通院日数 As Integer

    ''' <summary>
    ''' Schedule rows of the month read by f_Get提供日のサービス種類; when this is Nothing, IsDataOK rejects
    ''' any entered start day as having no schedule.
    ''' </summary>
    Public 提供票データ_リスト As List(Of cV4_提供票_月間DB_データ)

    ''' <summary>
    ''' Declared Shadows rather than Overrides, so a call through an Object or base-typed reference
    ''' runs the base ToString, not this one.
    ''' </summary>
    Public Shadows Function ToString() As String
        Dim mRiyosya As cCashRiyosya
        Dim ret As String = ""

        ' The user's name comes from the cache manager keyed by FK_利用者 and is followed by the key
        ' in parentheses.
        mRiyosya = mCashManager.Get利用者情報(FK_利用者)
        ret &= mRiyosya.simei & "(" & FK_利用者 & ")"

        ' The stay type marker compares _pサービス種類 with the long-term, short-stay and preventive
        ' short-stay codes (the last two requested with False); an unmatched code is shown raw
        ' inside ？( )？.
        If 特別療養費と特定治療.Get療養費_入所サービス種類コード() = _pサービス種類 Then
            ret &= "●入所●"
        ElseIf 特別療養費と特定治療.Get療養費_短期サービス種類コード(False) = _pサービス種類 Then
            ret &= "▲ｼｮｰﾄ▲"
        ElseIf 特別療養費と特定治療.Get療養費_予防短期サービス種類コード(False) = _pサービス種類 Then
            ret &= "△予防△"
        Else
            ret &= "？(" & _pサービス種類 & ")？"
        End If

        ' The tag depends only on which start days are positive; the day counts are not checked
        ' here.
        If 0 < 緊急時治療管理_算定開始日 AndAlso 0 < 所定疾患療養費_算定開始日 Then
            ret &= "【緊急・所定】"
        ElseIf 0 < 緊急時治療管理_算定開始日 Then
            ret &= "【緊急のみ　】"
        ElseIf 0 < 所定疾患療養費_算定開始日 Then
            ret &= "【所定のみ　】"
        Else
            ret &= "【　不明　　】"
        End If
        If 0 < 緊急時治療管理_算定開始日 Then
            ret &= " ■緊急■" & 緊急時治療管理_算定開始日 & "日～" & 緊急時治療管理_算定日数 & "日間"
            ' Item 1 is always printed, even when its name is empty, while items 2 and 3 appear
            ' only when their names are non-empty.
            ret &= " ①" & 緊急時治療管理_傷病名1 & " " & FCLib.fc.d日付関係.和暦YMD(緊急時治療管理_開始年月日1, False)
            If "" <> 緊急時治療管理_傷病名2 Then ret &= " ②" & 緊急時治療管理_傷病名2 & " " & fc.d日付関係.和暦YMD(緊急時治療管理_開始年月日2, False)

            If "" <> 緊急時治療管理_傷病名3 Then ret &= " ③" & 緊急時治療管理_傷病名3 & " " & fc.d日付関係.和暦YMD(緊急時治療管理_開始年月日3, False)
        End If
        If 0 < 所定疾患療養費_算定開始日 Then
            ret &= " ◆所定◆" & 所定疾患療養費_算定開始日 & "日～" & 所定疾患療養費_算定日数 & "日間"
            ret &= " ①" & 所定疾患療養費_傷病名1 & " " & fc.d日付関係.和暦YMD(所定疾患療養費_開始年月日1, False)
            If "" <> 所定疾患療養費_傷病名2 Then ret &= " ②" & 所定疾患療養費_傷病名2 & " " & fc.d日付関係.和暦YMD(所定疾患療養費_開始年月日2, False)

            If "" <> 所定疾患療養費_傷病名3 Then ret &= " ③" & 所定疾患療養費_傷病名3 & " " & fc.d日付関係.和暦YMD(所定疾患療養費_開始年月日3, False)
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Plain get/set wrapper over the backing field; the three properties below follow the same
    ''' pattern.
    ''' </summary>
    Public Property _p対象_サービス種類_緊急時治療管理 As Integer
        Get
            Return __p対象_サービス種類_緊急時治療管理
        End Get
        Set(value As Integer)
            __p対象_サービス種類_緊急時治療管理 = value
        End Set
    End Property

    Public Property _p対象_サービス種類_所定疾患療養費 As Integer
        Get
            Return __p対象_サービス種類_所定疾患療養費
        End Get
        Set(value As Integer)
            __p対象_サービス種類_所定疾患療養費 = value
        End Set
    End Property

    Public Property _p緊急時治療管理_サービス単位数() As Integer
        Get
            Return __p緊急時治療管理_サービス単位数
        End Get
        Set(ByVal Value As Integer)
            __p緊急時治療管理_サービス単位数 = Value
        End Set
    End Property

    Public Property _p所定疾患療養費_サービス単位数() As Integer
        Get
            Return __p所定疾患療養費_サービス単位数
        End Get
        Set(ByVal Value As Integer)
            __p所定疾患療養費_サービス単位数 = Value
        End Set
    End Property


    ''' <summary>
    ''' True when either treatment has both a positive start day and a positive day count, whether
    ''' or not the other fields are filled.
    ''' </summary>
    Public ReadOnly Property Isデータあり As Boolean
        Get
            If 0 < 緊急時治療管理_算定開始日 AndAlso 0 < 緊急時治療管理_算定日数 Then
                Return True
            End If
            If 0 < 所定疾患療養費_算定開始日 AndAlso 0 < 所定疾患療養費_算定日数 Then
                Return True
            End If

            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns False at the first failing rule, shown through PropMsg codes 6201/6202 or a MsgBox.
    ''' The Yes/No prompts let the user accept a doubtful day and go on; a No answer rejects the
    ''' entry.
    ''' </summary>
    Public Overrides Function IsDataOK() As Boolean

        ' At least one of the two start days must be positive.
        If 0 >= 緊急時治療管理_算定開始日 AndAlso 0 >= 所定疾患療養費_算定開始日 Then
            PropMsg.Show("6202", MsgBoxStyle.OkOnly, "緊急時施設療養費か所定疾患施設療養費の算定開始日")
            Return False
        End If

        ' Number of days in 対象年月, taken from the day part of its month-end date, for example 28
        ' for a non-leap February.
        Dim i月間日数 As Integer = FCLib.fc.d日付関係.日付D_Int(FCLib.fc.d日付関係.西暦YM_Int2Date月末(対象年月))
        Dim lp As Integer

        If 0 < 緊急時治療管理_算定開始日 Then
            If 0 >= 緊急時治療管理_算定日数 Then
                PropMsg.Show("6202", MsgBoxStyle.OkOnly,
                             "緊急時施設療養費の算定日数")
                Return False
            End If

            ' The start day itself must have a schedule: "0" means no row has that day and ""
            ' means no list is set. A 外泊 day ("-1") passes here and is prompted inside the loop.
            If "0" <> f_Get提供日のサービス種類(緊急時治療管理_算定開始日) AndAlso
                    "" <> f_Get提供日のサービス種類(緊急時治療管理_算定開始日) Then

                ' The range is clipped to the month end. For example, start 29 with 5 days in a
                ' 30-day month checks only days 29 and 30.
                For lp = 緊急時治療管理_算定開始日 To Math.Min(i月間日数, 緊急時治療管理_算定開始日 + 緊急時治療管理_算定日数 - 1)
                    If 特別療養費と特定治療.Is療養費_標準サービス種類コード(f_Get提供日のサービス種類(lp)) OrElse
                       特別療養費と特定治療.Is療養費_短期合計サービス種類コード(f_Get提供日のサービス種類(lp)) Then
                        ' OKだよ
                        If FCLib.fc.Is介護医療院版 Then
                            ' Only in the 介護医療院 edition and only on kind-55 days: if any row bills
                            ' 他科受診時費用 on this day, the user must confirm, because that day is not
                            ' billed.
                            If f_Get提供日のサービス種類(lp) = "55" Then
                                If Not IsNothing(提供票データ_リスト) Then
                                    Dim bSTEPに参加の合間に算定 = False
                                    For Each d As cV4_提供票_月間DB_データ In 提供票データ_リスト
                                        If d.Is他科受診時費用_対象日に算定(FCLib.en.プランまたは実績.実績, lp) Then
                                            bSTEPに参加の合間に算定 = True
                                            Exit For
                                        End If
                                    Next
                                    If bSTEPに参加の合間に算定 Then
                                        If MsgBoxResult.No = MsgBox("" & lp & "日の緊急時治療管理は「他科受診」を行っているので算定しません。" & vbCr & vbCr & "続行しますか？", MsgBoxStyle.YesNo) Then
                                            Return False
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' Any day that is neither standard nor short-stay is either 外泊, a 30日超
                        ' schedule, or has no schedule at all.
                        If "-1" = f_Get提供日のサービス種類(lp) Then
                            If MsgBoxResult.No = MsgBox("" & lp & "日の緊急時治療管理は「外泊」なので算定しません。" & vbCr & vbCr & "続行しますか？", MsgBoxStyle.YesNo) Then Return False
                        Else
                            If 特別療養費と特定治療.Is療養費_30日超サービス種類コード(f_Get提供日のサービス種類(lp)) Then
                                ' Informational only: the day stays in the range and validation
                                ' continues.
                                MsgBox("" & lp & "日は「30日超スケジュール」なので全額自費となります。")
                            Else
                                If MsgBoxResult.No = MsgBox("" & lp & "日はスケジュールが無いので算定しません。" & vbCr & vbCr & "登録のみ行いますか？", MsgBoxStyle.YesNo) Then
                                    Return False
                                End If
                            End If
                        End If
                    End If
                Next
            Else
                MsgBox("緊急時治療管理の算定開始日にスケジュールがありません。")
                Return False
            End If

            ' Only a warning: a period running past the month end is still accepted, and the
            ' message names the following month as where a new period should start.
            If i月間日数 < 緊急時治療管理_算定開始日 + 緊急時治療管理_算定日数 - 1 Then
                MsgBox("算定期間が翌月以降にも算定されています。" & vbCr & vbCr & FCLib.fc.d日付関係.和暦YM(FCLib.fc.d日付関係.翌月または前月(FCLib.fc.d日付関係.西暦YM_Int2Date月初(対象年月), +1), False) & "分の月初から新たに算定してください。")
            End If

            ' Disease name 1 is mandatory whenever the emergency start day is set.
            If "" = 緊急時治療管理_傷病名1 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "緊急時施設療養費の傷病名1")
                Return False
            End If

            If "" <> 緊急時治療管理_傷病名1 Then
                If FCLib.mAdo.isNullDate(緊急時治療管理_開始年月日1) Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "緊急時施設療養費の年月日1")
                    Return False
                End If
            End If


            If "" <> 緊急時治療管理_傷病名2 Then
                If FCLib.mAdo.isNullDate(緊急時治療管理_開始年月日2) Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "緊急時施設療養費の年月日2")
                    Return False
                End If
            End If

            ' The reverse pairing check: a date entered without its name is also rejected.
            If Not FCLib.mAdo.isNullDate(緊急時治療管理_開始年月日2) Then
                If "" = 緊急時治療管理_傷病名2 Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "緊急時施設療養費の傷病名2")
                    Return False
                End If
            End If


            If "" <> 緊急時治療管理_傷病名3 Then
                If FCLib.mAdo.isNullDate(緊急時治療管理_開始年月日3) Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "緊急時施設療養費の年月日3")
                    Return False
                End If
            End If

            If Not FCLib.mAdo.isNullDate(緊急時治療管理_開始年月日3) Then
                If "" = 緊急時治療管理_傷病名3 Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "緊急時施設療養費の傷病名3")
                    Return False
                End If
            End If

        End If

        ' Same rules as the emergency block, except that there is no 他科受診 check and no 30日超 case:
        ' every day that is non-standard and not 外泊 gets the no-schedule prompt.
        If 0 < 所定疾患療養費_算定開始日 Then
            If 0 >= 所定疾患療養費_算定日数 Then
                PropMsg.Show("6202", MsgBoxStyle.OkOnly,
                                         "所定疾患療養費の算定日数")
                Return False
            End If

            If "0" <> f_Get提供日のサービス種類(所定疾患療養費_算定開始日) AndAlso
               "" <> f_Get提供日のサービス種類(所定疾患療養費_算定開始日) Then

                ' This loop starts at the start day, so the start day is also checked against the
                ' standard and short-stay codes.
                For lp = 所定疾患療養費_算定開始日 To Math.Min(i月間日数, 所定疾患療養費_算定開始日 + 所定疾患療養費_算定日数 - 1)
                    If 特別療養費と特定治療.Is療養費_標準サービス種類コード(f_Get提供日のサービス種類(lp)) OrElse
                       特別療養費と特定治療.Is療養費_短期合計サービス種類コード(f_Get提供日のサービス種類(lp)) Then
                        ' OKだよ
                    Else
                        If "-1" = f_Get提供日のサービス種類(lp) Then
                            If MsgBoxResult.No = MsgBox("" & lp & "日の所定疾患療養費は「外泊」なので算定しません。" & vbCr & vbCr & "続行しますか？", MsgBoxStyle.YesNo) Then Return False
                        Else
                            If MsgBoxResult.No = MsgBox("" & lp & "日はスケジュールが無いので算定しません。" & vbCr & vbCr & "登録のみ行いますか？", MsgBoxStyle.YesNo) Then
                                Return False
                            End If
                        End If
                    End If
                Next
            Else
                MsgBox("所定疾患療養費の算定開始日にスケジュールがありません。")
                Return False
            End If

            If i月間日数 < 所定疾患療養費_算定開始日 + 所定疾患療養費_算定日数 - 1 Then
                MsgBox("算定期間が翌月以降にも算定されています。" & vbCr & vbCr & FCLib.fc.d日付関係.和暦YM(FCLib.fc.d日付関係.翌月または前月(FCLib.fc.d日付関係.西暦YM_Int2Date月初(対象年月), +1), False) & "分の月初から新たに算定してください。")
            End If

            If "" = 所定疾患療養費_傷病名1 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "所定疾患療養費の傷病名1")
                Return False
            End If

            If "" <> 所定疾患療養費_傷病名1 Then
                If FCLib.mAdo.isNullDate(所定疾患療養費_開始年月日1) Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "所定疾患療養費の年月日1")
                    Return False
                End If
            End If


            If "" <> 所定疾患療養費_傷病名2 Then
                If FCLib.mAdo.isNullDate(所定疾患療養費_開始年月日2) Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "所定疾患療養費の年月日2")
                    Return False
                End If
            End If

            If Not FCLib.mAdo.isNullDate(所定疾患療養費_開始年月日2) Then
                If "" = 所定疾患療養費_傷病名2 Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "所定疾患療養費の傷病名2")
                    Return False
                End If
            End If


            If "" <> 所定疾患療養費_傷病名3 Then
                If FCLib.mAdo.isNullDate(所定疾患療養費_開始年月日3) Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "所定疾患療養費の年月日3")
                    Return False
                End If
            End If

            If Not FCLib.mAdo.isNullDate(所定疾患療養費_開始年月日3) Then
                If "" = 所定疾患療養費_傷病名3 Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "所定疾患療養費の傷病名3")
                    Return False
                End If
            End If

        End If

        ' Institution name and day count must appear together, in both directions; the outpatient
        ' pair below follows the same rule.
        If "" <> 往診医療機関 Then
            If 0 >= 往診日数 Then
                PropMsg.Show("6202", MsgBoxStyle.OkOnly, "往診日数")
                Return False
            End If
        End If
        If 0 < 往診日数 Then
            If "" = 往診医療機関 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "往診医療機関")
                Return False
            End If
        End If

        If "" <> 通院医療機関 Then
            If 0 >= 通院日数 Then
                PropMsg.Show("6202", MsgBoxStyle.OkOnly, "通院日数")
                Return False
            End If
        End If
        If 0 < 通院日数 Then
            If "" = 通院医療機関 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "通院医療機関")
                Return False
            End If
        End If

        Return True
    End Function


    ''' <summary>
    ''' Fills the combo with a blank first item, then one item per day of 対象年月 whose value is the
    ''' day number as a string, and selects the blank.
    ''' </summary>
    Public Sub s_Make算定開始日コンボ(ByVal combo As ComboBox)
        Dim lp As Integer
        With combo.Items
            .Clear()
            .Add(New FCLib.cComboData("", ""))

            For lp = 1 To FCLib.fc.d日付関係.日付D_Int(FCLib.fc.d日付関係.西暦YM_Int2Date月末(対象年月))
                .Add(New FCLib.cComboData(lp & "日", CStr(lp)))
            Next
        End With
        combo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Same layout for day counts up to i最大日数; a maximum of 0 or less leaves only the blank item.
    ''' </summary>
    Public Sub s_Make算定日数コンボ(ByVal combo As ComboBox, ByVal i最大日数 As Integer)
        Dim lp As Integer
        With combo.Items
            .Clear()
            .Add(New FCLib.cComboData("", ""))

            For lp = 1 To i最大日数
                .Add(New FCLib.cComboData(lp & "日", CStr(lp)))
            Next
        End With
        combo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds a new entry from the billing info and the month's schedule rows, and blanks the
    ''' copied disease names, dates and notes in w月単位情報.
    ''' </summary>
    Public Shared Function f_Convert月単位情報データから当データへ(ByVal io請求_月単位情報 As cV4_請求_月単位情報,
                                                             ByVal i提供票リスト As List(Of cV4_提供票_月間DB_データ)) As cデータ_所定疾患と緊急時_施設療養費

        Dim oData As New cデータ_所定疾患と緊急時_施設療養費
        Dim w月単位情報 As cV4_請求_月単位情報 = io請求_月単位情報

        ' Defaults are set only when the list has rows; with an empty list, oData keeps FK_利用者 and
        ' 対象年月 unset. 回数 and 単位数または点数 start at Integer.MinValue.
        If 0 < i提供票リスト.Count Then

            oData.FK_利用者 = w月単位情報.FK_利用者
            oData.対象年月 = w月単位情報.対象年月
            Dim iDefault As Integer = Integer.MinValue
            oData.往診日数 = 0
            oData.回数 = iDefault
            oData.緊急時治療管理_算定開始日 = 0
            oData.緊急時治療管理_算定日数 = 0
            oData.算定日 = 0
            oData.所定疾患療養費_算定開始日 = 0
            oData.所定疾患療養費_算定日数 = 0
            oData.単位数または点数 = iDefault

            oData.通院日数 = 0
        End If

        ' The schedule scan runs only when emergency disease name 1 is present; without it the
        ' start day stays 0 even if the rows carry emergency marks.
        If "" <> w月単位情報.緊急時治療管理用_病名1 Then
            oData.緊急時治療管理_傷病名1 = w月単位情報.緊急時治療管理用_病名1
            oData.緊急時治療管理_開始年月日1 = w月単位情報.緊急時治療管理用_開始年月日1
            oData.緊急時治療管理_傷病名2 = w月単位情報.緊急時治療管理用_病名2
            oData.緊急時治療管理_開始年月日2 = w月単位情報.緊急時治療管理用_開始年月日2
            oData.緊急時治療管理_傷病名3 = w月単位情報.緊急時治療管理用_病名3
            oData.緊急時治療管理_開始年月日3 = w月単位情報.緊急時治療管理用_開始年月日3

            ' After copying, the names and dates are blanked in w月単位情報.
            w月単位情報.緊急時治療管理用_病名1 = ""
            w月単位情報.緊急時治療管理用_病名2 = ""
            w月単位情報.緊急時治療管理用_病名3 = ""
            w月単位情報.緊急時治療管理用_開始年月日1 = Nothing
            w月単位情報.緊急時治療管理用_開始年月日2 = Nothing
            w月単位情報.緊急時治療管理用_開始年月日3 = Nothing


            Dim s所定疾患 As String
            Dim s緊急時 As String
            For Each d As cV4_提供票_月間DB_データ In i提供票リスト
                ' Code choice per row: the defaults are 緊急時治療管理１ and 所定疾患Ⅰ. A facility category of
                ' 1 or 2 keeps them, any other positive category switches to the ２ and Ⅱ codes,
                ' and the 介護医療院 edition then replaces the emergency code.
                s緊急時 = cV4_月間スケジュール52_保健施設.Code緊急時治療管理１
                s所定疾患 = cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ


                If "" <> mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(d.strサービス種類) Then
                    Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(d.strサービス種類))
                    If 1 = fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(d.strサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False) OrElse
                       2 = fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(d.strサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False) Then

                    Else
                        If 0 < fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(d.strサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False) Then
                            s緊急時 = cV4_月間スケジュール52_保健施設.Code緊急時治療管理２
                            s所定疾患 = cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ
                        End If
                    End If
                    If fc.Is介護医療院版 Then
                        s緊急時 = cV4_月間スケジュール55_介護医療院.Code緊急時治療管理
                    End If
                End If

                ' Finds the first day carrying the code, then counts the consecutive marked days
                ' from it. For example, marks on days 3, 4, 5 and 8 give start 3 and count 3.
                For lp As Integer = 1 To 31
                    If 0 < d.Get日付(FCLib.en.プランまたは実績.実績, lp, s緊急時) Then
                        oData.緊急時治療管理_算定開始日 = lp

                        oData.緊急時治療管理_算定日数 = 0
                        For li As Integer = lp To 31
                            If 0 < d.Get日付(FCLib.en.プランまたは実績.実績, li, s緊急時) Then
                                oData.緊急時治療管理_算定日数 += 1
                            Else
                                Exit For
                            End If
                        Next
                    End If
                    If 0 < oData.緊急時治療管理_算定開始日 Then Exit For
                Next
                ' Stops at the first row that has a mark, so later rows and later runs within the
                ' month are not read.
                If 0 < oData.緊急時治療管理_算定開始日 Then Exit For
            Next

        End If

        If "" <> w月単位情報.所定疾患療養費用_病名1 Then
            oData.所定疾患療養費_傷病名1 = w月単位情報.所定疾患療養費用_病名1
            oData.所定疾患療養費_開始年月日1 = w月単位情報.所定疾患療養費用_開始年月日1
            oData.所定疾患療養費_傷病名2 = w月単位情報.所定疾患療養費用_病名2
            oData.所定疾患療養費_開始年月日2 = w月単位情報.所定疾患療養費用_開始年月日2
            oData.所定疾患療養費_傷病名3 = w月単位情報.所定疾患療養費用_病名3
            oData.所定疾患療養費_開始年月日3 = w月単位情報.所定疾患療養費用_開始年月日3

            w月単位情報.所定疾患療養費用_病名1 = ""
            w月単位情報.所定疾患療養費用_病名2 = ""
            w月単位情報.所定疾患療養費用_病名3 = ""
            w月単位情報.所定疾患療養費用_開始年月日1 = Nothing
            w月単位情報.所定疾患療養費用_開始年月日2 = Nothing
            w月単位情報.所定疾患療養費用_開始年月日3 = Nothing


            Dim s所定疾患 As String
            Dim s緊急時 As String
            For Each d As cV4_提供票_月間DB_データ In i提供票リスト
                s緊急時 = cV4_月間スケジュール52_保健施設.Code緊急時治療管理１
                s所定疾患 = cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ


                ' Same code selection as above but keyed by intサービス種類 and without the 介護医療院
                ' override; only the 所定疾患 code is scanned.
                If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(d.intサービス種類) Then
                    Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(d.intサービス種類))
                    If 1 = fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(d.intサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False) OrElse
                       2 = fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(d.intサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False) Then

                    Else
                        If 0 < fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(d.intサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False) Then
                            s緊急時 = cV4_月間スケジュール52_保健施設.Code緊急時治療管理２
                            s所定疾患 = cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ
                        End If
                    End If
                End If

                For lp As Integer = 1 To 31
                    If 0 < d.Get日付(FCLib.en.プランまたは実績.実績, lp, s所定疾患) Then
                        oData.所定疾患療養費_算定開始日 = lp

                        oData.所定疾患療養費_算定日数 = 0
                        For li As Integer = lp To 31
                            If 0 < d.Get日付(FCLib.en.プランまたは実績.実績, li, s所定疾患) Then
                                oData.所定疾患療養費_算定日数 += 1
                            Else
                                Exit For
                            End If
                        Next
                    End If
                    If 0 < oData.所定疾患療養費_算定開始日 Then Exit For
                Next
                If 0 < oData.所定疾患療養費_算定開始日 Then Exit For
            Next

        End If

        ' Non-empty notes are joined in the order 所定疾患 (入所), 緊急時 (入所), 緊急時 (短期), separated by line
        ' breaks. For example, "", "x", "y" give "x" + vbCrLf + "y". All three sources are then
        ' blanked.
        If "" <> w月単位情報.所定疾患療養費用_摘要_入所 OrElse
           "" <> w月単位情報.緊急時治療管理用_摘要_入所 OrElse
           "" <> w月単位情報.緊急時治療管理用_摘要_短期 Then
            oData.摘要 = w月単位情報.所定疾患療養費用_摘要_入所
            If "" <> w月単位情報.緊急時治療管理用_摘要_入所 Then
                If "" <> oData.摘要 Then oData.摘要 &= vbCrLf
                oData.摘要 &= w月単位情報.緊急時治療管理用_摘要_入所
            End If
            If "" <> w月単位情報.緊急時治療管理用_摘要_短期 Then
                If "" <> oData.摘要 Then oData.摘要 &= vbCrLf
                oData.摘要 &= w月単位情報.緊急時治療管理用_摘要_短期
            End If
            w月単位情報.所定疾患療養費用_摘要_入所 = ""
            w月単位情報.緊急時治療管理用_摘要_入所 = ""
            w月単位情報.緊急時治療管理用_摘要_短期 = ""
        End If

        Return oData
    End Function

    ''' <summary>
    ''' Writes the entry's ranges into the schedule rows' actual marks and returns whether at least
    ''' one day was marked.
    ''' </summary>
    Public Shared Function f_Set提供票_所定疾患療養費と緊急時治療管理(ByVal io提供票リスト As List(Of cV4_提供票_月間DB_データ),
                                                                     ByVal i所定疾患と緊急時_施設療養費 As cデータ_所定疾患と緊急時_施設療養費) As Boolean
        ' Per-day service kind of the month, indexed by day number and consulted below instead of
        ' each row's own kind.
        Dim sA() As String = f_Makeサービス種類別_入所日List(FCLib.en.プランまたは実績.実績, io提供票リスト)
        Dim i月末Date As Integer = 31
        ' Month length comes from the first row's 対象年月; with an empty list it defaults to 31.
        If 0 < io提供票リスト.Count Then i月末Date = fc.d日付関係.日付D_Int(FCLib.fc.d日付関係.西暦YM_Int2Date月末(io提供票リスト(0).対象年月))

        Dim bRetFlg As Boolean = False

        Dim sCode緊急時 As String = ""
        ' Clears all 31 days in every row before writing, so marks from an earlier range do not
        ' remain. 所定疾患 marks are cleared only on 入所 rows in the 老健 edition.
        For lp As Integer = 1 To 31
            For Each d As cV4_提供票_月間DB_データ In io提供票リスト
                s_setFrom提供票データToCode緊急時治療管理(d, sCode緊急時)
                If d.Is入所系 AndAlso
                   fc.Is老健版 Then
                    d.Set日付(FCLib.en.プランまたは実績.実績, lp, 0, cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ)
                    d.Set日付(FCLib.en.プランまたは実績.実績, lp, 0, cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ)
                End If

                If "" <> sCode緊急時 Then
                    d.Set日付(FCLib.en.プランまたは実績.実績, lp, 0, sCode緊急時)
                End If
            Next
        Next
        If 0 < i所定疾患と緊急時_施設療養費.緊急時治療管理_算定開始日 AndAlso
           0 < i所定疾患と緊急時_施設療養費.緊急時治療管理_算定日数 Then

            ' The emergency range is clipped to the month end, the same way IsDataOK clips it.
            For lp As Integer = i所定疾患と緊急時_施設療養費.緊急時治療管理_算定開始日 To Math.Min(i月末Date, i所定疾患と緊急時_施設療養費.緊急時治療管理_算定開始日 + i所定疾患と緊急時_施設療養費.緊急時治療管理_算定日数 - 1)

                For Each d As cV4_提供票_月間DB_データ In io提供票リスト
                    s_setFrom提供票データToCode緊急時治療管理(d, sCode緊急時)

                    ' Allowed kinds are standard, short-stay total, and the short-stay and
                    ' preventive short-stay codes requested with True.
                    If 特別療養費と特定治療.Is療養費_標準サービス種類コード(sA(lp)) OrElse
                           特別療養費と特定治療.Is療養費_短期合計サービス種類コード(sA(lp)) OrElse
                           特別療養費と特定治療.Get療養費_短期サービス種類コード(True) = sA(lp) OrElse
                           特別療養費と特定治療.Get療養費_予防短期サービス種類コード(True) = sA(lp) Then

                        ' The row must itself have actual service on this day (any code); only
                        ' then is the emergency code registered as an option on the row and its
                        ' mark set to 1.
                        If 0 < d.Get日付(FCLib.en.プランまたは実績.実績, lp, "") Then
                            d._Addオプション_サービスコード(sCode緊急時)
                            d.Set日付(FCLib.en.プランまたは実績.実績, lp, 1, sCode緊急時)
                            bRetFlg = True
                        End If

                    End If
                Next
            Next
        End If

        If 0 < i所定疾患と緊急時_施設療養費.所定疾患療養費_算定開始日 AndAlso
           0 < i所定疾患と緊急時_施設療養費.所定疾患療養費_算定日数 Then

            ' Prescribed-disease marks go only to 入所 rows on days whose kind is standard or
            ' short-stay total.
            For lp As Integer = i所定疾患と緊急時_施設療養費.所定疾患療養費_算定開始日 To Math.Min(i月末Date, i所定疾患と緊急時_施設療養費.所定疾患療養費_算定開始日 + i所定疾患と緊急時_施設療養費.所定疾患療養費_算定日数 - 1)
                For Each d As cV4_提供票_月間DB_データ In io提供票リスト
                    If d.Is入所系 Then
                        If 特別療養費と特定治療.Is療養費_標準サービス種類コード(sA(lp)) OrElse
                           特別療養費と特定治療.Is療養費_短期合計サービス種類コード(sA(lp)) Then
                            If 0 < d.Get日付(FCLib.en.プランまたは実績.実績, lp, "") Then
                                d.Set日付(FCLib.en.プランまたは実績.実績, lp, 1,
                                          If(i所定疾患と緊急時_施設療養費.所定疾患療養費_区分 = "2",
                                             cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ,
                                             cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ))
                                bRetFlg = True
                            End If
                        End If
                    End If
                Next
            Next
        End If


        ' False when neither range was written, including when both start days are 0.
        Return bRetFlg
    End Function

    ''' <summary>
    ''' Returns the emergency code matching the row's stay type and edition, or "" for a row that is
    ''' neither 入所 nor 短期.
    ''' </summary>
    Private Shared Sub s_setFrom提供票データToCode緊急時治療管理(ByVal i提供票データ As cV4_提供票_月間DB_データ,
                                                        ByRef oCode緊急時治療管理 As String)

        oCode緊急時治療管理 = ""
        If FCLib.fc.Is介護医療院版 Then
            If i提供票データ.Is入所系 Then
                oCode緊急時治療管理 = cV4_月間スケジュール55_介護医療院.Code緊急時治療管理
            ElseIf i提供票データ.Is短期系 Then
                oCode緊急時治療管理 = cV4_月間スケジュール2A_短期医療院.Code緊急時治療管理
            End If
        Else
            ' The facility kind looked up is 52, or 22 for short-stay rows.
            Dim s施設区分 As Integer = 52
            If i提供票データ.Is入所系 Then
                oCode緊急時治療管理 = cV4_月間スケジュール52_保健施設.Code緊急時治療管理１
            ElseIf i提供票データ.Is短期系 Then
                oCode緊急時治療管理 = cV4_月間スケジュール22_短期老健.Code緊急時治療管理１
                s施設区分 = 22
            End If
            ' Same category rule as in the conversion: a facility category of 1 or 2 keeps the １
            ' code, and any other positive category switches to the ２ code for the row's stay
            ' type.
            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(s施設区分) Then
                Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(s施設区分))
                If 1 = fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(s施設区分, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False) OrElse
                   2 = fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(s施設区分, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False) Then

                Else
                    If 0 < fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(s施設区分, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False) Then
                        If i提供票データ.Is入所系 Then
                            oCode緊急時治療管理 = cV4_月間スケジュール52_保健施設.Code緊急時治療管理２
                        ElseIf i提供票データ.Is短期系 Then
                            oCode緊急時治療管理 = cV4_月間スケジュール22_短期老健.Code緊急時治療管理２
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The service kind of day i日 in 提供票データ_リスト (actual side): "-1" when the day bills 外泊時費用, "0" when
    ''' no row has the day, "" without a list.
    ''' </summary>
    Private Function f_Get提供日のサービス種類(ByVal i日 As Integer) As String
        If 提供票データ_リスト Is Nothing Then Return ""
        ' 外泊 is checked across all rows before any other kind, so it wins even when another row
        ' has service that day; an empty code is skipped.
        For Each d As cV4_提供票_月間DB_データ In 提供票データ_リスト
            For Each c As String In {cV4_月間スケジュール52_保健施設.Code外泊時費用, cV4_月間スケジュール55_介護医療院.Code外泊時費用}
                If "" <> c AndAlso 0 < d.Get日付(FCLib.en.プランまたは実績.実績, i日, c) Then Return "-1"
            Next
        Next
        For Each d As cV4_提供票_月間DB_データ In 提供票データ_リスト
            ' Otherwise the first row with an actual mark on the day supplies the kind.
            If 0 < d.Get日付(FCLib.en.プランまたは実績.実績, i日) Then Return d.strサービス種類
        Next
        Return "0"
    End Function
End Class

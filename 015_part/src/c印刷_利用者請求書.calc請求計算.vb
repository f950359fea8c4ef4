' Builds one user's billing data for the user invoice and collects its error messages. The monthly
' provision-schedule list, the service ledger table and the per-type unit totals are built on rd.
' The ledger table is stored on rd and scanned for service kinds. Those kinds choose which Add利用者
' calls fill o国保連データ_リスト. The error texts in the resulting form data are then copied into
' jobRiyosya, and the result tells whether any ledger row maps to an invoice service office. Three
' Select-based predicates sort service kinds and codes into groups.
Option Explicit On

Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices
Imports FCLib

Imports System.Collections.Generic
Imports FCLib.fcReports

Partial Public Class c印刷_利用者請求書


    ''' <summary>
    ''' Always replaces o国保連データ_リスト with a new list, so the caller gets a fresh list even when False
    ''' is returned. Returns True only when some Add利用者 call returned True, or the life-support
    ''' count from Sum単位数_金額 is positive, and at least one ledger row has a non-empty service-office
    ''' string.
    ''' </summary>
    Private Shared Function calc請求計算(ByVal jobRiyosya As cデータ_請求手順_利用者別, ByVal rd As cV4_請求_利用者情報, ByRef o国保連データ_リスト As List(Of cデータ_請求_国保連)) As Boolean
        ' The list is created here, before any Add利用者 call is passed it, so data from an earlier
        ' call is never carried over.
        o国保連データ_リスト = New List(Of cデータ_請求_国保連)

        ' Never set to True in this method; it is only passed as the last argument of Make別表リスト.
        Dim 実績データ As Boolean = False

        '交換情報共有項目開始_実績 ************************************

        Dim int訪問介護_生活援助_体制加算算定利用者数 As Integer = 0
        ' The With block runs the rd builders in order, each taking the previous result: per-type
        ' list reset, provision-schedule list, ledger table, then sums.
        With rd

            ' Runs before the list builders. The same leading 0 is passed to Make提供票リスト and
            ' Make別表リスト.
            .Makeサービス種類別単位数リスト初期化(0, .DB提供票_月間_リスト, .DB月単位情報_実績, .DB単位数管理実績_リスト)

            '提供票データ作成
            Dim w提供票月間リスト As List(Of cV4_請求_基本) = .Make提供票リスト(0, .DB提供票_月間_リスト)

            '(予)単位数管理サービス台帳作成
            Dim w別表Tbl As List(Of cV4_請求_基本) = Nothing
            ' The ledger table comes from the schedule list just built and from rd's
            ' unit-management result records. Its rows are what the later service-kind scan reads.
            w別表Tbl = .Make別表リスト(0, w提供票月間リスト, .DB単位数管理実績_リスト, 実績データ)
            Dim int訪問介護_定期巡回利用単位数 As Integer = 0
            Dim int訪問介護_定期巡回利用回数 As Integer = 0
            Dim int訪問介護_定期巡回日数 As Integer = 0
            Dim int訪問入浴介護_利用単位数 As Integer = 0
            Dim int訪問入浴介護_利用回数 As Integer = 0
            Dim int訪問入浴介護_利用日数 As Integer = 0
            Dim int訪問介護_夜間対応型加算利用単位数 As Integer = 0
            Dim int訪問介護_夜間対応型加算利用回数 As Integer = 0
            Dim int訪問看護_利用単位数 As Integer = 0
            Dim int訪問看護_利用回数 As Integer = 0
            Dim int訪問看護_日数 As Integer = 0
            Dim int長期利用者数 As Integer = 0
            Dim dic種類コード As New Dictionary(Of String, Integer)

            Dim w月サービス台帳Tbl As List(Of cV4_単位数管理DB_データ) = Nothing
            ' Fills the counters above ByRef. Of these, this method later reads only the
            ' life-support add-on user count, where a positive value lets the final service-office
            ' check run even when no form was added.
            .Sum単位数_金額(w別表Tbl, dic種類コード, w月サービス台帳Tbl, int訪問介護_定期巡回利用単位数, int訪問介護_定期巡回利用回数, int訪問介護_定期巡回日数, int訪問入浴介護_利用単位数, int訪問入浴介護_利用回数, int訪問入浴介護_利用日数, int訪問介護_夜間対応型加算利用単位数, int訪問介護_夜間対応型加算利用回数, int訪問看護_利用単位数, int訪問看護_利用回数, int訪問看護_日数, int長期利用者数, int訪問介護_生活援助_体制加算算定利用者数, True)
            ' Storing the table on rd means the scan loop, w別表 and the rd passed to Add利用者 all
            ' refer to the same table.
            .利用者請求書用_実績別表リスト = w別表Tbl

        End With

        ' Each Add flag holds the Boolean returned by one Add利用者 call. Any True flag selects the
        ' error-harvest branch and allows the final service-office check.
        Dim b複看Add As Boolean = False
        Dim b通着Add As Boolean = False
        Dim b短期生活Add As Boolean = False
        Dim b短期生活予防Add As Boolean = False
        Dim b短期療養Add As Boolean = False
        Dim b短期療養予防Add As Boolean = False
        Dim b施設Add As Boolean = False
        Dim b施設予防Add As Boolean = False
        Dim b共同生活Add As Boolean = False
        Dim b共同生活予防Add As Boolean = False
        Dim b特定施設Add As Boolean = False
        Dim b特定施設予防Add As Boolean = False
        Dim b福祉施設Add As Boolean = False
        Dim b保健施設Add As Boolean = False
        Dim b介護予防短期入所療養介護Add As Boolean = False
        ' Presence flags: each is set when some ledger row carries that service kind. They decide
        ' which Add利用者 calls run and which form lists are read for errors.
        Dim b認知症対応 As Boolean = False
        Dim b認知症対応予防 As Boolean = False
        Dim b特定施設 As Boolean = False
        Dim b特定施設予防 As Boolean = False
        Dim b認知症短期 As Boolean = False
        Dim b認知症短期予防 As Boolean = False
        Dim b特定施設短期 As Boolean = False
        Dim b地域特定施設短期 As Boolean = False
        Dim b通所リハ As Boolean = False
        Dim b通所リハ予防 As Boolean = False
        Dim b短期療養 As Boolean = False
        Dim b短期療養予防 As Boolean = False
        Dim b通所介護 As Boolean = False
        Dim b通所介護予防 As Boolean = False
        Dim b短期生活 As Boolean = False
        Dim b短期生活予防 As Boolean = False
        Dim b福祉施設 As Boolean = False
        Dim b地域福祉施設 As Boolean = False
        Dim b保健施設 As Boolean = False
        Dim b施設系2A As Boolean = False
        Dim b施設系2B As Boolean = False
        Dim b介護予防短期入所療養介護 As Boolean = False

        ' Every row is tested against every code, so a user can have several flags set. For
        ' example, rows of kind 21 and 52 set both b短期生活 and b保健施設.
        For Each c1人別 As cV4_請求_基本 In rd.利用者請求書用_実績別表リスト
            If 32 = c1人別.intサービス種類 Then b認知症対応 = True
            If 37 = c1人別.intサービス種類 Then b認知症対応予防 = True
            ' The specified-facility kind is compared with fc_.特定施設版_サービス種類, not with a literal
            ' number.
            If fc_.特定施設版_サービス種類 = c1人別.intサービス種類 Then b特定施設 = True
            If 35 = c1人別.intサービス種類 Then b特定施設予防 = True
            If 15 = c1人別.intサービス種類 Then b通所介護 = True
            If 65 = c1人別.intサービス種類 Then b通所介護予防 = True
            If 16 = c1人別.intサービス種類 Then b通所リハ = True
            If 66 = c1人別.intサービス種類 Then b通所リハ予防 = True
            If 21 = c1人別.intサービス種類 Then b短期生活 = True
            If 24 = c1人別.intサービス種類 Then b短期生活予防 = True
            If 22 = c1人別.intサービス種類 Then b短期療養 = True
            If 25 = c1人別.intサービス種類 Then b短期療養予防 = True
            ' A single row cannot be both 51 and 54, but rows across the table can set both flags.
            ' Both lead to the same single call below.
            If 51 = c1人別.intサービス種類 Then
                b福祉施設 = True
            ElseIf 54 = c1人別.intサービス種類 Then
                b地域福祉施設 = True
            End If
            If 52 = c1人別.intサービス種類 Then b保健施設 = True
            If 38 = c1人別.intサービス種類 Then b認知症短期 = True
            If 39 = c1人別.intサービス種類 Then b認知症短期予防 = True
            If 27 = c1人別.intサービス種類 Then b特定施設短期 = True
            If 28 = c1人別.intサービス種類 Then b地域特定施設短期 = True
            ' These kinds are compared as strings because "2A" and "2B" are not numeric. "55" is
            ' also matched through strサービス種類.
            If "2A" = c1人別.strサービス種類 Then b施設系2A = True
            If "2B" = c1人別.strサービス種類 Then b施設系2B = True
            If "55" = c1人別.strサービス種類 Then b介護予防短期入所療養介護 = True
        Next

        Dim w別表 As List(Of cV4_請求_基本) = rd.利用者請求書用_実績別表リスト

        ' The branches are exclusive, and only the first match runs. A user with both kind 32 and
        ' kind 35 rows gets only the group-living calls. Each branch except the last two calls
        ' Add利用者 twice, once with the fifth argument False and once with True, and the True result
        ' goes into the 予防 flag.
        If b認知症対応 OrElse b認知症対応予防 Then
            b共同生活Add = cV4_データ_様式_共通.Add利用者(5, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, False, False)
            b共同生活予防Add = cV4_データ_様式_共通.Add利用者(5, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, True, False)
        ElseIf b特定施設 OrElse b特定施設予防 Then
            b特定施設Add = cV4_データ_様式_共通.Add利用者(5, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, False, False)
            b特定施設予防Add = cV4_データ_様式_共通.Add利用者(5, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, True, False)
        ElseIf b認知症短期 OrElse b認知症短期予防 Then
            ' The short-stay branches pass True as the last argument, while the group-living and
            ' specified-facility branches pass False. All short-stay results are stored in the
            ' specified-facility Add flags.
            b特定施設Add = cV4_データ_様式_共通.Add利用者(5, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, False, True)
            b特定施設予防Add = cV4_データ_様式_共通.Add利用者(5, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, True, True)
        ElseIf b特定施設短期 Then
            b特定施設Add = cV4_データ_様式_共通.Add利用者(5, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, False, True)
        ElseIf b地域特定施設短期 Then
            b特定施設Add = cV4_データ_様式_共通.Add利用者(5, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, False, True)
        End If

        ' Form number 8 is used both here and for kind "55" below. Number 4 is shared by
        ' short-term care and the 2A/2B facilities, 3 is short-term living, 5 is the exclusive
        ' chain and 7 is the welfare facility.
        If b保健施設 Then
            b保健施設Add = cV4_データ_様式_共通.Add利用者(8, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, False, False)
        End If

        If b短期療養 OrElse b短期療養予防 Then
            b短期療養Add = cV4_データ_様式_共通.Add利用者(4, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, False, False)
            b短期療養予防Add = cV4_データ_様式_共通.Add利用者(4, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, True, False)
        End If

        If b短期生活 OrElse b短期生活予防 Then
            b短期生活Add = cV4_データ_様式_共通.Add利用者(3, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, False, False)
            b短期生活予防Add = cV4_データ_様式_共通.Add利用者(3, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, True, False)
        End If

        ' Kinds 51 and 54 share one non-preventive call with form number 7.
        If b福祉施設 OrElse b地域福祉施設 Then
            b福祉施設Add = cV4_データ_様式_共通.Add利用者(7, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, False, False)
        End If

        If b介護予防短期入所療養介護 Then
            b介護予防短期入所療養介護Add = cV4_データ_様式_共通.Add利用者(8, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, False, False)
        End If

        If b施設系2A OrElse b施設系2B Then
            b施設Add = cV4_データ_様式_共通.Add利用者(4, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, False, False)
            b施設予防Add = cV4_データ_様式_共通.Add利用者(4, c画面_国保連or包括.en請求計算方法.利用者請求書, rd, w別表, o国保連データ_リスト, True, False)
        End If

        ' The error list is recreated on every call. A non-empty food and residence error from rd
        ' is added first, ahead of any form errors.
        jobRiyosya.ErrMsg_リスト = New List(Of String)
        If "" <> rd.食費_居住費エラー情報 Then jobRiyosya.ErrMsg_リスト.Add(rd.食費_居住費エラー情報)

        ' When no Add flag is True, no form data is read and the zero-unit error is recorded
        ' instead.
        If b複看Add OrElse b通着Add OrElse b短期生活Add OrElse b短期生活予防Add OrElse b短期療養Add OrElse b短期療養予防Add OrElse b施設Add OrElse b施設予防Add OrElse b共同生活Add OrElse b共同生活予防Add OrElse b特定施設Add OrElse b特定施設予防Add OrElse b福祉施設Add OrElse b保健施設Add OrElse b介護予防短期入所療養介護Add Then

            For Each c1国 As cデータ_請求_国保連 In o国保連データ_リスト

                With c1国

                    'エラー情報を国保連データよりセットする
                    For zz As Integer = 0 To 99
                        ' Error arrays are read from index 0 up to the first empty string, with at
                        ' most 100 entries. Text after an empty entry is never read. エラー要因 is
                        ' overwritten on each hit, so it ends with the cause of the last error
                        ' found.
                        If "" = .V4_様式第一.エラー情報(zz) Then
                            Exit For
                        Else
                            jobRiyosya.エラー要因 = en.請求_利用者JOB_定義.エラー_様式第一
                            jobRiyosya.ErrMsg_リスト.Add(.V4_様式第一.エラー情報(zz))
                        End If

                    Next


                    ' These three arrays are parallel by index: the form list at i pairs with the
                    ' error cause at i. The preventive table reuses the 第八 and 第九 causes, because
                    ' those forms have no preventive variant here.
                    Dim list_c1様式_リスト() As List(Of cV4_データ_様式_共通) = {
                                                   .V4_様式第二_リスト,
                                                   .V4_様式第三_リスト,
                                                   .V4_様式第四_リスト,
                                                   .V4_様式第六_リスト,
                                                   .V4_様式第八_リスト,
                                                   .V4_様式第九_リスト}

                    Dim list_c1様式_エラー区分 = New en.請求_利用者JOB_定義() {
                                                   en.請求_利用者JOB_定義.エラー_様式第二,
                                                   en.請求_利用者JOB_定義.エラー_様式第三,
                                                   en.請求_利用者JOB_定義.エラー_様式第四,
                                                   en.請求_利用者JOB_定義.エラー_様式第六,
                                                   en.請求_利用者JOB_定義.エラー_様式第八,
                                                   en.請求_利用者JOB_定義.エラー_様式第九}

                    Dim 様式エラー区分_予防 = New en.請求_利用者JOB_定義() {
                                                   en.請求_利用者JOB_定義.エラー_様式第二の二,
                                                   en.請求_利用者JOB_定義.エラー_様式第三の二,
                                                   en.請求_利用者JOB_定義.エラー_様式第四の二,
                                                   en.請求_利用者JOB_定義.エラー_様式第六の二,
                                                   en.請求_利用者JOB_定義.エラー_様式第八,
                                                   en.請求_利用者JOB_定義.エラー_様式第九}

                    ' Each form list is read only when a matching presence flag is set. For
                    ' example, 第二 is read only when kind 15, 16, 65 or 66 was seen. Otherwise
                    ' Continue For skips it.
                    For i3様式 As Integer = 0 To list_c1様式_リスト.Length - 1

                        ' List.Equals compares references, so each check matches the slot by the
                        ' list instance returned by the property.
                        If list_c1様式_リスト(i3様式).Equals(.V4_様式第二_リスト) Then
                            If b通所介護 OrElse b通所リハ OrElse b通所介護予防 OrElse b通所リハ予防 Then
                            Else
                                Continue For
                            End If
                        End If
                        If list_c1様式_リスト(i3様式).Equals(.V4_様式第三_リスト) Then
                            If b短期生活 OrElse b短期生活予防 Then
                            Else
                                Continue For
                            End If
                        End If
                        ' Form 第四 covers both short-term care (22/25) and the 2A/2B facilities,
                        ' matching the form-number-4 calls above.
                        If list_c1様式_リスト(i3様式).Equals(.V4_様式第四_リスト) Then
                            If b短期療養 OrElse b短期療養予防 Then
                            ElseIf b施設系2A OrElse b施設系2B Then
                            Else
                                Continue For
                            End If
                        End If
                        ' Form 第六 is read for group-living and specified-facility kinds,
                        ' preventive or not. It is not read for the short-stay kinds that the
                        ' chain above also routes.
                        If list_c1様式_リスト(i3様式).Equals(.V4_様式第六_リスト) Then
                            If b認知症対応 OrElse b特定施設 Then
                            ElseIf b認知症対応予防 OrElse b特定施設予防 Then
                            Else
                                Continue For
                            End If
                        End If

                        If list_c1様式_リスト(i3様式).Equals(.V4_様式第八_リスト) Then
                            If b福祉施設 OrElse b地域福祉施設 Then
                            Else
                                Continue For
                            End If
                        End If

                        ' Form 第九 pairs with the form-number-8 calls: kind 52 and kind "55".
                        If list_c1様式_リスト(i3様式).Equals(.V4_様式第九_リスト) Then
                            If b保健施設 OrElse b介護予防短期入所療養介護 Then
                            Else
                                Continue For
                            End If
                        End If

                        For Each c1様式 As cV4_データ_様式_共通 In list_c1様式_リスト(i3様式)

                            ' The form lists can hold other users' entries, so only entries whose
                            ' FK matches this user are read.
                            If rd.FK_利用者 <> c1様式.FK_利用者 Then
                                Continue For
                            End If

                            'エラー情報を国保連データよりセットする
                            For zz As Integer = 0 To 99
                                If "" = c1様式.伝送_01_基本情報.エラー情報(zz) Then
                                    Exit For
                                Else
                                    ' Is予防 on the form entry, not the presence flags, chooses
                                    ' which cause table sets エラー要因.
                                    If c1様式.Is予防 Then
                                        jobRiyosya.エラー要因 = 様式エラー区分_予防(i3様式)
                                    Else
                                        jobRiyosya.エラー要因 = list_c1様式_エラー区分(i3様式)
                                    End If
                                    jobRiyosya.ErrMsg_リスト.Add(c1様式.伝送_01_基本情報.エラー情報(zz))
                                End If

                            Next

                            ' The detail, summary, special-resident and social-welfare record
                            ' lists are each scanned with the same first-empty-stops rule as the
                            ' basic-information record.
                            For i11 As Integer = 0 To c1様式.伝送_02_明細情報_リスト.Count - 1
                                For zz As Integer = 0 To 99
                                    If "" = c1様式.伝送_02_明細情報_リスト(i11).エラー情報(zz) Then
                                        Exit For
                                    Else
                                        If c1様式.Is予防 Then
                                            jobRiyosya.エラー要因 = 様式エラー区分_予防(i3様式)
                                        Else
                                            jobRiyosya.エラー要因 = list_c1様式_エラー区分(i3様式)
                                        End If
                                        jobRiyosya.ErrMsg_リスト.Add(c1様式.伝送_02_明細情報_リスト(i11).エラー情報(zz))
                                    End If

                                Next
                            Next

                            For i11 As Integer = 0 To c1様式.伝送_10_集計情報_リスト.Count - 1
                                For zz As Integer = 0 To 99
                                    If "" = c1様式.伝送_10_集計情報_リスト(i11).エラー情報(zz) Then
                                        Exit For
                                    Else
                                        If c1様式.Is予防 Then
                                            jobRiyosya.エラー要因 = 様式エラー区分_予防(i3様式)
                                        Else
                                            jobRiyosya.エラー要因 = list_c1様式_エラー区分(i3様式)
                                        End If
                                        jobRiyosya.ErrMsg_リスト.Add(c1様式.伝送_10_集計情報_リスト(i11).エラー情報(zz))
                                    End If

                                Next
                            Next

                            For i11 As Integer = 0 To c1様式.伝送_11_特定入所者情報_リスト.Count - 1
                                For zz As Integer = 0 To 99
                                    If "" = c1様式.伝送_11_特定入所者情報_リスト(i11).エラー情報(zz) Then
                                        Exit For
                                    Else
                                        If c1様式.Is予防 Then
                                            jobRiyosya.エラー要因 = 様式エラー区分_予防(i3様式)
                                        Else
                                            jobRiyosya.エラー要因 = list_c1様式_エラー区分(i3様式)
                                        End If
                                        jobRiyosya.ErrMsg_リスト.Add(c1様式.伝送_11_特定入所者情報_リスト(i11).エラー情報(zz))
                                    End If

                                Next
                            Next

                            For i11 As Integer = 0 To c1様式.伝送_12_社会福祉法人_リスト.Count - 1
                                For zz As Integer = 0 To 99
                                    If "" = c1様式.伝送_12_社会福祉法人_リスト(i11).エラー情報(zz) Then
                                        Exit For
                                    Else
                                        If c1様式.Is予防 Then
                                            jobRiyosya.エラー要因 = 様式エラー区分_予防(i3様式)
                                        Else
                                            jobRiyosya.エラー要因 = list_c1様式_エラー区分(i3様式)
                                        End If
                                        jobRiyosya.ErrMsg_リスト.Add(c1様式.伝送_12_社会福祉法人_リスト(i11).エラー情報(zz))
                                    End If

                                Next
                            Next

                        Next

                    Next

                End With

            Next

        Else
            ' Reached when no Add call succeeded, which this branch reports as a zero result-unit
            ' total.
            jobRiyosya.エラー要因 = en.請求_利用者JOB_定義.エラー_実績単位数が０
            jobRiyosya.ErrMsg_リスト.Add("実績の単位数が０です")
        End If

        ' Stays False unless the gate below passes and some ledger row yields a service office.
        Dim bあり As Boolean = False
        If b複看Add OrElse b通着Add OrElse b短期生活Add OrElse b短期生活予防Add OrElse b短期療養Add OrElse b短期療養予防Add OrElse b施設Add OrElse b施設予防Add OrElse b共同生活Add OrElse b共同生活予防Add OrElse b特定施設Add OrElse b特定施設予防Add OrElse b福祉施設Add OrElse b保健施設Add OrElse b介護予防短期入所療養介護Add OrElse 0 < int訪問介護_生活援助_体制加算算定利用者数 Then

            For Each c1 As cV4_請求_基本 In w別表
                With c1
                    ' Stops at the first row whose service kind gives a non-empty office string.
                    ' An empty string for every row leaves the result False.
                    If "" <> Get利用者請求書_サービス事業所(.strサービス種類) Then
                        bあり = True
                        Exit For
                    End If
                End With
            Next

        End If

        Return bあり
    End Function

    ''' <summary>
    ''' True only when the service kind converts to 11 and the service code is in the
    ''' slash-delimited list. For example, kind "11" with code "7211" finds "/7211/" and returns
    ''' True, while code "721" searches for "/721/" and does not match.
    ''' </summary>
    Private Shared Function is訪問介護サービス_生活援助(ByVal md As c月間DB_データ) As Boolean
        Dim w生活援助 As String = "/7211/7212/7213/7221/7222/7223/7231/7232/7233/7241/7242/7243/7311/7312/7313/7321/7322/7323/7331/7332/7333/7341/7342/7343"
        w生活援助 += "/8001/8002/8003/8004/8005/8006/8013/8014/8015/8016/8017/8018"
        w生活援助 += "/8025/8026/8027/8028/8029/8030/8037/8038/8039/8040/8041/8042"
        w生活援助 += "/8061/8062/8063/8064/8065/8066/8067/8068/8069/8070/8071/8072"
        ' The closing slash lets the last code match too. Because of the slashes on both sides, a
        ' code is matched only as a whole entry, never as part of a longer one.
        w生活援助 += "/"

        Return If(11 = fc.ToInt(md.対象_サービス種類, False) AndAlso InStr(w生活援助, "/" & md.対象_サービスコード & "/") > 0, True, False)

    End Function

    ''' <summary>
    ''' Returns False for the listed kinds and True for every other string, including empty or
    ''' unknown values.
    ''' </summary>
    Private Shared Function is医療費控除対象_サービス種類(ByVal syurui As String) As Boolean
        Select Case syurui
            Case "17", "67",
                 "32",
                 "37",
                 "33",
                 "36",
                 "35",
                 "99",
                 "38",
                 "39",
                 "27",
                 "28"
                Return False
            Case Else
                Return True
        End Select
    End Function
    ''' <summary>
    ''' Returns True only for the listed kinds, which include the string codes "2A", "2B" and "55".
    ''' Any other value, empty included, gives False.
    ''' </summary>
    Private Shared Function is医療系サービス種類(ByVal syurui As String) As Boolean
        Select Case syurui
            Case "52",
                 "22",
                 "25",
                 "13",
                 "63",
                 "14",
                 "64",
                 "16",
                 "66",
                 "31",
                 "34",
                 "55",
                 "2A",
                 "2B"
                Return True
            Case Else
                Return False
        End Select
    End Function

End Class

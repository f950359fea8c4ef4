''' <summary>
''' Returns True only when serviceCode is one of the four Codeサービス提供体制加算 constants (Ⅰイ, Ⅰロ, Ⅱ, Ⅲ) of
''' the schedule class that matches the service kind. The kinds come in pairs: 21/24, 22/25, 38/39,
''' 27/28 and 2A/2B. Both kinds in a pair compare against the same class's constants. Any other
''' kind, or any other code for a listed kind, falls through to False.
''' </summary>
Public Class サービス提供体制強化加算コード
    ''' <summary>
    ''' syuuri is an Object and is matched through ToString, so an Integer 21 and the string "21"
    ''' act the same. A Nothing argument throws NullReferenceException before any test runs.
    ''' </summary>
    Public Shared Function Isサービス提供体制強化加算_限度額管理対象外(ByVal syuuri As Object, ByVal serviceCode As String) As Boolean
        Select Case syuuri.ToString

            Case "21"   '短期生活
                Select Case serviceCode
                    ' When a code misses this inner Select, the outer Case ends without returning,
                    ' and control reaches the final Return False.
                    Case cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰイ, _
                        cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰロ, _
                        cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅱ, _
                        cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅲ
                        Return True
                End Select
            ' Kind 24 has no class of its own and reuses the 21 constants. For example, kind "24"
            ' with cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅱ returns True.
            Case "24"   '短期生活
                Select Case serviceCode
                    Case cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰイ, _
                        cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰロ, _
                        cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅱ, _
                        cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅲ
                        Return True
                End Select


            Case "22"   '短期老健。保険だとまだ内訳ふえるみたい
                Select Case serviceCode
                    Case cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅰイ, _
                         cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅰロ, _
                         cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅱ, _
                         cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅲ
                        Return True
                End Select
            ' Kind 25 checks the same 22 constants, so any change to the 22 list must be made here
            ' too.
            Case "25"   '短期老健。保険だとまだ内訳ふえるみたい
                Select Case serviceCode
                    Case cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅰイ, _
                         cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅰロ, _
                         cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅱ, _
                         cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅲ
                        Return True
                End Select


            Case "38"   '短期認知症
                Select Case serviceCode
                    Case cV4_月間スケジュール38_短期認知GH.Codeサービス提供体制加算Ⅰイ, _
                         cV4_月間スケジュール38_短期認知GH.Codeサービス提供体制加算Ⅰロ, _
                         cV4_月間スケジュール38_短期認知GH.Codeサービス提供体制加算Ⅱ, _
                         cV4_月間スケジュール38_短期認知GH.Codeサービス提供体制加算Ⅲ
                        Return True
                End Select
            ' Kind 39 mirrors 38, so both Cases must list the same four constants.
            Case "39"   '短期認知症
                Select Case serviceCode
                    Case cV4_月間スケジュール38_短期認知GH.Codeサービス提供体制加算Ⅰイ, _
                         cV4_月間スケジュール38_短期認知GH.Codeサービス提供体制加算Ⅰロ, _
                         cV4_月間スケジュール38_短期認知GH.Codeサービス提供体制加算Ⅱ, _
                         cV4_月間スケジュール38_短期認知GH.Codeサービス提供体制加算Ⅲ
                        Return True
                End Select

            Case "27"   '短期特定施設
                Select Case serviceCode
                    Case cV4_月間スケジュール27_短期特定施設.Codeサービス提供体制加算Ⅰイ, _
                         cV4_月間スケジュール27_短期特定施設.Codeサービス提供体制加算Ⅰロ, _
                         cV4_月間スケジュール27_短期特定施設.Codeサービス提供体制加算Ⅱ, _
                         cV4_月間スケジュール27_短期特定施設.Codeサービス提供体制加算Ⅲ
                        Return True
                End Select
            Case "28"   '短期特定施設
                Select Case serviceCode
                    Case cV4_月間スケジュール27_短期特定施設.Codeサービス提供体制加算Ⅰイ, _
                         cV4_月間スケジュール27_短期特定施設.Codeサービス提供体制加算Ⅰロ, _
                         cV4_月間スケジュール27_短期特定施設.Codeサービス提供体制加算Ⅱ, _
                         cV4_月間スケジュール27_短期特定施設.Codeサービス提供体制加算Ⅲ
                        Return True
                End Select

            Case "2A"   '短期医療院
                Select Case serviceCode
                    Case cV4_月間スケジュール2A_短期医療院.Codeサービス提供体制加算Ⅰイ, _
                         cV4_月間スケジュール2A_短期医療院.Codeサービス提供体制加算Ⅰロ, _
                         cV4_月間スケジュール2A_短期医療院.Codeサービス提供体制加算Ⅱ, _
                         cV4_月間スケジュール2A_短期医療院.Codeサービス提供体制加算Ⅲ
                        Return True
                End Select
            ' Kind 2B uses the 2A class constants, the same pattern as the other pairs.
            Case "2B"   '短期医療院
                Select Case serviceCode
                    Case cV4_月間スケジュール2A_短期医療院.Codeサービス提供体制加算Ⅰイ, _
                         cV4_月間スケジュール2A_短期医療院.Codeサービス提供体制加算Ⅰロ, _
                         cV4_月間スケジュール2A_短期医療院.Codeサービス提供体制加算Ⅱ, _
                         cV4_月間スケジュール2A_短期医療院.Codeサービス提供体制加算Ⅲ
                        Return True
                End Select
        End Select
        ' This is reached for unlisted kinds such as "11", and for listed kinds whose code is not
        ' one of the four additions.
        Return False
    End Function
End Class

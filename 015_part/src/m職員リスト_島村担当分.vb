' Draws a header label and the latest business-journal creation date for the staff list when one
' of three journal tab sheets is current. Both functions return False without drawing on any other
' sheet, and True otherwise, even when Run.MajorNo matches neither of the two tab buttons and
' nothing gets drawn.
Imports FCLib
Imports System.Drawing

Module m職員リスト_島村担当分

  ''' <summary>
  ''' 職員リスト_ヘッダ表示処理
  ''' </summary>
  ''' <param name="g"></param>
  ''' <param name="width"></param>
  ''' <param name="height"></param>
  ''' <param name="i表面色"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function 職員リスト_ヘッダ表示処理(ByVal g As Graphics, _
                                ByVal width As Integer, _
                                ByVal height As Integer, _
                                ByVal i表面色 As Color) As Boolean


    Dim 色 As Color
    Dim blnUse As Boolean = False

    If Run.MinorNo <> en.タブシート_番号.日常業務_業務日誌 _
      And Run.MinorNo <> en.タブシート_番号.日常業務_提供_業務日誌 _
      And Run.MinorNo <> en.タブシート_番号.施設日常業務_業務日誌 Then

      Return False
    End If

    Select Case Run.MajorNo
      Case en.タブボタン_番号.日常業務, en.タブボタン_番号.施設日常業務

        ' ---------------------------------
        Select Case Run.MinorNo
          Case en.タブシート_番号.日常業務_業務日誌, en.タブシート_番号.日常業務_提供_業務日誌, en.タブシート_番号.施設日常業務_業務日誌
            ' Fixed label at x 140, y 4 in 9-point bold.
            fc.gグラフィック関係.draw文字列(g, 140, 4, "最新作成日", Color.Black, "ＭＳ ゴシック", 9, True)

        End Select
        ' ---------------------------------


    End Select

    Return True

  End Function

  ''' <summary>
  ''' 職員リスト_Extra表示処理
  ''' </summary>
  ''' <param name="sd"></param>
  ''' <param name="g"></param>
  ''' <param name="width"></param>
  ''' <param name="height"></param>
  ''' <param name="ButtonStatus"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function 職員リスト_Extra表示処理(ByRef sd As cデータ_ログイン, _
                                          ByVal g As Graphics, _
                                          ByVal width As Integer, _
                                          ByVal height As Integer, _
                                          ByVal ButtonStatus As FCLib.en.ボタン_表示状態) As Boolean

    Dim sqlAdo As cAdo

    Dim str As String
    Dim 文字列色 As Color
    Dim 色 As Color
    Dim i表示 As Integer
    Dim xInt As Integer, yInt As Integer

    Dim str職員数 As String

    If Run.MinorNo <> en.タブシート_番号.日常業務_業務日誌 _
    And Run.MinorNo <> en.タブシート_番号.日常業務_提供_業務日誌 _
    And Run.MinorNo <> en.タブシート_番号.施設日常業務_業務日誌 Then

      Return False
    End If

    yInt = 3
    str = ""

    文字列色 = Color.Black
    ' Unless the button is pressed, the text takes the color Run.Get背景色と枠色 returns for the current
    ' tab; a date other than today switches it back to black below.
    If ButtonStatus <> FCLib.en.ボタン_表示状態.o押されている Then
      文字列色 = Run.Get背景色と枠色(Run.MajorNo)
    End If

    sqlAdo = fc.AdoObj_Seq

    str = ""

    xInt = 150


    ' 日付
    Select Case Run.MajorNo
      Case en.タブボタン_番号.日常業務, en.タブボタン_番号.施設日常業務

        ' ---------------------------------
        Select Case Run.MinorNo
          Case en.タブシート_番号.日常業務_業務日誌, en.タブシート_番号.日常業務_提供_業務日誌, en.タブシート_番号.施設日常業務_業務日誌

            ' A null date draws nothing, yet the function still returns True.
            If mAdo.isNullDate(sd.業務日誌_最新作成日) = False Then
              str = fc.d日付関係.和暦簡略Dot表示YMD(sd.業務日誌_最新作成日)

              ' Only the date parts are compared, so today's date keeps the unpressed-button color
              ' and any other day is drawn in black.
              If fc.d日付関係.日付D(sd.業務日誌_最新作成日) <> fc.d日付関係.日付D(fc.d日付関係.当日(False)) Then
                文字列色 = Color.Black
              End If

              fc.gグラフィック関係.draw文字列(g, xInt, yInt, str, 文字列色, "ＭＳ ゴシック", 9, False)
            End If
        End Select
        ' ---------------------------------

    End Select

    Return True

  End Function

End Module

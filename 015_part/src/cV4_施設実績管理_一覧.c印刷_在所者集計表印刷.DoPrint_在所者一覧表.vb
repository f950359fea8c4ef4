' Turns a list of in-facility summary records into pages of print cells. The method copies the
' input, then walks the copy: whenever the row counter wraps, it counts a new page, adds a fresh
' cell list to PrintDataListOfList and lays out a header, and every record then gets one detail
' row.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports FCLib
Imports Microsoft.VisualBasic

Partial Public Class cV4_施設実績管理_一覧
    Inherits c一覧表示_基本クラス

    Partial Public Class c印刷_在所者集計表印刷
        Inherits cデータ_基本


        Private List_CydaTec_PrintData As List(Of 在所者集計データ)
        Private mOld_Option基準年月 As Date

        ''' <summary>
        ''' The parameter shadows the field of the same name, so the field is not read here.
        ''' </summary>
        Private Sub DoPrint_在所者一覧表(ByVal List_CydaTec_PrintData As List(Of 在所者集計データ))

            getumatu = FCLib.fc.d日付関係.月末(mOld_Option基準年月)

            Dim ypos As Integer
            Dim mGyo As Integer

            Dim PrintCells As New List(Of c印刷_Cell)
            Dim mColumn As Integer = 2773
            mFootTop = 1750

            mPage = 0

            Dim PrintSource As New List(Of 在所者集計データ)
            For Each x In List_CydaTec_PrintData
                PrintSource.Add(x)
            Next

            '個人の行のスタート行
            mGyo = 1
            mPage = 0
            ' With an empty list no page is added and mPage stays 0.
            For Each x As 在所者集計データ In PrintSource
                ' With mMaxGyo at 3, rows run 1, 2, 3, and the fourth record resets to 1 and opens
                ' page 2.
                If mGyo > mMaxGyo Then mGyo = 1

                If mGyo = 1 Then
                    mPage += 1
                    PrintCells = New List(Of c印刷_Cell)
                    PrintDataListOfList.Add(PrintCells)
                    ypos = 0
                    ' ypos restarts at 0 for each page.
                    Call printHeader_在所者一覧表(PrintCells, mColumn, x, ypos)
                End If

                Call printDetail_在所者一覧表(PrintCells, mColumn, x, ypos, mGyo)

                mGyo += 1

            Next

        End Sub


    End Class


End Class

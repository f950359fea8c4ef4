' Lays out one detail row of an ActiveReports section that shows an issue box beside a long-term
' and a short-term goal box, each of which may have a period box. Format sets the 0,2,0,2 padding
' on some boxes according to the row's four display flags. BeforePrint then brings the issue
' column and both goal columns to one common height, stacking, moving or hiding the period boxes.
' Both handlers read the DataTable row at rowCount, and only BeforePrint advances it, so Format
' must run before BeforePrint for each row.
Imports GrapeCity.ActiveReports

Public Class rpt_s施設計画書_モニタリング総括_計画書1段目

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format

        ' Each flag column needs a value that converts to Boolean; a DBNull cell fails the
        ' conversion.
        Dim 期間表示_長期 As Boolean = CType(DataSource, DataTable).Rows(rowCount)("期間表示_長期")
        Dim 期間表示_短期 As Boolean = CType(DataSource, DataTable).Rows(rowCount)("期間表示_短期")
        Dim 目標表示_長期 As Boolean = CType(DataSource, DataTable).Rows(rowCount)("目標表示_長期")
        Dim 目標表示_短期 As Boolean = CType(DataSource, DataTable).Rows(rowCount)("目標表示_短期")

        Dim Pad As New GrapeCity.ActiveReports.PaddingEx(0, 2, 0, 2)

        ' Padding is set only when the long-term period and goal both show, or else when the
        ' short-term pair both show; all other flag combinations leave padding untouched.
        If 期間表示_長期 = True AndAlso 目標表示_長期 Then

            Me.txt課題.Padding = Pad

            If 期間表示_短期 = False AndAlso 目標表示_短期 Then
                Me.txt短期目標.Padding = Pad
            ElseIf 期間表示_短期 AndAlso 目標表示_短期 = False Then
                Me.txt短期目標_期間.Padding = Pad
            End If

        ElseIf 期間表示_短期 Then

            If 期間表示_短期 AndAlso 目標表示_短期 Then

                Me.txt課題.Padding = Pad

                If 期間表示_長期 = False AndAlso 目標表示_長期 Then
                    Me.txt長期目標.Padding = Pad
                ElseIf 期間表示_長期 AndAlso 目標表示_長期 = False Then
                    Me.txt長期目標_期間.Padding = Pad
                End If
            End If
        End If

    End Sub

    Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint


        Dim 期間表示_長期 As Boolean = CType(DataSource, DataTable).Rows(rowCount)("期間表示_長期")
        Dim 期間表示_短期 As Boolean = CType(DataSource, DataTable).Rows(rowCount)("期間表示_短期")
        Dim 目標表示_長期 As Boolean = CType(DataSource, DataTable).Rows(rowCount)("目標表示_長期")
        Dim 目標表示_短期 As Boolean = CType(DataSource, DataTable).Rows(rowCount)("目標表示_短期")

        ' Height the long-term column needs: goal plus period when both show, the period alone
        ' when the goal is off, and the goal alone when there is no period.
        Dim 長期目標との高さ合計 As Single = 0.0F
        If 期間表示_長期 Then
            If 目標表示_長期 Then
                長期目標との高さ合計 = Me.txt長期目標.Height + Me.txt長期目標_期間.Height
            Else
                長期目標との高さ合計 = Me.txt長期目標_期間.Height
            End If
        Else
            長期目標との高さ合計 = Me.txt長期目標.Height
        End If

        Dim 短期目標との高さ合計 As Single = 0.0F
        If 期間表示_短期 Then
            If 目標表示_短期 Then
                短期目標との高さ合計 = Me.txt短期目標.Height + Me.txt短期目標_期間.Height
            Else
                短期目標との高さ合計 = Me.txt短期目標_期間.Height
            End If
        Else
            短期目標との高さ合計 = Me.txt短期目標.Height
        End If

        ' Example: issue 1.0, long-term 0.6+0.3=0.9, short-term 1.2 gives Height 1.2, and every
        ' column is stretched to that.
        Dim Height As Single = Math.Max(Math.Max(Me.txt課題.Height, 長期目標との高さ合計), 短期目標との高さ合計)

        Me.txt課題.Height = Height

        If 期間表示_長期 Then
            If 目標表示_長期 Then

                ' Boxes only grow. The period keeps its height and the goal absorbs the
                ' difference, so goal 0.6 with period 0.3 and Height 1.2 becomes goal 0.9, and the
                ' period then sits directly below it.
                If Height > Me.txt長期目標.Height + Me.txt長期目標_期間.Height Then
                    Me.txt長期目標.Height = Height - Me.txt長期目標_期間.Height
                End If

                Me.txt長期目標_期間.Top = Me.txt長期目標.Top + Me.txt長期目標.Height
            Else

                ' With the goal hidden, the period box moves up into the goal's slot and stretches
                ' alone.
                Me.txt長期目標_期間.Top = Me.txt長期目標.Top
                Me.txt長期目標.Visible = False

                If Height > Me.txt長期目標_期間.Height Then
                    Me.txt長期目標_期間.Height = Height
                End If
            End If
        Else

            ' Without a period, the goal box fills the column and the period box is hidden.
            If Height > Me.txt長期目標.Height Then
                Me.txt長期目標.Height = Height
            End If

            Me.txt長期目標_期間.Visible = False
        End If

        ' The short-term column follows the same rules as the long-term one.
        If 期間表示_短期 Then
            If 目標表示_短期 Then
                If Height > Me.txt短期目標.Height + Me.txt短期目標_期間.Height Then
                    Me.txt短期目標.Height = Height - Me.txt短期目標_期間.Height
                End If
                Me.txt短期目標_期間.Top = Me.txt短期目標.Top + Me.txt短期目標.Height
            Else
                Me.txt短期目標_期間.Top = Me.txt短期目標.Top
                Me.txt短期目標.Visible = False

                If Height > Me.txt短期目標_期間.Height Then
                    Me.txt短期目標_期間.Height = Height
                End If
            End If
        Else
            If Height > Me.txt短期目標.Height Then
                Me.txt短期目標.Height = Height
            End If
            Me.txt短期目標_期間.Visible = False
        End If

        ' Advancing here moves the next detail's reads to the next data row.
        rowCount += 1

    End Sub
End Class

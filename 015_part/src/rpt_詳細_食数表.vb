''' <summary>
''' An ActiveReports section report prints one detail row per meal-count record and can group rows
''' by building and floor, or by unit, with a page break before each group. Each detail row hides a
''' category/form value that repeats the previous row's by blanking it and removing its top border,
''' so repeated values read as one merged cell. Rows flagged as totals are shaded gray.
''' </summary>
Public Class rpt_詳細_食数表
    ''' <summary>
    ''' Holds the previous detail row's category/form text across BeforePrint calls.
    ''' </summary>
    Private _before表示用_区分_形態名 As String = String.Empty
    Private _endDataCount As Integer = 0
    Public Sub New(ByVal isフロアごと改ページ As Boolean, ByVal isユニットごと改ページ As Boolean)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If isフロアごと改ページ = True Then

            ' Building name plus floor keeps equal floor numbers in different buildings apart.
            Me.grhグループ.DataField = "=棟名+フロア"
            Me.lblグループ.Text = "フロア"
            Me.txtグループ.DataField = "=棟名 + "" "" + フロア"

        ElseIf isユニットごと改ページ = True Then

            Me.grhグループ.DataField = "ユニット"
            Me.lblグループ.Text = "ユニット"
            Me.txtグループ.DataField = "ユニット"

        End If

        ' When both flags are true, the floor grouping above wins.
        If isフロアごと改ページ = True OrElse isユニットごと改ページ = True Then
            Me.grhグループ.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.Before
        End If
    End Sub


    Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint

        Me.txt表示用_区分_形態名.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_区分_形態名.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.txt表示用_区分_形態名.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_区分_形態名.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid

        Dim current表示用_区分_形態名 As String = Me.txt表示用_区分_形態名.Text
        If current表示用_区分_形態名 = _before表示用_区分_形態名 Then
            Me.txt表示用_区分_形態名.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
            Me.txt表示用_区分_形態名.Text = String.Empty
        End If
        ' The unblanked text is stored, so a third repeated row still matches.
        _before表示用_区分_形態名 = current表示用_区分_形態名


        ' The flag text must convert to Boolean or CType throws.
        If CType(Me.txt合計行判定用.Text, Boolean) Then
            Me.txt表示用_食種名.BackColor = Color.LightGray
            Me.txt表示用_朝食数.BackColor = Color.LightGray
            Me.txt表示用_昼食数.BackColor = Color.LightGray
            Me.txt表示用_夕食数.BackColor = Color.LightGray
            ' The reset makes the row after a total show its category again.
            _before表示用_区分_形態名 = String.Empty
        Else
            Me.txt表示用_食種名.BackColor = Color.Transparent
            Me.txt表示用_朝食数.BackColor = Color.Transparent
            Me.txt表示用_昼食数.BackColor = Color.Transparent
            Me.txt表示用_夕食数.BackColor = Color.Transparent
        End If


    End Sub
End Class

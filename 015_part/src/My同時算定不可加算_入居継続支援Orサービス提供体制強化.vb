Imports FCLib

''' <summary>
''' The choice between the continuity add-on (入居継続支援加算 / 日常生活継続支援加算) and サービス提供体制強化加算,
''' which cannot be billed together (c請求's check: エラー_同時算定不可). SelectedValue: 1 the continuity add-on,
''' 2 サービス提供体制強化加算, Integer.MinValue nothing chosen.
''' </summary>
Public Class My同時算定不可加算_入居継続支援Orサービス提供体制強化
    Inherits UserControl

    Private rdo継続支援 As New RadioButton With {.AutoSize = True, .Location = New Point(8, 6)}
    Private rdo体制強化 As New RadioButton With {.AutoSize = True, .Location = New Point(8, 30), .Text = "サービス提供体制強化加算"}

    Public Property Title As String

    Public Sub New()
        rdo継続支援.Text = ServiceCodeManager.Get継続支援加算名称()
        Controls.AddRange({rdo継続支援, rdo体制強化})
    End Sub

    Public ReadOnly Property SelectedValue As Integer
        Get
            If rdo継続支援.Checked Then Return 1
            If rdo体制強化.Checked Then Return 2
            Return Integer.MinValue
        End Get
    End Property

    ''' <summary>
    ''' Checks iDefault's choice and answers whether the choice is needed: an own office of a service kind with a
    ''' continuity add-on has both add-ons in its set-up for the month (the resident's month, else this month).
    ''' </summary>
    Public Function PrepareIfNeeded(ByVal i利用者プロパティ As c利用者_プロパティ, ByVal i請求計算情報 As cV4_請求_利用者情報, ByVal iDefault As Integer) As Boolean
        rdo継続支援.Checked = (iDefault = 1)
        rdo体制強化.Checked = (iDefault = 2)
        Dim ym As Integer = If(i利用者プロパティ IsNot Nothing, i利用者プロパティ.対象年月YYYYMM_Int, fc.d日付関係.西暦YM_Int(Today))
        For Each 種類 As Integer In {51, 54, 33}
            Dim 継続 As String = If(種類 = 33, c利用者_プロパティ.enum加減算名称.入居継続支援加算, c利用者_プロパティ.enum加減算名称.日常生活継続支援加算).ToString
            If 1 < c利用者_プロパティ.f_get加減算_サービス事業所の体制値(種類, ym, 継続) AndAlso
               1 < c利用者_プロパティ.f_get加減算_サービス事業所の体制値(種類, ym, c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString) Then Return True
        Next
        Return False
    End Function
End Class

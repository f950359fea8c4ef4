Option Strict Off
Option Explicit On

''' <summary>
''' The TMS sales totals; cTMS売上情報_集計 sums the uploaded rows into a list of cTMS_統計情報.
''' </summary>
Public Class dlgTMSデータ_集計情報
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One row of the totals (a category of 集計種類名称, or the total row). The total row is summed
    ''' over every public property, so each is an Integer.
    ''' </summary>
    Public Class cTMS_統計情報
        Public Property 費用合計 As Integer
        Public Property 保険請求額 As Integer
        Public Property 公費請求額 As Integer
        Public Property 利用者負担額 As Integer
        Public Property 社福軽減額 As Integer
        Public Property 制度１軽減額 As Integer
        Public Property 制度３軽減額 As Integer
        Public Property 限度額超過分 As Integer
        Public Property 利用者分総額 As Integer
    End Class

End Class

''' <summary>
''' An insurer (a row of M_登録情報_保険者) in the insurer cache.
''' </summary>
Public Class cデータ_保険者
    Inherits cデータ_基本

    ''' <summary>
    ''' The string fields start as "", so a record that was never loaded yields empty text rather
    ''' than Nothing.
    ''' </summary>
    Public 保険者番号 As String = ""
    Public 保険者名 As String = ""
    Public 保険者名かな As String = ""
    Public IsYuko As Boolean

    Public Sub New()
        MyBase.New(Nothing, "M_登録情報_保険者")
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Reads the current record of adoObj by column name (保険者名かな comes from 保険者名_フリガナ) and always
    ''' returns True.
    ''' </summary>
    Public Overrides Function LoadData_Ado(adoObj As cAdo) As Boolean
        With adoObj
            更新キー = .GetString("更新キー")
            保険者番号 = .GetString("保険者番号")
            保険者名 = .GetString("保険者名")
            保険者名かな = .GetString("保険者名_フリガナ")
            IsYuko = .GetBoolean("有効フラグ")
        End With
        Return True
    End Function
End Class

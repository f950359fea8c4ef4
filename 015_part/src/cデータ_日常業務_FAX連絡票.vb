''' <summary>
''' Maps one FAX contact sheet record between database columns and the shared record class c記録系_基本.
''' InvokeLoadInf reads a row and runs the free-text columns through DecodeChar. InvokeSaveInf
''' writes the fields back to the same columns, but does not write レコード更新情報. GetDataClassType
''' reports the runtime type of the instance.
''' </summary>
Public Class cデータ_日常業務_FAX連絡票
    Inherits cデータ_記録系クラス_基本
    Public 作成者 As String
    Public 作成年月日 As Date

    ''' <summary>
    ''' Builds a new record object from the cursor's current row; n is not used.
    ''' </summary>
    Public Overrides Function InvokeLoadInf(ByRef adoobj As FCLib.cAdo, ByVal n As Integer) As c記録系_基本

        Dim DataS As New c記録系_基本
        DataS.Seq番号 = adoobj.GetInt("Seq番号")
        DataS.更新キー = adoobj.GetString("更新キー")
        DataS.年月日 = adoobj.GetDate("年月日")
        ' The 作成者 column is held in the shared 報告者 field and is written back from that field on
        ' save.
        DataS.報告者 = adoobj.GetString("作成者")
        DataS.区分 = adoobj.GetString("区分")
        DataS.宛先_種類 = adoobj.GetString("宛先_種類")
        ' Only the six free-text columns are passed through DecodeChar; codes, numbers and dates
        ' are read as they are.
        DataS.宛先_内容 = FCLib.fc.s文字関係.DecodeChar(adoobj.GetString("宛先_内容"), True)
        DataS.表題 = FCLib.fc.s文字関係.DecodeChar(adoobj.GetString("表題"), True)
        DataS.内容 = FCLib.fc.s文字関係.DecodeChar(adoobj.GetString("内容"), True)
        DataS.送信先 = FCLib.fc.s文字関係.DecodeChar(adoobj.GetString("送信先"), True)
        DataS.担当者1 = FCLib.fc.s文字関係.DecodeChar(adoobj.GetString("担当者1"), True)
        DataS.担当者2 = FCLib.fc.s文字関係.DecodeChar(adoobj.GetString("担当者2"), True)
        DataS.TEL = adoobj.GetString("TEL")
        DataS.FAX = adoobj.GetString("FAX")
        DataS.送信枚数 = adoobj.GetString("送信枚数")
        ' This value is loaded but never written by InvokeSaveInf.
        DataS.レコード更新情報 = adoobj.GetDate("レコード更新情報")
        Return DataS
    End Function

    Public Overrides Sub InvokeSaveInf(ByRef adoobj As FCLib.cAdo, ByVal DataS As c記録系_基本)
        adoobj.SetDate("年月日", DataS.年月日)
        adoobj.SetInt("Seq番号", DataS.Seq番号)
        adoobj.SetString("区分", DataS.区分)
        adoobj.SetString("宛先_種類", DataS.宛先_種類)
        adoobj.SetString("宛先_内容", DataS.宛先_内容)
        adoobj.SetString("作成者", DataS.報告者)
        adoobj.SetString("表題", DataS.表題)
        adoobj.SetString("内容", DataS.内容)
        adoobj.SetString("送信先", DataS.送信先)
        adoobj.SetString("担当者1", DataS.担当者1)
        adoobj.SetString("担当者2", DataS.担当者2)
        adoobj.SetString("TEL", DataS.TEL)
        adoobj.SetString("FAX", DataS.FAX)
        adoobj.SetString("送信枚数", DataS.送信枚数)
        adoobj.SetString("更新キー", DataS.更新キー)
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        ' Because this returns the runtime type, a subclass reports its own type rather than this
        ' class.
        Return Me.GetType
    End Function

End Class

' A List that sorts itself in place with a Comparison built from a cCashComparer's Compare,
' created with ソート順.昇順.
Option Strict On
Public Class cCashObj(Of CashClass) : Inherits List(Of CashClass)

    Public Sub MyAdd(ByVal pObj As CashClass)
        MyBase.Add(pObj)
    End Sub


    Public Sub MySort()
        Dim cComp As New cCashComparer(Of CashClass)(FCLib.en.ソート順.昇順)
        MyBase.Sort(New Comparison(Of CashClass)(AddressOf cComp.Compare))
    End Sub
End Class

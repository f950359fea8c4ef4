' Holds one care-information record for a user in table T_日常業務_ケア情報, with three integer food-type
' keys per meal, and hands saving and deleting straight to cデータ_基本.
Option Explicit On
Imports FCLib
Imports FcElneroProvider.cLib

Public Class cデータ_登録_ケア情報
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public 作成日 As String
    ''' <summary>
    ''' Breakfast, lunch and dinner each repeat the same three keys (食事区分, 主食形態, 副食形態), held as
    ''' Integer, whereas FK_利用者 is a String.
    ''' </summary>
    Public FK食種_食事区分_朝食 As Integer
    Public FK食種_主食形態_朝食 As Integer
    Public FK食種_副食形態_朝食 As Integer
    Public FK食種_食事区分_昼食 As Integer
    Public FK食種_主食形態_昼食 As Integer
    Public FK食種_副食形態_昼食 As Integer
    Public FK食種_食事区分_夕食 As Integer
    Public FK食種_主食形態_夕食 As Integer
    Public FK食種_副食形態_夕食 As Integer
    Public 備考 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    Public Sub New()
        ' Passes Nothing as the item list, so only the table name from TBL_NAME is supplied here.
        Me.New(Nothing, TBL_NAME())
    End Sub

    Public Shared Function TBL_NAME() As String
        Return "T_日常業務_ケア情報"
    End Function

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' Forwards empty optional names to the base unchanged.
    ''' </summary>
    Public Overrides Function SaveData(ByVal isNew As Boolean, _
                                       Optional ByVal defaultTblName As String = "", _
                                       Optional ByVal defaultUniqueKey As String = "") As Boolean
        Return MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
    End Function


    Public Overrides Function DeleteData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean
        Return MyBase.DeleteData_Ado(adoObj)
    End Function


End Class

' Models one resident's planned meal types for one date in three shapes: a record saved to and
' deleted from a table through the base data class, a flat row for printing the meal schedule, and
' a row for printing meal counts. The saved record holds nine integer codes, three per meal, while
' the print row holds the same nine as strings beside location and display text. Persistence is
' left entirely to the base class.
Imports FCLib

Public Class cデータ_登録_食事予定
  Inherits cデータ_基本

  Public 食種予定PK As Integer
  Public FK_利用者 As String
  Public 年月日 As String
  Public 朝食_食事内容_食種 As Integer
  Public 朝食_主食形態_食種 As Integer
  Public 朝食_副食形態_食種 As Integer
  Public 昼食_食事内容_食種 As Integer
  Public 昼食_主食形態_食種 As Integer
  Public 昼食_副食形態_食種 As Integer
  Public 夕食_食事内容_食種 As Integer
  Public 夕食_主食形態_食種 As Integer
  Public 夕食_副食形態_食種 As Integer

  Public Overrides Function GetDataClassType() As Type
    Return Me.GetType
  End Function

  Public Sub New()
    ' With no item list and the fixed table name, every instance built this way targets that one
    ' table.
    Me.New(Nothing, TBL_NAME())
  End Sub

  Public Shared Function TBL_NAME() As String
    Return "T_日常業務_食事予定_食事毎"
  End Function

  Public Sub New(itemList As List(Of cItemData), tblName As String)
    MyBase.New(itemList, tblName)
  End Sub

  ''' <summary>
  ''' Both overrides only forward to the base class, so saving and deleting behave exactly as the
  ''' base defines them.
  ''' </summary>
  Public Overrides Function SaveData(isNew As Boolean, Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean
    Return MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
  End Function

  Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean
    Return MyBase.DeleteData_Ado(adoObj)
  End Function

End Class

Public Class cデータ_食事予定表_印刷用
  Implements ICloneable
  Public Property 更新キー As String
  Public Property 食種予定PK As String
  Public Property FK_利用者 As String
  Public Property 年月日 As String
  Public Property カナ As String
  Public Property 氏名 As String
  Public Property 棟名 As String
  Public Property フロア As String
  Public Property 部屋名称 As String
  Public Property ベッド As String
  Public Property 入所区分 As String
  Public Property TIP_外出外泊 As String
  Public Property 外出外泊 As String
  Public Property 朝食_食事内容_食種 As String
  Public Property 朝食_主食形態_食種 As String
  Public Property 朝食_副食形態_食種 As String
  Public Property 昼食_食事内容_食種 As String
  Public Property 昼食_主食形態_食種 As String
  Public Property 昼食_副食形態_食種 As String
  Public Property 夕食_食事内容_食種 As String
  Public Property 夕食_主食形態_食種 As String
  Public Property 夕食_副食形態_食種 As String
  Public Property ソート用カナ As String
  Public Property ソート用フロア番号 As Integer
  Public Property ユニット As String
  Public Property 表示用_利用者名 As String
  Public Property 表示用_部屋 As String
  Public Property 表示用_朝食食事内容 As String
  Public Property 表示用_朝食主食形態 As String
  Public Property 表示用_朝食副食形態 As String
  Public Property 表示用_朝食備考 As String
  Public Property 表示用_昼食食事内容 As String
  Public Property 表示用_昼食主食形態 As String
  Public Property 表示用_昼食副食形態 As String
  Public Property 表示用_昼食備考 As String
  Public Property 表示用_夕食食事内容 As String
  Public Property 表示用_夕食主食形態 As String
  Public Property 表示用_夕食副食形態 As String
  Public Property 表示用_夕食備考 As String

  Public Sub New()
  End Sub

  Public Overrides Function ToString() As String
    Dim sepa = ","
    ' Joins unit, building, floor, user key, name and kana with commas; a Nothing member becomes
    ' an empty field, so six values always give five commas.
    Return String.Join(sepa, {ユニット, 棟名, フロア, FK_利用者, 氏名, カナ})
  End Function
  Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
    Return Clone()
  End Function
  ''' <summary>
  ''' MemberwiseClone makes a shallow copy, and since every property is a String or Integer, setting
  ''' a property on the copy leaves the original row unchanged.
  ''' </summary>
  Public Function Clone() As cデータ_食事予定表_印刷用
    Return DirectCast(MemberwiseClone(), cデータ_食事予定表_印刷用)
  End Function
End Class

Public Class cデータ_食数表_印刷用
  Public Property 表示用_区分_形態名 As String
  Public Property 表示用_食種名 As String
  Public Property 表示用_朝食数 As String
  Public Property 表示用_昼食数 As String
  Public Property 表示用_夕食数 As String
  Public Property IS合計行 As Boolean
  Public Property 棟名 As String
  Public Property フロア As String
  Public Property ユニット As String

  Public Sub New(p表示用_区分_形態名 As String, p表示用_食種名 As String, p表示用_朝食数 As String, p表示用_昼食数 As String, p表示用_夕食数 As String,
                 pIS合計行 As Boolean, p棟名 As String, pフロア As String, pユニット As String)

    表示用_区分_形態名 = p表示用_区分_形態名
    表示用_食種名 = p表示用_食種名
    表示用_朝食数 = p表示用_朝食数
    表示用_昼食数 = p表示用_昼食数
    表示用_夕食数 = p表示用_夕食数
    ' Marks a total line rather than a per-type count, so ToString can tell apart total and detail
    ' rows at the same location.
    IS合計行 = pIS合計行
    棟名 = p棟名
    フロア = pフロア
    ユニット = pユニット
  End Sub
  Public Sub New()
  End Sub
  Public Overrides Function ToString() As String
    Dim sepa = ","
    ' Builds a comma-joined key of unit, building, floor and the total flag, e.g. "U1,A,2F,True".
    Return String.Join(sepa, {ユニット, 棟名, フロア, IS合計行.ToString})
  End Function

End Class

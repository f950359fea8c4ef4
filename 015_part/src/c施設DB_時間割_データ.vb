' Holds one timetable row as public fields and uses reflection over those fields to register them,
' copy the object and detect changes against a recordset. The field list is built once, on first
' use, and shared by the constructor, Clone and IsUpdate.
Imports FCLib

Public Class c施設DB_時間割_データ
    Inherits cデータ_基本

    ' 計画IDを基準としたデータ。
    Public FK_計画_基準 As Integer

    Public サービス開始日時 As Date
    Public サービス終了日時 As Date
    Public FK_利用者 As String
    Public 姓名 As String
    Public 対象_サービス名称 As String
    Public 対象_サービス担当者 As String

#Region "必須定型コード"
    ''' <summary>
    ''' Starts as an empty array so the getter below can tell from UBound that it has not been
    ''' filled yet.
    ''' </summary>
    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
#End Region

    Public Sub New()
        Me.New(Nothing, mV4_Ado.TBL_施設_時間割)
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' Only a non-Nothing, empty item list registers the fields. The parameterless constructor
        ' passes Nothing, which lets the field-list getter create an instance without recursing
        ' back into this loop.
        If itemList Is Nothing OrElse itemList.Count <> 0 Then Return

        For Each info As Reflection.FieldInfo In myPublicFieldList
            With info
                Me.ModifyList(.Name)
            End With
        Next
    End Sub

#Region "必須定型コード"
    Private Shared ReadOnly Property myPublicFieldList() As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New c施設DB_時間割_データ().GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property

    Public Function Clone() As c施設DB_時間割_データ
        Dim Field_Obj As c施設DB_時間割_データ
        ' Each public field's value is copied to this fresh instance; reference-typed values are
        ' shared, not duplicated.
        Field_Obj = New c施設DB_時間割_データ()

        Dim i As Integer = 0
        For Each info As Reflection.FieldInfo In myPublicFieldList
            With info
                .SetValue(Field_Obj, .GetValue(Me))
            End With
        Next
        Return Field_Obj
    End Function

    Public ReadOnly Property aDebug As String
        Get
            Return CStr(Me.FK_計画_基準) & " " & Me.姓名 & " " & fc.d日付関係.時間HM(Me.サービス開始日時, False) & " ～ " & fc.d日付関係.時間HM(Me.サービス終了日時, False) & " 予約担当者：" & Me.対象_サービス担当者
        End Get
    End Property

    Public ReadOnly Property a更新キー() As String
        Get
            Return Me.更新キー
        End Get
    End Property

    Public Function IsUpdate(adoObj As cAdo) As Boolean
        For Each info As Reflection.FieldInfo In myPublicFieldList
            With info
                ' Compares each field as text with the same-named column and returns True at the
                ' first difference, and False only when all match.
                If CStr(.GetValue(Me)) <> adoObj.GetString(.Name) Then Return True
            End With
        Next
        Return False
    End Function
#End Region
End Class

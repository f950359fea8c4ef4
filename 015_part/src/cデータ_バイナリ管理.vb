' Stores string values under string keys in the T_バイナリ table, one row per key. Instance methods go
' through the base class, loading the matching row into the キー and データ fields and saving it back.
' Shared methods work directly on a caller's cAdo: they look up, upsert or delete the row and then
' release a held database lock. Every key is quoted by doubling single quotes, so a key such as
' O'Brien becomes the literal 'O''Brien'.
Option Strict Off
Option Explicit On

Imports FCLib
Imports FCLib.Extensions

Public Class cデータ_バイナリ管理
    Inherits cデータ_基本

    Public キー As String 'LongHiraganaName|標準|なし|なし|N||
    Public データ As String 'LongHiraganaName|標準|なし|なし|N||

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function

    Public Sub New()
        ' The default constructor binds the instance to T_バイナリ with no item list.
        Me.New(Nothing, "T_バイナリ")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("キー")
        ModifyList("データ")
    End Sub

    ''' <summary>
    ''' The return value is whatever LoadData leaves in データ after querying by key.
    ''' </summary>
    Public Function Loadバイナリ(ByVal Key As String) As String
        Dim ret As String
        ret = ""

        Me.LoadData("T_バイナリ", "[キー] ='" & Replace(Key, "'", "''") & "'", "")
        ret = Me.データ

        Loadバイナリ = ret
    End Function

    Public Sub Saveバイナリ(ByVal Key As String, ByVal value As String)
        Dim tmpstr As String
        tmpstr = ""

        Me.LoadData("T_バイナリ", "[キー] ='" & Replace(Key, "'", "''") & "'", "")
        tmpstr = value
        Me.キー = Key
        Me.データ = tmpstr
        ' An empty value is never written, so the stored row is left unchanged; the first SaveData
        ' argument is True when 更新キー is empty after the load.
        If Me.データ <> "" Then
            Me.SaveData(Me.更新キー = "", "", "")
        End If
    End Sub

    Public Shared Function _SharedLoadバイナリ(ByVal ado As FCLib.cAdo, ByVal iKey As String) As String
        Dim ret As String
        ret = ""

        ' An empty key returns "" without querying the table.
        If iKey = "" Then
            _SharedLoadバイナリ = ""
            Exit Function
        End If

        With ado
            .GetRs_SelectAll("T_バイナリ", "[キー] ='" & Replace(iKey, "'", "''") & "'", "")
            ' No matching row also yields "".
            If (Not (.EOF)) Then
                ret = .GetString("データ")
            End If
        End With

        _SharedLoadバイナリ = ret
    End Function


    Public Shared Sub _SharedSaveバイナリ(ByVal ado As FCLib.cAdo, ByVal iKey As String, ByVal iValue As String)

        With ado
            If "" <> iKey Then
                ' Works as an upsert: it opens the matching row for update, appends a new one only
                ' when none exists, then writes both columns.
                .GetRs_Update("T_バイナリ", "[キー] ='" & Replace(iKey, "'", "''") & "'")
                If (.EOF) Then
                    .Append()
                End If
                .SetString("キー", iKey)
                .SetString("データ", iValue)
                .Update()
            End If
        End With
        ' The lock is released whenever one is held, even when the key was empty and nothing was
        ' written.
        If cAdo.Isロック中 Then
            mLock.UnLockDB(ado, "", Date.MinValue)
        End If
    End Sub
    Public Shared Sub _SharedDeleteバイナリ(ByVal ado As FCLib.cAdo, ByVal iKey As String, Optional ByVal isアンロックなし As Boolean = False)

        With ado
            If "" <> iKey Then
                .GetRs_Update("T_バイナリ", "[キー] ='" & Replace(iKey, "'", "''") & "'")
                If Not (.EOF) Then
                    .Delete()
                    .Update()
                End If
            End If
        End With
        ' Passing isアンロックなし as True leaves any held lock in place for the caller.
        If Not isアンロックなし Then
            If cAdo.Isロック中 Then
                mLock.UnLockDB(ado, "", Date.MinValue)
            End If
        End If
    End Sub

End Class

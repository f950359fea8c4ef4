' Wraps a list so it can be walked forward or backward. The object serves as its own enumerator,
' so For Each, MoveNext and _pInt処理中Index all share one mIndex. A new pass needs s_先頭に戻す, since
' GetEnumerator returns Me without rewinding.
Imports System.Collections.Generic
Imports System

Public Class cFor(Of T)
    Implements IEnumerable(Of T), IEnumerator(Of T)

    'Forのようなもの。List()を受けとり、順番に処理する
    '　　クラス内にインスタンスを作成しておくことができる

    Private objList As List(Of T)
    ''' <summary>
    ''' Fixed at construction or by s_先頭に戻す. MoveNext reads it on every step.
    ''' </summary>
    Private m処理順 As en処理順
    Private mIndex As Integer

    Sub New(ByVal iList As List(Of T), Optional ByVal i処理順 As en処理順 = en処理順.先頭から)
        objList = iList
        Call s_先頭に戻す(i処理順)
    End Sub

    ''' <summary>
    ''' The array is copied into a new list, and Nothing becomes an empty list. The List overload
    ''' above keeps the caller's list itself, and Nothing there makes MoveNext return False.
    ''' </summary>
    Sub New(ByVal iList As T(), Optional ByVal i処理順 As en処理順 = en処理順.先頭から)
        If iList Is Nothing Then
            objList = New List(Of T)
        Else
            objList = New List(Of T)(iList)
        End If
        Call s_先頭に戻す(i処理順)
    End Sub

    ''' <summary>
    ''' The index is set one outside the range, so the first MoveNext lands on an element. For three
    ''' items backward, mIndex starts at 3 and then steps 2, 1, 0 before -1 ends the pass.
    ''' </summary>
    Sub s_先頭に戻す(Optional ByVal i処理順 As en処理順 = en処理順.先頭から)
        m処理順 = i処理順
        If m処理順 = en処理順.先頭から Then
            mIndex = -1
        Else
            If (objList IsNot Nothing) Then mIndex = objList.Count
        End If
    End Sub

    Public ReadOnly Property _pInt処理中Index() As Integer
        Get
            Return mIndex
        End Get
    End Property

    ''' <summary>現在の要素を取得します.</summary>
    Public ReadOnly Property Current() As T Implements IEnumerator(Of T).Current
        Get
            ' Valid only after MoveNext has returned True. Before that or after the end, mIndex is
            ' out of range.
            Return objList(mIndex)
        End Get
    End Property

    Private ReadOnly Property Current1() As Object Implements IEnumerator.Current
        Get
            Return Current
        End Get
    End Property


    ''' <summary>次の要素に進めます.</summary>
    Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
        If (objList Is Nothing) Then
            Return False
        End If

        If m処理順 = en処理順.先頭から Then
            mIndex += 1
            If mIndex < objList.Count Then
                Return True
            End If

        Else
            mIndex -= 1
            If 0 <= mIndex Then
                Return True
            End If
        End If

        Return False
    End Function

    ''' <summary> IEnumeratorを取得します.</summary>
    Public Function [GetEnumerator]() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
        ' Returning Me means nested or repeated For Each loops over one instance advance the same
        ' index.
        Return Me
    End Function


    Public Function [GetEnumerator1]() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.GetEnumerator()
    End Function

    Public Sub Reset() Implements IEnumerator.Reset

    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' 重複する呼び出しを検出するには

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' For Each calls this at loop end. It only records the flag and leaves mIndex where the loop
    ''' stopped.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    Public Enum en処理順
        先頭から
        最後から
    End Enum


End Class

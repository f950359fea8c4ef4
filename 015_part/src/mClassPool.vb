''' <summary>
''' Caches per-type reflection data in a fixed array of 257 slots that fill from the front.
''' GetClassPool claims the first empty slot for a new type and stores its public fields there; the
''' item-data functions then read or attach a cItemData list in that same slot. Slots are never
''' freed, so GetItemDataPool can stop at the first empty one, and SetItemDataPool has an effect
''' only after GetClassPool has registered the type.
''' </summary>
Module mClassPool

    Public Structure MY_CLASS_POOL
        Public mClassType As Type
        Public mClassFieldList() As System.Reflection.FieldInfo
        Public mItemDataList As List(Of cItemData)
    End Structure
    Private mci() As MY_CLASS_POOL = New MY_CLASS_POOL(256) {}

    Public Function GetClassPool(ByVal classType As Type) As System.Reflection.FieldInfo()

        Dim mcicIndex As Integer

        For mcicIndex = 0 To mci.Length - 1
            If mci(mcicIndex).mClassType Is Nothing Then
                mci(mcicIndex).mClassType = classType
                mci(mcicIndex).mClassFieldList = classType.GetFields
                Return mci(mcicIndex).mClassFieldList
            Else
                If (mci(mcicIndex).mClassType Is classType) Then
                    Return mci(mcicIndex).mClassFieldList

                End If
            End If
        Next
        ' Reached only when all 257 slots hold other types, in which case the caller gets Nothing.
        Return Nothing
    End Function

    Public Function GetItemDataPool(ByVal classTYpe As Type) As List(Of cItemData)

        Dim mcicIndex As Integer

        For mcicIndex = 0 To mci.Length - 1
            If mci(mcicIndex).mClassType Is Nothing Then
                Exit For
            Else
                If (mci(mcicIndex).mClassType Is classTYpe) Then
                    Return mci(mcicIndex).mItemDataList
                End If
            End If
        Next
        Return Nothing
    End Function

    Public Sub SetItemDataPool(classType As Type, ByRef itemList As List(Of cItemData))
        Dim mcicIndex As Integer

        For mcicIndex = 0 To mci.Length - 1
            If (mci(mcicIndex).mClassType Is classType) Then
                If mci(mcicIndex).mItemDataList Is Nothing Then
                    mci(mcicIndex).mItemDataList = itemList
                    Exit For
                End If
            End If
        Next
    End Sub


End Module

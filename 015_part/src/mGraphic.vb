''' <summary>
''' Tests whether a point lies inside a polygon by flipping a flag for each edge that a ray running
''' left from the point crosses.
''' </summary>
Module mGraphic
    ''' <summary>
    ''' 点が多角形の内部にあるかどうかを調べる
    ''' </summary>
    ''' <param name="polygon">多角形の頂点の座標を表すPointFの配列</param>
    ''' <param name="testPoint">内部にあるかどうか調べる座標を指定するPointF</param>
    ''' <returns>testPointの点が多角形の内部にあればTrue</returns>
    Public Function IsInPolygon(ByVal polygon() As PointF, _
        ByVal testPoint As PointF) As Boolean
        Dim result As Boolean = False
        Dim j As Integer = polygon.Length - 1
        Dim i As Integer
        For i = 0 To polygon.Length - 1
            ' Half-open bounds count a vertex at the point's height only once and leave out
            ' horizontal edges, so the divisor below is never zero.
            If polygon(i).Y < testPoint.Y AndAlso _
                testPoint.Y <= polygon(j).Y OrElse _
                polygon(j).Y < testPoint.Y AndAlso _
                testPoint.Y <= polygon(i).Y Then
                ' This is the X where the edge meets the point's height. For the square
                ' (0,0),(10,0),(10,10),(0,10) and the point (5,5), only the edge at X=0 lies to
                ' the left, so the result is True.
                If polygon(i).X + (testPoint.Y - polygon(i).Y) / (polygon(j).Y - polygon(i).Y) * _
                    (polygon(j).X - polygon(i).X) < _
                    testPoint.X Then
                    result = Not result
                End If
            End If
            j = i
        Next i
        Return result
    End Function
End Module

''' <summary>
''' Collects network computer names in two levels. getRemoteName("") lists the top-level containers,
''' and getRemoteName is then called on each of those to gather the names inside it. Each call opens
''' a network enumeration, reads one entry at a time and closes it.
''' </summary>
Module mNet
    ''ネットワーク上のすべてのコンピュータの取得
    Public Function GetComputerNameList() As String()
        Dim aLst() As String = New String() {}


        ' An empty name starts the enumeration at the top level. Each name returned is then passed
        ' back in as a container below.
        Dim aDoman() As String = getRemoteName("")

        Dim aTarget As Integer
        Dim aSub() As String
        For aTarget = 0 To aDoman.Length - 1
            aSub = getRemoteName(aDoman(aTarget))
            For aNo As Integer = 0 To aSub.Length - 1
                ' UBound of an empty array is -1, so the first append grows it to one element at
                ' index 0.
                ReDim Preserve aLst(UBound(aLst) + 1)
                aLst(UBound(aLst)) = aSub(aNo)
            Next

        Next
        Return aLst

    End Function
    Private Function getRemoteName(ByVal domainName As String) As String()

        ' 戻り値とする配列を定義
        Dim resultArray() As String = New String() {}
        Dim resource As New Win32API.NETRESOURCE()
        Dim buf(1000) As Byte
        Dim count As Integer
        Dim hEnum As Integer
        ' Pre-filled with spaces so that lstrcpy has 512 characters to write into.
        Dim aCompName As String = s文字関係.RepeatString(512, " ")

        resource.dwScope = 2
        resource.dwType = 0
        resource.dwDisplayType = 1
        resource.dwUsage = 2
        resource.lpRemoteName = domainName
        resource.lpProvider = "Microsoft Windows Network"

        ' ネットワーク資源エントリの列挙を開始する

        Dim ret As Integer = Win32API.WNetOpenEnum(2, 0, 0, resource, hEnum)

        ' Passed as the size of buf for each WNetEnumResource call, which asks for a single entry.
        count = 1000

        ' 列挙したエントリを次々と取得する

        While Win32API.WNetEnumResource(hEnum, 1, buf, count) = 0
            ' The entry is written at the start of buf, so the structure is copied back out of the
            ' buffer.
            Win32API.MoveMemory_NETRESOURCE(resource, buf, Len(resource))
            Win32API.lstrcpy(aCompName, resource.lpRemoteName)
            ReDim Preserve resultArray(UBound(resultArray) + 1)
            ' The name is cut at the first NUL character that lstrcpy wrote into the 512-space
            ' buffer.
            resultArray(UBound(resultArray)) = Left(aCompName, InStr(aCompName, Chr(0)) - 1)

        End While
        ' ネットワーク資源エントリの列挙を終了する

        Win32API.WNetCloseEnum(hEnum)
        ' 戻り値を返す
        Return resultArray
    End Function
End Module

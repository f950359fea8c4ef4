' Lists the names of remote computers on the Windows network and exposes two debug flags read from
' firstCare.ini. GetComputerNameList calls getRemoteName once with no domain name to get the
' top-level names, then once per returned name, and flattens the results into one array.
' getRemoteName opens a Win32 network enumeration, reads one entry per call, and closes the
' handle.
Imports FCLib
Imports FCLib.fc
Imports FCLib.fc.s文字関係
Imports FCLib.fc.w帳票出力


Module mNet
  '
  '   リモートコンピューターの一覧を返す
  '
  Public Function GetComputerNameList() As String()
    Dim computerName() As String
    Dim demainName() As String
    Dim i, j As Integer
    '
    Dim Result() As String
    ' An upper bound of -1 makes an empty array, so the first append lands at index 0 and nothing
    ' found returns Length 0.
    ReDim Result(-1)
    '
    demainName = getRemoteName("")   'ドメイン一覧取得
    '
    For j = 0 To demainName.Length - 1
      '
      computerName = getRemoteName(demainName(j))     'ドメイン内のコンピューター一覧取得
      For i = 0 To computerName.Length - 1
        ' For example, domains with 3 and 2 computers give 5 entries in domain order.
        ReDim Preserve Result(UBound(Result) + 1)
        Result(UBound(Result)) = computerName(i)
      Next
      '
    Next
    Return Result
  End Function

  '■
  '■　【引数】domainName as String　netコマンドで表示するドメイン名を指定
  '■　【戻値】String配列
  '■　【備考】netコマンドで一覧表示する情報の一覧を取得するサンプル
  Private Function getRemoteName(ByVal domainName As String) As String()

    Dim intEnum As Integer
    Dim hEmyn As Integer
    '
    Dim byteBuffer(1000) As Byte
    Dim netRes As FCLib.Win32API.NETRESOURCE
    '
    Dim netRemoteP As String
    '
    Dim conceptResult() As String
    '
    Dim l As Integer

    ReDim conceptResult(-1)
    netRes = New FCLib.Win32API.NETRESOURCE

    netRemoteP = RepeatString(512, " ")

    With netRes
      .dwScope = 2                     ' RESOURCE_GLOBALNET
      .dwType = 0                    ' RESOURCETYPE_ANY
      .dwDisplayType = 1               ' RESOURCEDISPLAYTYPE_DOMAIN
      .dwUsage = 2                     ' RESOURCEUSAGE_CONTAINER
      .lpRemoteName = domainName
      .lpProvider = "Microsoft Windows Network"

    End With
    intEnum = FCLib.Win32API.WNetOpenEnum(2, 0, 0, netRes, hEmyn)

    l = 1000 '    Len(netRes)
    ' The loop ends when WNetEnumResource returns nonzero, requesting one entry per call into the
    ' 1000-byte buffer.
    Do While FCLib.Win32API.WNetEnumResource(hEmyn, 1, byteBuffer, l) = 0

      FCLib.Win32API.MoveMemory_NETRESOURCE(netRes, byteBuffer, Len(netRes))

      FCLib.Win32API.lstrcpy(netRemoteP, netRes.lpRemoteName)

      ' 取得したリソースネームを配列の最後に追加
      ReDim Preserve conceptResult(UBound(conceptResult) + 1)
      ' Keeps the text before the first null character of the space-padded copy.
      conceptResult(UBound(conceptResult)) = Left(netRemoteP, InStr(netRemoteP, vbNullChar) - 1)

    Loop
    FCLib.Win32API.WNetCloseEnum(hEmyn)

    Return conceptResult

  End Function

End Module

Module mBrivaria_PropIni

  Public ReadOnly Property IsDebug_R4システム() As Boolean
    Get
      ' Only the exact value "1" turns the flag on.
      Return ("1" = FCLib.PropIni.GetString("Debug", "R4システム", "firstCare.ini"))
    End Get
  End Property

  Public ReadOnly Property IsDebug_リスク改善() As Boolean
    Get
      Return ("1" = FCLib.PropIni.GetString("Debug", "リスク改善", "firstCare.ini"))
    End Get
  End Property

End Module

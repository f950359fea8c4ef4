' A control that holds one file's bytes in memory and keeps them in table T_バイナリ as a hex string,
' one row per key. _LoadData decodes a stored row through _Data2Screen into _MyBynary. Button1
' replaces the bytes from a chosen file, and Button2 clears them. _SaveData encodes the bytes back
' through _Screen2Data and ConvertByte2String. _MyBynary is the state all of these share, and
' _MyChanged is raised only by the user's pick or clear.
Imports System.IO
Imports FCLib
Public Class MyFiles
    '  データベース処理をします。

    Public _FileName As String
    Public _MyBynary() As Byte

    Event _MyChanged(ByVal sender As System.Object, ByVal e As EventArgs)
    Private mIsDisabled As Boolean = False
    Public Property _IsDisabled() As Boolean
        Get
            Return mIsDisabled
        End Get
        Set(ByVal value As Boolean)
            mIsDisabled = value
            ' Setting False does not make the buttons visible again.
            If value Then
                Button1.Visible = False
                Button2.Visible = False
            End If
        End Set
    End Property

    Public Sub _Data2Screen(ByVal iString As String)
        ReDim _MyBynary(2047)
        Dim S1 As Integer
        Dim CpcByte As Integer

        CpcByte = -1

        If iString IsNot Nothing Then
            ' The input needs two hex digits per byte, so its length must be even; for example
            ' "0aff" gives Fix(4/2)-1 = 1, a two-element array holding 0x0A and 0xFF.
            ReDim _MyBynary(Fix(iString.Length / 2) - 1)
            '  2007/01/09
            For S1 = 0 To iString.Length - 1 Step 2
                CpcByte = CpcByte + 1
                _MyBynary(CpcByte) = Convert.ToByte(Mid(iString, S1 + 1, 2), 16)
            Next
        End If
    End Sub
    Public Sub _LoadData(ByVal Key As String)
        ' Single quotes in the key are doubled so it can sit inside the filter literal. If several
        ' rows match, the last one wins. If none match, _MyBynary and _FileName keep their earlier
        ' values.
        For Each r As cAdo In New SelectAll("T_バイナリ", String.Format("[キー] = '{0}'", Replace(Key, "'", "''")), "", Nothing)
            _Data2Screen(r.GetString("データ"))
            _FileName = r.GetString("ファイル名")
        Next
        ' A _FileName of Nothing compares equal to "" in VB, so it also shows "...".
        If _FileName <> "" Then
            LinkLabel1.Text = _FileName
        Else
            LinkLabel1.Text = "..."
        End If
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        ' With no bytes loaded, clicking the link acts like Button1 and opens the file picker,
        ' unless the control is disabled.
        If _MyBynary Is Nothing OrElse _MyBynary.Length = 0 Then
            '-----------------------------------------------/
            '  データが取得されていなかったら 
            '-----------------------------------------------/
            If mIsDisabled Then Return
            Button1_Click(sender, e)
            Return
        End If

        ' Path.GetFileName drops any directory, so a bare stored name and a full path both resolve
        ' beside the executable. FileMode.Create overwrites any existing file there.
        Dim filePath As String = fc.aシステム関係.実行時のEXEパス & "\" & Path.GetFileName(Me._FileName)
        Dim _S As System.IO.FileStream = New System.IO.FileStream(filePath, IO.FileMode.Create, IO.FileAccess.Write)
        _S.Write(Me._MyBynary, 0, Me._MyBynary.Length)
        _S.Close()
        Process.Start(filePath)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using MyOfd As New OpenFileDialog

            With MyOfd
                .Title = "ファイルを選択してください。"

                .CheckFileExists = True ' ファイル名の存在チェック有り.
                .FileName = ""
                .InitialDirectory = ""

                If .ShowDialog = DialogResult.OK Then
                    ' 選択された時の処理.
                    If Not String.Equals(Path.GetFullPath(.FileName), Path.GetFullPath(fc.aシステム関係.実行時のEXEパス & "\" & .SafeFileName), StringComparison.OrdinalIgnoreCase) Then
                        File.Copy(.FileName, fc.aシステム関係.実行時のEXEパス & "\" & .SafeFileName, True)
                    End If
                    _FileName = fc.aシステム関係.実行時のEXEパス & "\" & .SafeFileName

                    Dim _S As System.IO.FileStream = New System.IO.FileStream(Me._FileName, IO.FileMode.Open, IO.FileAccess.Read)
                    ' An upper bound of Length-1 gives exactly Length bytes; an empty file yields
                    ' a zero-length array.
                    ReDim Me._MyBynary(CType(_S.Length - 1, Long))
                    _S.Read(Me._MyBynary, 0, Me._MyBynary.Length)
                    _S.Close()

                    LinkLabel1.Text = .SafeFileName
                    RaiseEvent _MyChanged(sender, e)
                End If
            End With
        End Using
    End Sub
    '-----------------------------------------------/
    '  データ操作処理
    '-----------------------------------------------/
    Private Function ConvertByte2String(ByVal byteData() As Byte) As String
        Dim strRET As String = ""
        Dim S1 As Integer
        Dim sb As New System.Text.StringBuilder
        Dim work As String
        Const MAX_BUFF_SIZE As Integer = 4096
        For S1 = 0 To byteData.Length - 1
            'Byte2つずつをStringに変換する
            work = Convert.ToString(byteData(S1), 16)
            ' Convert.ToString(b, 16) gives lowercase digits without padding, so 10 becomes "a"
            ' and is padded to "0a".
            If (1 = Len(work)) Then
                sb.Append("0")
            End If
            sb.Append(work)
            ' Each byte adds exactly two characters, so the 4096-character flush happens after
            ' every 2048 bytes.
            If MAX_BUFF_SIZE = sb.Length Then
                strRET = strRET & sb.ToString
                sb = New System.Text.StringBuilder
            End If
        Next
        If sb.Length > 0 Then
            strRET = strRET & sb.ToString
        End If
        Return strRET
    End Function
    Public Function _Screen2Data() As String
        Dim strRET As String = _
            ""
        If (_MyBynary IsNot Nothing) Then
            ' The Integer length converts to Boolean, so an empty array returns "".
            If (_MyBynary.Length) Then
                strRET = ConvertByte2String(_MyBynary)
            End If
        End If

        Return strRET
    End Function
    Public Sub _SaveData(ByVal adoObj As cAdo, ByVal Key As String)
        Dim nFlag As Boolean = True

        ' Any row already matching the key is overwritten, and nFlag records that a match was
        ' found. Otherwise a new row is appended through adoObj.
        For Each t As cAdo In New SelectUpdate("T_バイナリ", String.Format("[キー] = '{0}'", Replace(Key, "'", "''")), adoObj)
            t.SetString("データ", _Screen2Data())
            t.SetString("キー", Key)
            ' The label text is stored as the name, so the bare file name is saved, or "..." when
            ' the bytes are cleared.
            t.SetString("ファイル名", LinkLabel1.Text)
            t.Update()
            nFlag = False
        Next
        If Not nFlag Then Return

        adoObj.GetRs_Update("T_バイナリ", String.Format("[キー] = '{0}'", Replace(Key, "'", "''")))
        adoObj.Append()
        adoObj.SetString("データ", _Screen2Data())
        adoObj.SetString("キー", Key)
        adoObj.SetString("ファイル名", LinkLabel1.Text)
        adoObj.Update()

    End Sub

    Private Sub MyFiles_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' The two buttons are right-aligned with a 5-pixel margin and a 1-pixel gap between them.
        Button1.Left = Width - (Button1.Width + Button2.Width) - 5
        Button2.Left = Button1.Left + Button1.Width + 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        LinkLabel1.Text = "..."
        ' Nothing makes _Screen2Data return "", and the next link click opens the picker.
        Me._MyBynary = Nothing

        RaiseEvent _MyChanged(sender, e)
    End Sub

End Class

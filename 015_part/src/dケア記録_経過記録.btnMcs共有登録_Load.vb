' Adds an MCS share button to the progress-record dialog. The button is placed under the close
' button when the form loads, and a click runs Mcs共有登録. That method validates the input and copies
' the screen into the data before building the request. It shares the record with MCS and saves it
' only when the share succeeds. When the save succeeds, the dialog closes with OK.
Imports FCLib
Imports FcBackupKit
Imports GrapeCity.ActiveReports.Viewer
Imports FcReports.Standard
Imports VelraLio
Imports System.IO

Partial Public Class dケア記録_経過記録
    ''' <summary>
    ''' データ処理クラス
    ''' </summary>
    Public mdata As cデータ_ケア記録用_経過記録

    ''' <summary>
    ''' 共有して登録: the share's button, below the dialog's own buttons; a click runs Mcs共有登録.
    ''' </summary>
    Friend WithEvents btnMcs共有登録 As New Button With {.Text = "MCS共有登録"}

    Private Sub btnMcs共有登録_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The button takes the close button's left edge and size and sits 4 pixels below it.
        btnMcs共有登録.SetBounds(btn閉じる.Left, btn閉じる.Bottom + 4, btn閉じる.Width, btn閉じる.Height)
        Controls.Add(btnMcs共有登録)
    End Sub

    Private Sub btnMcs共有登録_Click(sender As Object, e As EventArgs) Handles btnMcs共有登録.Click
        Mcs共有登録()
    End Sub

    ''' <summary>
    ''' 経過記録をMCSへ共有し、成功した場合に保存する
    ''' </summary>
    Private Async Sub Mcs共有登録()
        If Is必須項目未入力() Then Return

        ' This runs before mdata's getters are read, so the message is built after the screen has
        ' been copied.
        screen2Data()

        Dim request As New FcToMcsRequest()
        Dim tempFilePath As String = ""
        With request
            .riyosyaUpdateKey = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).更新キー
            .syokuinUpdateKey = mCashManager.Get職員情報(PropRes.LoginUserId).更新キー
            If MyImage1._MyOrgImage IsNot Nothing Then
                ' The image is written to a fixed JPEG file beside the executable so that its path
                ' can be uploaded.
                tempFilePath = fc.aシステム関係.実行時のEXEパス() & "\mcs_temp.jpg"
                Dim bmp As Bitmap
                bmp = CType(MyImage1._MyOrgImage, Bitmap)
                bmp.Save(tempFilePath, System.Drawing.Imaging.ImageFormat.Jpeg)
                .uploadFilePath = New List(Of String) From {tempFilePath}
            End If
            ' For example, a 分類 of "食事" gives "【分類】", "食事" and a blank line, followed by the
            ' content; an empty 分類 leaves only the content.
            If Not String.IsNullOrEmpty(mdata.GetString分類) Then .mcsMessage = "【分類】" & vbCrLf & mdata.GetString分類 & vbCrLf & vbCrLf
            .mcsMessage = .mcsMessage & mdata.GetString内容
        End With

        Me.Cursor = Cursors.WaitCursor
        Dim provider As New ProviderMain()
        Dim response As FcToMcsResponse = Await provider.mcsShare(request)

        ' With no image the path stays empty, File.Exists returns False, and nothing is deleted.
        If File.Exists(tempFilePath) Then File.Delete(tempFilePath)
        Me.Cursor = Cursors.Default

        ' A failed share shows the provider's message and saves nothing.
        If response.result <> resultEnum.Success Then
            Microsoft.VisualBasic.MsgBox(response.message)
            Return
        End If

        SaveData()
        ' If the save fails, the dialog stays open.
        If Not m保存成功 Then Return
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class

' Captures the primary screen into a PNG file when constructed, using the Win32 GDI calls declared
' below. The constructor gets the desktop window's device context and copies its pixels into a
' compatible bitmap held by a memory device context. It wraps that bitmap as a managed Bitmap,
' then releases the GDI objects in reverse order before saving the file and showing a completion
' message. Each native handle it creates is freed within the constructor.
Imports System.Runtime.InteropServices

#Disable Warning BC42006 ' このプラットフォームでは宣言できません
Public Class cキャプチャ

    <DllImport("user32")> _
    Private Shared Function GetDesktopWindow() As System.IntPtr
    End Function

    <DllImport("user32")> _
    Private Shared Function GetWindowDC(ByVal handle As IntPtr) As System.IntPtr
    End Function

    <DllImport("gdi32")> _
    Private Shared Function CreateCompatibleDC(ByVal hSrc As IntPtr) As System.IntPtr
    End Function

    <DllImport("gdi32")> _
    Private Shared Function CreateCompatibleBitmap(ByVal hSrc As IntPtr, _
                                                   ByVal width As Integer, _
                                                   ByVal height As Integer) As System.IntPtr
    End Function

    <DllImport("gdi32")> _
    Private Shared Function SelectObject(ByVal hSrc As IntPtr, _
                                         ByVal hObj As IntPtr) As System.IntPtr
    End Function

    <DllImport("gdi32")> _
    Private Shared Sub DeleteObject(ByVal hSrc As IntPtr)
    End Sub

    <DllImport("gdi32")> _
    Private Shared Sub DeleteDC(ByVal hSrc As IntPtr)
    End Sub

    <DllImport("user32")> _
    Private Shared Sub ReleaseDC(ByVal hSrc As IntPtr, _
                                 ByVal hObj As IntPtr)
    End Sub

    '=====================================================
    'BitBlt関数(windows api)
    <DllImport("gdi32")> _
    Private Shared Function BitBlt(ByVal hDest As IntPtr, _
                                   ByVal x1 As Integer, _
                                   ByVal y1 As Integer, _
                                   ByVal w1 As Integer, _
                                   ByVal h1 As Integer, _
                                   ByVal hSrc As IntPtr, _
                                   ByVal w2 As Integer, _
                                   ByVal h2 As Integer, _
                                   ByVal opt As Integer) As Integer
    End Function
    '=====================================================

    Public Sub New()

        'キャプチャする画面の幅と高さを取得
        Dim bounds As Size = Screen.PrimaryScreen.Bounds.Size

        Dim hDeskWnd As IntPtr = GetDesktopWindow()

        Dim hDCSrc As IntPtr = GetWindowDC(hDeskWnd)

        ' A memory DC compatible with the screen DC receives the copy.
        Dim hDCDest As IntPtr = CreateCompatibleDC(hDCSrc)

        Dim hBmp As IntPtr = CreateCompatibleBitmap(hDCSrc, bounds.Width, bounds.Height)

        ' The old bitmap is kept so it can be restored before hBmp is deleted.
        Dim hBmpOld As IntPtr = SelectObject(hDCDest, hBmp)

        ' Copies the full screen area from origin 0,0 into the memory bitmap.
        Dim RetVal As Integer =
            BitBlt(hDCDest, 0, 0, bounds.Width, bounds.Height, hDCSrc, 0, 0, &H40CC0020)

        ' The managed Bitmap is created before the GDI bitmap is deleted, so this step must stay
        ' ahead of the cleanup.
        Dim objBmp As Bitmap = Image.FromHbitmap(hBmp)

        SelectObject(hDCDest, hBmpOld)
        DeleteObject(hBmp)
        DeleteDC(hDCDest)
        ReleaseDC(hDeskWnd, hDCSrc)

        Try
            ' Saves to a fixed path; the Finally disposes the Bitmap even if saving throws.
            objBmp.Save("e:\キャプチャー.png")
        Finally
            objBmp.Dispose()
        End Try

        MsgBox("キャプチャが終了しました")

    End Sub
End Class
#Enable Warning BC42006 ' このプラットフォームでは宣言できません

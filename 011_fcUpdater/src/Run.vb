' Module-wide public state shared across the program: two enumeration selections, a page number
' and a form reference.
Option Strict On
Option Explicit On

Module Run
    Public MajorNo As en.タブボタン_番号
    Public MinorNo As en.タブシート_番号
    Public PageNo As Integer
    Public クライアントForm As System.Windows.Forms.Form

End Module

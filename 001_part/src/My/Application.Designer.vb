Option Strict On
Option Explicit On

Namespace My
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' 一括登録ツール.exe ログインユーザーID [福祉用具]: the selection of the services outside
        ''' insurance, or with 福祉用具 the welfare equipment's screen.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Dim args = Me.CommandLineArgs
            Dim loginUserId As String = If(args.Count > 0, args(0), "")
            If args.Count > 1 AndAlso args(1) = "福祉用具" Then
                Me.MainForm = New Global.一括登録ツール.福祉用具貸与品情報画面(loginUserId)
            Else
                Me.MainForm = New Global.一括登録ツール.保険外サービス選択(loginUserId)
            End If
        End Sub
    End Class
End Namespace

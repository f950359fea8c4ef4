' Releases the form's component container on disposal and declares the designer controls, menu
' items and plain fields that the rest of this partial class shares.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System
Imports System.Runtime.InteropServices
Imports System.Data.Common
Imports FCLib.CSVファイル
Imports FCLib.Win32API

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgDBメンテナンス
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form disposal run even if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call, where disposing is True,
            ' and only when the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls, and assigning
    ''' a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents コピーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 検索条件に指定する否定条件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 検索条件に指定するあいまいToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn行複写 As System.Windows.Forms.Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents btnDBカラムメンテナンス As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Button11 As Button
    Friend WithEvents 行を削除ToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' These are public, so code outside the form can set them before the form is shown.
    ''' </summary>
    Public ログイン_コンピュータ名 As String
    Public ログイン_データベース名 As String

    Private instance As String
    Private エラー番号_ExecCommand As Integer

    Private mIs最初のダミーView初期化済み As Boolean

    Private M_サービス事業所情報_読込み不要フィールド名List() As String

    ''フォームの初期サイズを保存
    Private mStartWidth As Integer
    Private mStartViewWidth As Integer
    Private mStartHeight As Integer
    Private mStartViewHeight As Integer

    Private m更新Flag As Boolean

End Class

' Holds a list of nutrition care plan short-term goal rows that all share one category. The panel
' passes its category to every row it creates and puts that category into the row's Name together
' with the row's index. The selection helpers find the selected row by comparing those names with
' the controls in Panel1. Leaving focus on a row is passed on to listeners through ev_行_Leave.
Option Explicit On

Public Class My栄養ケア計画_計画書_パネルV5
    Inherits My詳細行パネル_基本

    ''' <summary>
    ''' 分類
    ''' </summary>
    ''' <remarks></remarks>
    Private m短期目標_分類 As cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類
    ''' <summary>
    ''' 分類
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 短期目標_分類() As cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類
        Get
            Return m短期目標_分類
        End Get
        Set(ByVal value As cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類)
            m短期目標_分類 = value
        End Set
    End Property

    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Me.Panel1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return PanelBase
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Lbl件数表示() As System.Windows.Forms.Label
        Get
            ' A new label that sits on no form is returned on each call, so any count text written
            ' to it is never shown.
            Return New System.Windows.Forms.Label

        End Get
    End Property
    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
        '各クラスで行を生成する
        Dim r詳細行 As New My栄養ケア計画_計画書_行V5(m短期目標_分類)

        Return r詳細行

    End Function
    ''' <summary>
    ''' 行の初期設定
    ''' </summary>
    ''' <param name="行"></param>
    ''' <remarks></remarks>
    Public Overrides Sub 行_Init(ByRef 行 As My詳細行_基本, ByVal n As Integer)
        MyBase.行_Init(行, n)
        行.Name = "行Name_" & m短期目標_分類 & "_" & n
    End Sub


    ''' <summary>
    ''' プロパティー
    ''' 選択行_Idx（プロパティー）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property 選択行_Idx() As Integer
        Get

            Dim n追加行の位置 As Integer = 0
            Dim n同じ位置 As Integer = 0
            ' Position follows the order of Panel1's Controls, and the first control whose Name
            ' matches wins. The value -1 means no control matched.
            For Each c As My詳細行_基本 In Me.画面_Pnl追加行.Controls
                If 選択行.Name = c.Name Then
                    n同じ位置 = n追加行の位置
                    Return n同じ位置
                End If
                n追加行の位置 += 1
            Next

            Return -1

        End Get
    End Property

    Public ReadOnly Property _Is行_先頭行_選択中() As Boolean
        Get
            Return Me.選択行_Idx = 0
        End Get
    End Property
    Public ReadOnly Property _Is行_最後尾_選択中() As Boolean
        Get
            ' With three rows, this is true when the selected index is 2.
            Return Me.選択行_Idx = Me.画面_Pnl追加行.Controls.Count - 1

        End Get
    End Property
    Public ReadOnly Property _Is行_未選択() As Boolean
        Get
            Return Me.選択行 Is Nothing

        End Get
    End Property


    ''' <summary>
    ''' 行->ForucsLeaveイベント
    ''' 行_Leave
    ''' </summary>
    ''' <param name="sender">行コントロール</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub 行_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.行_Leave(sender, e)
        ' The event is raised after the base handling, with the row as sender.
        RaiseEvent ev_行_Leave(sender, e)

    End Sub

    Public Event ev_行_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
End Class

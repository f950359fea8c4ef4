' Fills the inherited page-change button base with eight buttons and two fixed tab identifiers,
' exposed through overrides for the base class to read.
Imports System.Windows.Forms

Public Class My施設_計画書PageButton
    Inherits MyAbstractPageChangeButton

    ''' <summary>
    ''' Appends eight buttons to the inherited ButtonList in this order, so reordering these lines
    ''' changes the list order.
    ''' </summary>
    Protected Overrides Sub AddButtonsToList()
        ButtonList.Add(Me.btn計画書1)
        ButtonList.Add(Me.btn計画書2)
        ButtonList.Add(Me.btn日課計画表)
        ButtonList.Add(Me.btn週間計画表)
        ButtonList.Add(Me.btn担当者会議)
        ButtonList.Add(Me.btn照会内容)
        ButtonList.Add(Me.btnモニタリング_評価)
        ButtonList.Add(Me.btnモニタリング_総括)
    End Sub

    ''' <summary>
    ''' Always returns the same enum member.
    ''' </summary>
    Protected Overrides ReadOnly Property TabButtonNumber() As en.タブボタン_番号
        Get
            Return en.タブボタン_番号.施設サービス計画
        End Get
    End Property

    Protected Overrides ReadOnly Property TabSheetNumber() As en.タブシート_番号
        Get
            Return en.タブシート_番号.施設サービス計画書_施設
        End Get
    End Property

End Class

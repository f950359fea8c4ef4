Option Strict Off
Option Explicit On
Imports System

''' <summary>
''' One bank of 銀行マスタTBL as mCashManager keeps it (BankJoho) and a branch points at it.
''' </summary>
Public Class cCashBank
	Public FK_銀行コード As String
	Public 銀行コード As String
	Public 銀行名 As String
End Class

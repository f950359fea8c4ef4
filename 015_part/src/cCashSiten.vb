' Plain data holder linking a branch's codes and name to its bank object.
Option Strict Off
Option Explicit On
Imports System

Public Class cCashSiten
	Public BankInf As cCashBank
	Public PK_支店コード As String
	Public 支店コード As String
	Public 支店名 As String
End Class

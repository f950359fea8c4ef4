' Reacts to Timer1 ticks with an empty handler, so ticks change nothing.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports system.linq
Imports FCLib.MyLinqExtensions


Public Class fV4_日常業務_外出外泊

    ''' <summary>
    ''' Handles binds this to a WithEvents Timer1 field of the class.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

    End Sub
End Class

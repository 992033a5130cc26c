' Filters keystrokes in tMistOFF3 so only digits and Backspace get through; every other key is
' marked handled and dropped.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub tMistOFF3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tMistOFF3.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or e.KeyChar = ControlChars.Back)
    End Sub

End Class

' Keeps the form alive across close requests: closing it only hides it, so the same instance can
' be shown again.
Option Explicit On 

Imports System.ComponentModel

Public Class Mirrors
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cancelling the close keeps the form from being disposed.
    ''' </summary>
    Private Sub Mirrors_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Visible = False
    End Sub
End Class

' Handles the events of a form whose only working behaviour is opening help pages through
' Apre_CHM, and only when X_Lang_Value is 0. The Help button and F1 open Restore.htm, and Shift+F1
' opens Indice.htm. Every other handler is empty.
Imports Ionic.Zip 'http://dotnetzip.codeplex.com/

Public Class Frm_Restore

    Private Sub Frm_Restore_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub
    Private Sub Frm_Restore_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
    ''' <summary>
    ''' The caption Help button opens the same page as plain F1. Any X_Lang_Value other than 0 opens
    ''' nothing.
    ''' </summary>
    Private Sub Frm_Restore_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Select Case X_Lang_Value
            Case 0
                Apre_CHM("Restore.htm", Me)
            Case Else
        End Select
    End Sub
    Private Sub Frm_Restore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' e.Shift turns into -1 when held, so this expression equals Keys.F1 and this case
            ' matches first. Without Shift it is 0 (Keys.None), so F1 falls through to the next
            ' case.
            Case Keys.F1 And e.Shift
                Select Case X_Lang_Value
                    Case 0
                        Apre_CHM("Indice.htm", Me)
                    Case Else
                End Select
            Case Keys.F1
                Select Case X_Lang_Value
                    Case 0
                        Apre_CHM("Restore.htm", Me)
                    Case Else
                End Select
            ' These keys are matched but take no action, so pressing them here does nothing.
            Case Keys.F2
            Case Keys.F3
            Case Keys.F4
            Case Keys.F5
            Case Keys.F6
            Case Keys.F7
            Case Keys.F8
            Case Keys.F10
            Case Keys.F11
            Case Keys.F12
            Case Keys.Escape
        End Select
    End Sub
    ''' <summary>
    ''' The load, move, paint and resize handlers do nothing.
    ''' </summary>
    Private Sub Frm_Restore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub Frm_Restore_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
    End Sub
    Private Sub Frm_Restore_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    End Sub
    Private Sub Frm_Restore_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
    End Sub


End Class

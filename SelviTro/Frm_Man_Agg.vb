' Declares a Windows Forms form class that hooks, through Handles clauses, its own load, key,
' paint, move, resize and closing events; every handler body is empty, so the form acts as a plain
' Form.
Imports System.Data.OleDb
Imports System.Data.SqlServerCe


Public Class Frm_Man_Agg

    Private Sub Frm_Man_Agg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Leaves e.Cancel unset, so each close request goes ahead and FormClosed follows.
    ''' </summary>
    Private Sub Frm_Man_Agg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub Frm_Man_Agg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub Frm_Man_Agg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Frm_Man_Agg_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    Private Sub Frm_Man_Agg_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint


    End Sub

    Private Sub Frm_Man_Agg_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

    End Sub

End Class

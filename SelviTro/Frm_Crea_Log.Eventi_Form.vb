' Drives the log-creation form's lifecycle. On load it restores the saved position, applies images
' and strings, sets X_Val from the language setting, shows the choice panel, then fills the combo
' and counts logs. Closing is refused unless X_Esci is True. After the form closes, its position
' is saved and X_Con_Dbg and the form are disposed. Moves copy the location into shared position
' variables, and resizes repaint the optional gradient background.
Imports OM_Gen_Lang.Frasi
Imports System.Drawing.Drawing2D

Partial Public Class Frm_Crea_Log
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Crea_Log_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Salva_Pos()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    Private Sub Frm_Crea_Log_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Any close request, including the title-bar button, is blocked until X_Esci has been set
        ' to True elsewhere.
        If X_Esci = False Then
            e.Cancel = True
        End If

    End Sub
    '*************************
    Private Sub Frm_Crea_Log_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case e.Shift And Keys.F1
                Apre_CHM("Introduzione.htm", Me)

            Case Keys.F1
                Apre_CHM("CreaLog.htm", Me)

            Case Keys.F2
                btn_Clear_Click(sender, e)

            Case Keys.F3

            Case Keys.F4

            Case Keys.F5

            Case Keys.F6

            Case Keys.F7

            Case Keys.F8

            Case Keys.F9

            Case Keys.F10

            Case Keys.F11

            Case Keys.F12

            Case Keys.Escape
                ' Escape runs the same clear handler as F2.
                btn_Clear_Click(sender, e)

            Case Keys.Back

        End Select

    End Sub
    '**********************
    Private Sub Frm_Crea_Log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Legge_Pos()

        Assegna_Img()
        Assegna_Stringhe()

        ' Language value 0 gives X_Val 0; any other value gives 1000.
        If X_Lang_Value = 0 Then
            X_Val = 0
        Else
            X_Val = 1000
        End If

        Pan_Scelta.Visible = True

        Carica_Cmb()
        Conta_Log()
    End Sub

    Private Sub Frm_Crea_Log_LocationChanged(sender As Object, e As System.EventArgs) Handles Me.LocationChanged

        ' The same coordinates go into three pairs of shared variables, so each pair stays in step
        ' with the form's current location.
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y

        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y

        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y

    End Sub
    Private Sub Frm_Crea_Log_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color = True Then
            Dim color1 As Color = Color.Yellow
            Dim color2 As Color = Color.Lime

            ' The gradient runs vertically, yellow at the top to lime at the form's full height.
            Dim myBrush As New Drawing2D.LinearGradientBrush( _
             New Point(0, 0), _
             New Point(0, Me.Height), _
             color1, _
             color2)

            e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)
            myBrush.Dispose()
        End If
    End Sub
    Private Sub Frm_Crea_Log_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged

        ' Invalidate forces a repaint, so the gradient is redrawn to the new size.
        Me.Invalidate()

    End Sub
End Class

' Event and button handlers for a form that edits log values and saves them. Load places the form
' next to a stored screen position and runs its setup routines in a fixed order. Closing is
' refused unless X_Esci is set, and only btn_fine_Click sets it, so a successful save also leaves
' through that handler. Saving runs in order: take the new values, check whether saving is
' allowed, check for errors, store the changes, export, then write the header and the QSOs. The
' handlers share module-level flags and values such as X_Save_Gen, X_Error and X_Code_Prog_Use.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data.SqlServerCe

Imports System.Drawing.Drawing2D
Partial Public Class Frm_Mod_Log_Hu
    Inherits System.Windows.Forms.Form

#Region "Form - Events"
    '--------------------------------------------------------------------------------------------------------
    'Form Closed: distrugge qualsiasi riferimento a quella classe quando viene chiusa
    '--------------------------------------------------------------------------------------------------------
    Private Sub Frm_Mod_Log_Hu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs after closing has been allowed, so a disposed instance is never shown again and
        ' each use needs a new form.
        Me.Dispose()
    End Sub
    '--------------------------------------------------------------------------------------------------------
    'Form Closing: impedisce la chiusura se non si esce dal pulsante
    '--------------------------------------------------------------------------------------------------------
    Private Sub Frm_Mod_Log_Hu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancels every close request while X_Esci is False, including the title-bar button and
        ' Alt+F4.
        If X_Esci = False Then e.Cancel = True
    End Sub
    '--------------------------------------------------------------------------------------------------------
    'tasti funzione
    '--------------------------------------------------------------------------------------------------------
    Private Sub Frm_Mod_Log_Hu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case e.Shift And Keys.F1
                Exit Sub
            Case Keys.F1
                Exit Sub
            Case Keys.F2
                ' F2 and Escape both run the Clear handler, passing the key arguments as plain
                ' EventArgs.
                btn_Clea_Click(sender, e)
            Case Keys.F3
                Exit Sub
            Case Keys.F4
                Exit Sub
            Case Keys.F5
                Exit Sub
            Case Keys.F6
                Exit Sub
            Case Keys.F7
                Exit Sub
            Case Keys.F8
                Exit Sub
            Case Keys.F9
                ' The two checks are independent, so when both buttons are enabled the save
                ' handler runs first and btn_Fin_Click runs after it.
                If btn_Sav.Enabled = True Then btn_Sav_Click(sender, e)
                If btn_Fin.Enabled = True Then btn_Fin_Click(sender, e)
            Case Keys.F10
                Exit Sub
            Case Keys.F11
                Exit Sub
            Case Keys.F12
                Exit Sub
            Case Keys.Escape
                btn_Clea_Click(sender, e)
        End Select
    End Sub
    '--------------------------------------------------------------------------------------------------------
    'Carica Form
    '--------------------------------------------------------------------------------------------------------
    Private Sub Frm_Mod_Log_Hu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Offsets the form from the stored position. For example, a position of (100, 50) puts the
        ' form at (103, 320).
        Me.Location = New Point(X_Agg_Pos_X + 3, X_Agg_Pos_Y + 270)

        ' The setup routines run in this order, and X_First is cleared only after all of them, so
        ' each of them still sees its earlier value.
        Call Assegna_Img()
        Call Assegna_Stringhe()
        Call Carica_Valori()
        Call Carica_Dgv()
        Call Carica_Cmb()
        Call Assegna_Old_Val()
        X_First = False

    End Sub
    '--------------------------------------------------------------------------------------------------------
    'Eventi che accadono quando la pagina viene spostata
    '--------------------------------------------------------------------------------------------------------
    Private Sub Frm_Mod_Log_Hu_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub
    '--------------------------------------------------------------------------------------------------------
    'Cambio Colore di sfondo
    '--------------------------------------------------------------------------------------------------------
    Private Sub Frm_Mod_Log_Hu_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The gradient is drawn only when X_Color is True. It runs from yellow at the top to
        ' orange at the bottom across the full height.
        If X_Color = True Then
            Dim color1 As Color = Color.Yellow
            Dim color2 As Color = Color.Orange
            Using linGrBrush As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), color1, color2)
                e.Graphics.FillRectangle(linGrBrush, 0, 0, Me.Width, Me.Height)
            End Using
        End If
    End Sub

    Private Sub Frm_Mod_Log_Hu_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a full repaint on resize, so the gradient is redrawn to the new height and not
        ' only over the newly exposed area.
        Me.Invalidate()
    End Sub
#End Region
#Region "Button"

    '--------------------------------------------------------------------------------------------------------
    'quit
    '--------------------------------------------------------------------------------------------------------
    Private Sub btn_fine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fine.Click
        ' Must be set before Close, or FormClosing cancels the close.
        X_Esci = True
        Close()
    End Sub
    '--------------------------------------------------------------------------------------------------------
    'Clear
    '--------------------------------------------------------------------------------------------------------
    Private Sub btn_Clea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clea.Click
        ' Shows Pan_Time_C and hides the three time grids.
        Pan_Time_C.Visible = True
        Dgv_Time_H.Visible = False
        Dgv_Time_M.Visible = False
        Dgv_Time_S.Visible = False

        ' Str puts a leading space before positive numbers, and Trim removes it. For example,
        ' X_Lang_Value = 2 gives the key "String52".
        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        lbl_Avvisa.BackColor = Color.White
        lbl_Avvisa.ForeColor = Color.Blue
        txt_Rice.Text = ""
        txt_Rice.Enabled = True
        X_At_Ok = False
        X_Str_Num = 0
        btn_Fin.Enabled = True
        btn_Sav.Enabled = True
        ' Restores the stored value before reloading, so the checks below use X_Old_Mod(35) and
        ' not an edited value.
        X_Code_Prog_Use = X_Old_Mod(35)
        Call Carica_Valori()
        Call Assegna_Old_Val()

        ' Only "Y" turns the label red and enables the field. Any other value leaves the label
        ' black.
        If X_Code_Prog_Use = "Y" Then
            lbl_Prog_Hu.ForeColor = Color.Red
            txt_Prog_ric_Hu.Enabled = True
        Else
            lbl_Prog_Hu.ForeColor = Color.Black
        End If

        ' "N" disables the field and moves focus to Save. Any other value leaves the field's
        ' enabled state as it is and moves focus to it.
        If X_Code_Prog_Use = "N" Then
            txt_Prog_ric_Hu.Enabled = False
            btn_Sav.Focus()
        Else
            txt_Prog_ric_Hu.Focus()
        End If

    End Sub
    '--------------------------------------------------------------------------------------------------------
    'Button Save
    '--------------------------------------------------------------------------------------------------------
    Private Sub btn_Sav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav.Click


        ' The new values are taken before Controllo_Save runs. If X_Save_Gen comes back False, the
        ' handler stops and nothing is written.
        Call Assegna_New_Value()
        Call Controllo_Save()
        Dim X_Est_new_Qso As Integer


        If X_Save_Gen = False Then Exit Sub
        Call Controllo_Errori_Qso()         '------------- Cerca Errori normali e Strutturali

        ' An error found by Controllo_Errori_Qso stops the handler before anything is stored or
        ' exported.
        If X_Error = True Then
            X_Est_new_Qso = X_Err_Num
            Exit Sub
        End If

        ' Changes are stored first, then exported, then the header and the QSOs are written to
        ' X_Per_Logs, in that order.
        Call Salva_Modifiche()              '---------------Salva Modifiche 

        Frm_Exp_Log.Esporta_Cabrillo(2)

        Call Scrive_Int(X_Per_Logs, "log")    '--------------- Scrive Intestazione 

        Call Scrive_Qso(X_Per_Logs, "log")     '----------- Scrive qso

        ' Leaves through the quit handler, so X_Esci is set and the form closes and is disposed.
        btn_fine_Click(sender, e)

    End Sub


#End Region
#Region "Dichiarazione Variabili"

#End Region

End Class

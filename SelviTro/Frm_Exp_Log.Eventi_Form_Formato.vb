' Runs the export window for the log in use: loading restores the form and its texts, then locks
' the whole Pan_Scl panel when X_Prog_Use is below 2. Otherwise it prepares X_Percorso,
' X_Expor_Name and the progress bar range. Each export radio button shows its own panel or text
' box, enables or disables btn_Exp and btn_Perc, and stores a numeric code in X_Expo_Value (0, 1,
' 2, 5, 6, 7 or 8). Hover events swap Lbl_Avvi_1 between a hint and the default string, both
' looked up in resources by number plus X_Lang_Value. Closing is refused until btn_fine sets
' X_Esci, after which FormClosed saves the position and disposes.
Imports System.Drawing.Drawing2D
Partial Public Class Frm_Exp_Log
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Exp_Log_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Salva_Pos runs first, while the form and its position fields are still intact, and only
        ' then are X_Con_Dbg and the form itself disposed.
        Salva_Pos()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    Private Sub Frm_Exp_Log_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any close request, such as the title bar button or Alt+F4, is cancelled while X_Esci is
        ' False. In the shown code only btn_fine_Click sets it to True.
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Frm_Exp_Log_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    End Sub

    Private Sub Frm_Exp_Log_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Legge_Pos runs first and the position is saved again in FormClosed. Texts and images are
        ' assigned before the X_Prog_Use check, so the warning below overwrites whatever
        ' Assegna_Stringhe put in Lbl_Avvi_1.
        Legge_Pos()
        Frm_Main.Legge_Log_In_Uso()
        Assegna_Stringhe()
        Assegna_Img()

        ' In the blocked branch X_Percorso and X_Expor_Name are not assigned here, so any later
        ' use of them sees their previous values.
        If X_Prog_Use < 2 Then
            Lbl_Avvi_1.ForeColor = Color.Red

            Lbl_Avvi_1.Text = "Nessun Qso nel Log in Uso - Esportazione Bloccata"
            Pan_Scl.Enabled = False
        Else
            X_Percorso = X_Per_Expo
            ' Drops the last four characters of the log name, so "MyLog.abc" becomes "MyLog". A
            ' name shorter than four characters makes Substring throw.
            X_Expor_Name = X_Log_Name_Use.Substring(0, Len(X_Log_Name_Use) - 4)
            ' The range is three steps more than X_Prog_Use, so a value of 10 gives a Maximum of
            ' 13.
            Pgb_Stato.Maximum = X_Prog_Use + 3
        End If

    End Sub

    Private Sub Frm_Exp_Log_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged

        ' All three pairs of shared fields get the same coordinates on every move, so each one
        ' always holds the current location.
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub

    Private Sub Frm_Exp_Log_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        ' The gradient is painted only when X_Color is True; otherwise the normal form background
        ' stays.
        If X_Color = True Then

            Dim c1 As Color = Color.Yellow
            Dim c2 As Color = Color.Red
            Dim lgbr As LinearGradientBrush

            ' Both points have x = 0, so the colour changes only vertically: yellow at the top,
            ' red at the form's full height.
            lgbr = New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), c1, c2)
            e.Graphics.FillRectangle(lgbr, 0, 0, Me.Width, Me.Height)
            ' A new brush is created and disposed on every paint, so no GDI object is kept between
            ' repaints.
            lgbr.Dispose()

        End If

    End Sub

    Private Sub Frm_Exp_Log_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Invalidating repaints the whole form so the gradient stretches to the new height, not
        ' just the newly exposed strip.
        Me.Invalidate()

    End Sub

    Private Sub Rdb_Exc_MouseEnter(sender As Object, e As EventArgs) Handles Rdb_Exc.MouseEnter
        Lbl_Avvi_1.BackColor = Color.Yellow
        Lbl_Avvi_1.ForeColor = Color.Red
        ' Str puts a leading space before positive numbers and Trim removes it. With X_Lang_Value
        ' at 1000 the keys are "String1300" and "String1301", joined by a carriage return.
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(300 + X_Lang_Value))) + ControlChars.Cr _
            + My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(301 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Exc_MouseLeave(sender As Object, e As EventArgs) Handles Rdb_Exc.MouseLeave
        Lbl_Avvi_1.BackColor = Color.White
        Lbl_Avvi_1.ForeColor = Color.Blue
        ' The key at 50 plus X_Lang_Value is the neutral text that every MouseLeave in this form
        ' restores, together with the white and blue colours.
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Cab_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Cab.CheckedChanged

        ' CheckedChanged also fires on the button being unchecked when another is chosen, so only
        ' the newly checked button acts.
        If Rdb_Cab.Checked = True Then
            Rtb_Exp.Visible = False
            Pan_Adi_C.Visible = False
            Pan_Adi_G.Visible = False
            Pan_Cab.Visible = True
            Pan_Exc.Visible = False
            btn_Perc.Enabled = True
            btn_Exp.Enabled = True
            ' Code 5 marks the choice shown through Pan_Cab; both export buttons are enabled at
            ' once.
            X_Expo_Value = 5

        End If
    End Sub

    Private Sub Rdb_Cab_MouseEnter(sender As Object, e As EventArgs) Handles Rdb_Cab.MouseEnter
        Lbl_Avvi_1.BackColor = Color.Yellow
        Lbl_Avvi_1.ForeColor = Color.Red
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(302 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Cab_MouseLeave(sender As Object, e As EventArgs) Handles Rdb_Cab.MouseLeave
        Lbl_Avvi_1.BackColor = Color.White
        Lbl_Avvi_1.ForeColor = Color.Blue
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Adg_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Adg.CheckedChanged

        If Rdb_Adg.Checked = True Then
            Rtb_Exp.Visible = False
            Pan_Adi_C.Visible = False
            Pan_Adi_G.Visible = True
            Pan_Cab.Visible = False
            Pan_Exc.Visible = False
            btn_Perc.Enabled = True
            btn_Exp.Enabled = True
            ' Code 6 goes with Pan_Adi_G and, like code 5, enables export straight away.
            X_Expo_Value = 6

        End If
    End Sub

    Private Sub Rdb_Adg_MouseEnter(sender As Object, e As EventArgs) Handles Rdb_Adg.MouseEnter
        Lbl_Avvi_1.BackColor = Color.Yellow
        Lbl_Avvi_1.ForeColor = Color.Red
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(303 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Adg_MouseLeave(sender As Object, e As EventArgs) Handles Rdb_Adg.MouseLeave
        Lbl_Avvi_1.BackColor = Color.White
        Lbl_Avvi_1.ForeColor = Color.Blue
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Adc_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Adc.CheckedChanged

        If Rdb_Adc.Checked = True Then
            Rtb_Exp.Visible = False
            Pan_Adi_C.Visible = True
            Pan_Adi_G.Visible = False
            Pan_Cab.Visible = False
            Pan_Exc.Visible = False
            ' Unlike the Cab and Adg choices, this one disables both btn_Exp and btn_Perc while
            ' setting code 7.
            btn_Exp.Enabled = False
            btn_Perc.Enabled = False
            X_Expo_Value = 7

        End If
    End Sub

    Private Sub Rdb_Adc_MouseEnter(sender As Object, e As EventArgs) Handles Rdb_Adc.MouseEnter
        Lbl_Avvi_1.BackColor = Color.Yellow
        Lbl_Avvi_1.ForeColor = Color.Red
        ' The two hint strings are joined with a line feed here, whereas the Rdb_Exc hint uses a
        ' carriage return.
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(303 + X_Lang_Value))) + ControlChars.Lf _
            + My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(304 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Adc_MouseLeave(sender As Object, e As EventArgs) Handles Rdb_Adc.MouseLeave
        Lbl_Avvi_1.BackColor = Color.White
        Lbl_Avvi_1.ForeColor = Color.Blue
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Tra_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Tra.CheckedChanged

        If Rdb_Tra.Checked = True Then
            Rtb_Exp.Visible = True
            Pan_Adi_C.Visible = False
            Pan_Adi_G.Visible = False
            Pan_Cab.Visible = False
            Pan_Exc.Visible = False
            X_Expo_Value = 8
            ' Four resource lines are written one per line, then the target name X_Expor_Name plus
            ' ".exp", which is empty or stale when Load took the blocked branch.
            Rtb_Exp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(230 + X_Lang_Value)))
            Rtb_Exp.AppendText(Environment.NewLine)
            Rtb_Exp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(231 + X_Lang_Value))))
            Rtb_Exp.AppendText(Environment.NewLine)
            Rtb_Exp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(232 + X_Lang_Value))))
            Rtb_Exp.AppendText(Environment.NewLine)
            Rtb_Exp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(233 + X_Lang_Value))))
            Rtb_Exp.AppendText(Environment.NewLine)
            Rtb_Exp.AppendText(X_Expor_Name + ".exp")
            Rtb_Exp.AppendText(Environment.NewLine)
            ' Allinea_Text runs after the text is complete, so it applies to the full content of
            ' Rtb_Exp.
            Allinea_Text()
            btn_Exp.Enabled = True
            btn_Perc.Enabled = True

        End If
    End Sub

    Private Sub Rdb_Tra_MouseEnter(sender As Object, e As EventArgs) Handles Rdb_Tra.MouseEnter
        Lbl_Avvi_1.BackColor = Color.Yellow
        Lbl_Avvi_1.ForeColor = Color.Red
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(305 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Tra_MouseLeave(sender As Object, e As EventArgs) Handles Rdb_Tra.MouseLeave
        Lbl_Avvi_1.BackColor = Color.White
        Lbl_Avvi_1.ForeColor = Color.Blue
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Azz_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Azz.CheckedChanged

        ' Resets the form: both Excel sub-options are unchecked, every panel including Pan_Cab_1
        ' is hidden, export is disabled and X_Expo_Value goes back to 0.
        If Rdb_Azz.Checked = True Then
            btn_Exp.Enabled = False
            btn_Perc.Enabled = False
            Pan_Adi_C.Visible = False
            Pan_Exc.Visible = False
            Rdb_Exc_Rid.Checked = False
            Rdb_Exc_Comp.Checked = False
            Pan_Adi_G.Visible = False
            Pan_Cab.Visible = False
            Pan_Cab_1.Visible = False
            X_Expo_Value = 0
            Rtb_Exp.Visible = True
            ' Rtb_Exp shows the reset text, and the label is put back to its neutral colours and
            ' text directly, since the hover state may still be active.
            Rtb_Exp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(306 + X_Lang_Value)))
            Allinea_Text()
            Lbl_Avvi_1.BackColor = Color.White
            Lbl_Avvi_1.ForeColor = Color.Blue
            Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))

        End If
    End Sub

    Private Sub Rdb_Azz_MouseEnter(sender As Object, e As EventArgs) Handles Rdb_Azz.MouseEnter
        ' This hover changes only the text, not the colours, so it keeps whatever colours
        ' Lbl_Avvi_1 already had.
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(307 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Azz_MouseLeave(sender As Object, e As EventArgs) Handles Rdb_Azz.MouseLeave
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))

    End Sub

    Private Sub Rdb_Exc_Rid_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Exc_Rid.CheckedChanged

        ' Code 1 goes with the X_Ms1 label text, and export becomes available again after Rdb_Exc
        ' disabled it.
        If Rdb_Exc_Rid.Checked = True Then
            btn_Exp.Enabled = True
            btn_Perc.Enabled = True
            X_Expo_Value = 1
            Lbl_Exp_Exc.Text = X_Ms1

        End If
    End Sub

    ''' <summary>
    ''' Rdb_Exc leaves X_Expo_Value unchanged, and only the choice of Rdb_Exc_Rid or Rdb_Exc_Comp
    ''' inside Pan_Exc sets it and enables the export again.
    ''' </summary>
    Private Sub Rdb_Exc_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Exc.CheckedChanged

        If Rdb_Exc.Checked = True Then
            Rtb_Exp.Visible = False
            Pan_Adi_C.Visible = False
            Pan_Cab.Visible = False
            ' Pan_Sel_Adi is hidden here, but none of the other option handlers in this form show
            ' it again.
            Pan_Sel_Adi.Visible = False
            Pan_Adi_G.Visible = False
            Pan_Exc.Visible = True
            Rdb_Exc_Rid.Checked = False
            Rdb_Exc_Comp.Checked = False
            btn_Exp.Enabled = False
            btn_Perc.Enabled = False
            Allinea_Text()

        End If
    End Sub

    Private Sub Rdb_Exc_Comp_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Exc_Comp.CheckedChanged

        If Rdb_Exc_Comp.Checked = True Then
            btn_Exp.Enabled = True
            btn_Perc.Enabled = True
            ' Code 2 goes with the X_Ms2 label text, the second of the two sub-options inside
            ' Pan_Exc.
            X_Expo_Value = 2
            Lbl_Exp_Exc.Text = X_Ms2

        End If
    End Sub

    Private Sub btn_fine_Click(sender As Object, e As EventArgs) Handles btn_fine.Click
        ' X_Esci must be set before Close, or FormClosing cancels the request and the window stays
        ' open.
        X_Esci = True
        Me.Close()
    End Sub

End Class

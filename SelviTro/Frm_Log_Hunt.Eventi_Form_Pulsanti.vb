' Runs the hunt logging form: on load it fills the UTC date and time labels, loads the grids and
' lists, and sizes the log grids for the optional suggestion form. The find button looks a station
' up, checks for a duplicate and enables saving. The save button takes one of three paths, chosen
' by flags that Btn_Ann and btn_Del_Hu set: cancel, delete or insert. Each path runs a SqlCe
' statement from Crea_Sql, rewrites the score with Crea_Sql(8), exports Cabrillo, writes the log
' files and resets through btn_Clea_Hu_Click. Btn_Date_H and Btn_Date_M switch between automatic
' and hand-set time, and the hand-set values are picked from small grids; all state lives in
' shared X_ variables.
Imports System.Data.SqlServerCe

Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only once FormClosing has let the close through. It saves the window position and
    ''' disposes the shared database connection. When suggestions are on, it also closes the
    ''' suggestion form through its own close handler.
    ''' </summary>
    Private Sub Frm_Log_Hunt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Salva_Pos()
        X_Con_Dbl.Dispose()
        If X_Sugg_Call Then Frm_Call_Sugg.Btn_Close_Click(sender, e)
        Dispose()

    End Sub

    ''' <summary>
    ''' Every close request is cancelled, including the title-bar close box, unless X_Esci is
    ''' already True; btn_Exit_Hu_Click sets that flag just before calling Close.
    ''' </summary>
    Private Sub Frm_Log_Hunt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If X_Esci = False Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' F1 opens help only while X_Lang_Value is 0. F2 and Escape both clear the entry. F9 saves
    ''' only while the save button is enabled, so the keyboard cannot skip the find step that
    ''' enables it. The other listed keys do nothing.
    ''' </summary>
    Private Sub Frm_Log_Hunt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case (e.Shift And Keys.F1)
                If X_Lang_Value = 0 Then
                    Apre_CHM("Introduzione.htm", Me)
                End If

            Case (Keys.F1)
                If X_Lang_Value = 0 Then
                    Apre_CHM("NuovoQso.htm", Me)
                End If

            Case (Keys.F2)
                btn_Clea_Hu_Click(sender, e)

            Case (Keys.F3)

            Case (Keys.F4)

            Case (Keys.F5)

            Case (Keys.F6)

            Case (Keys.F7)

            Case (Keys.F8)

            Case (Keys.F9)
                If btn_Sav_Hu.Enabled = True Then
                    btn_Sav_Hu_Click(sender, e)
                End If

            Case (Keys.F10)

            Case (Keys.F11)

            Case (Keys.F12)


            Case (Keys.Escape)
                btn_Clea_Hu_Click(sender, e)

            Case (Keys.Back)

            Case Else


        End Select

    End Sub

    Private Sub Frm_Log_Hunt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        X_Utc_Now()
        dtp_Data.Text = X_Data_Utc

        ' The fixed substrings assume X_Time_Utc is "HH:mm:ss"; for example "14:05:33" gives 14,
        ' 05 and 33.
        Lbl_H_L.Text = X_Time_Utc.Substring(0, 2)
        Lbl_M_L.Text = X_Time_Utc.Substring(3, 2)
        Lbl_S_L.Text = X_Time_Utc.Substring(6, 2)

        Dim X_Gio As Date = CDate(X_Data_Utc)
        ' Shows the day number within the year; the 1st of February gives 32.
        Lbl_Day.Text = X_Gio.DayOfYear

        Legge_Pos()

        Carica_Dgv()
        Carica_Cmb()
        Assegna_Img()
        Assegna_Stringhe()
        ' Limits the date picker to the current UTC date, so a later day cannot be chosen.
        dtp_Data.MaxDate = CDate(X_Data_Utc)
        Lbl_Tip_Class.Text = X_Cod_Use
        Sts_Clt_Des.Text = X_Cod_Use & " - " & X_Cod_U_Desc
        ' With suggestions on, both grids narrow from 690 to 533 pixels to make room for
        ' Frm_Call_Sugg, which LocationChanged docks 548 pixels to the right. Me.Activate takes
        ' focus back after that form is shown.
        If X_Sugg_Call Then
            Dgv_Log_H.Size = New Size(533, 173)
            Dgv_Log_Hu_W.Size = New Size(533, 173)
            Tsm_Sugg_Call.Checked = True
            Frm_Call_Sugg.Show()
            Me.Activate()
        Else
            Tsm_Sugg_Call.Checked = False
            Dgv_Log_H.Size = New Size(690, 173)
            Dgv_Log_Hu_W.Size = New Size(690, 173)
        End If

        ' Element 8 of the preference array decides whether the view button exists at all; any
        ' value other than "Y" hides it.
        If X_Pref_Us(8) = "Y" Then
            btn_Vedi_Hu.Visible = True
        Else
            btn_Vedi_Hu.Visible = False
        End If
        Lbl_Pro.Text = Trim(Str(X_Prog_Use))

        ' In this mode the log year is taken from characters 6 to 9 of the picker text, which
        ' assumes a ten-character date ending in a four-digit year. Hand-set time is allowed only
        ' in this mode.
        If X_Log_Cart_Use = True Then
            X_Year_Log = dtp_Data.Text.Substring(6, 4)
            Btn_Date_H.Enabled = True
        Else
            X_Year_Log = X_Year_Use
            Btn_Date_H.Enabled = False
        End If

        Show_Log()
        Calcola_Score()

        X_First = False
        ' For FT8 the received progressive cannot be typed and is fixed at "0".
        If cmb_Mod_Hu.Text = "FT8" Then
            txt_Prog_ric_Hu.Enabled = False
            txt_Prog_ric_Hu.Text = "0"
        End If


        txt_Cerc_Hu.Focus()
    End Sub

    ''' <summary>
    ''' Copies the location into two pairs of shared variables and keeps the suggestion form docked
    ''' at a fixed offset of (548, 96) from this form.
    ''' </summary>
    Private Sub Frm_Log_Hunt_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y

        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y

        Frm_Call_Sugg.Location = New Point(X_Agg_Pos_X + 548, X_Agg_Pos_Y + 96)
    End Sub

    Private Sub Frm_Log_Hunt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The gradient spans the full form height and its brush is disposed after every paint.
        ' SizeChanged invalidates the form so the gradient is redrawn at the new size.
        If X_Color = True Then
            Dim X_Color1 As Color = Color.Yellow
            Dim X_Color2 As Color = Color.Lime
            Dim col_Back As New Drawing2D.LinearGradientBrush(New Point(0, 0),
                                                              New Point(0, Me.Height),
                                                              X_Color1,
                                                              X_Color2)
            e.Graphics.FillRectangle(col_Back, 0, 0, Me.Width, Me.Height)
            col_Back.Dispose()
        End If
    End Sub

    Private Sub Frm_Log_Hunt_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged


        ' Minimising also hides the suggestion form. Going back to Normal shows it again only if
        ' this form is visible and suggestions are on. A maximised state changes neither form.
        If Me.WindowState = FormWindowState.Minimized Then
            Frm_Call_Sugg.WindowState = FormWindowState.Minimized
            Frm_Call_Sugg.Visible = False
        End If
        If Me.WindowState = FormWindowState.Normal Then

            If Me.Visible And X_Sugg_Call Then
                Frm_Call_Sugg.Visible = True
                Frm_Call_Sugg.WindowState = FormWindowState.Normal
            End If

        End If
        Me.Invalidate()
    End Sub

    Private Sub btn_Exit_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit_Hu.Click
        X_Esci = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts the form back to its empty state. It clears the search state, and clearing X_Annulla
    ''' and X_Delete makes the next save an insert. It also stops the view timer, shows the normal
    ''' grid again and resets the date to X_Dat_Att. It runs at the end of every save path, after an
    ''' edit, and on F2 or Escape.
    ''' </summary>
    Private Sub btn_Clea_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clea_Hu.Click
        X_At_Ok = False
        X_Rice = ""
        X_Rice_Call = ""
        X_Str_Num = 0

        X_Annulla = False
        X_Delete = False

        Dgv_Log_Hu_W.Visible = False
        Dgv_Log_H.Visible = True
        Dgv_Log_H.Enabled = True
        Dgv_Log_H.ClearSelection()

        If X_Sugg_Call Then
            Frm_Call_Sugg.Dgv_Call.Enabled = True
            Frm_Call_Sugg.Txt_Ric.Text = "I0"
            Frm_Call_Sugg.Dgv_Call.ClearSelection()
            Me.Activate()
        End If

        If X_Log_Cart_Use = True Then
            Btn_Date_H.Enabled = True
        Else
            Btn_Date_H.Enabled = False
        End If

        ' Resource names are a base number plus the language offset; with X_Lang_Value 1 this
        ' reads "String51". The same scheme is used for every message in this form.
        lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))

        lbl_Avv_Hu.ForeColor = Color.Blue
        lbl_Avv_Hu.BackColor = Color.White
        Lbl_Id.Text = ""
        Lbl_Tip_Class.Text = ""
        Lbl_Ema.Text = ""
        Lbl_Cap.Text = ""

        lbl_Pun_Hu.Text = "0"
        Lbl_Pro.Text = Trim(Str(X_Prog_Use))
        lbl_Prog_Hu.ForeColor = Color.Black

        Tim_Log_W.Stop()
        Tim_Log_W.Enabled = False

        cmb_Band_Hu.Enabled = True
        cmb_Mod_Hu.Enabled = True
        Txt_Fl.Text = ""
        Txt_Pv_Re.Text = ""
        Txt_Stat.Text = ""
        Txt_Cit.Text = ""
        Txt_Qth.Text = ""
        txt_Cerc_Hu.Text = ""
        txt_Cerc_Hu.Enabled = True
        Txt_Note.Text = ""
        Txt_Note.ReadOnly = True
        Txt_Note.BackColor = Color.White
        txt_Prog_ric_Hu.Text = "0"
        txt_Ope_Hu.Text = ""
        txt_Oy_Hu.Text = ""
        Txt_Loc_Hu.Text = ""
        Txt_Cou_Hu.Text = ""

        txt_Prog_ric_Hu.Enabled = True
        txt_Prog_ric_Hu.Text = "0"

        btn_Modif_Hu.Enabled = False
        btn_Sav_Hu.Enabled = False
        btn_Find_Hu.Enabled = True
        Btn_Ann.Enabled = False
        btn_Del_Hu.Enabled = False
        btn_Vedi_Hu.Enabled = False
        X_Vedi = False

        dtp_Data.Text = X_Dat_Att
        Show_Log()

        txt_Cerc_Hu.Focus()
    End Sub

    ''' <summary>
    ''' The view timer is stopped before the modal edit form opens. Assegna_Old(2) prepares the
    ''' values that form works on. Afterwards the entry is cleared, the title rebuilt, and X_Tim_Aut
    ''' set so the time is automatic again.
    ''' </summary>
    Private Sub btn_Modif_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Modif_Hu.Click

        Tim_Log_W.Stop()
        Tim_Log_W.Enabled = False
        Assegna_Old(2)
        lbl_Ti_H.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(277 + X_Lang_Value))) & " By: " & txt_Cerc_Hu.Text
        Frm_Mod_Log_Hu.ShowDialog()

        btn_Clea_Hu_Click(sender, e)

        lbl_Ti_H.Text = "Log by : " & X_Call_Use & " " & X_Ope_Use & " " & My.Resources.Resources.ResourceManager.
            GetString("String" & Trim(Str(208 + X_Lang_Value)))
        X_Tim_Aut = True

    End Sub

    Private Sub btn_Sav_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav_Hu.Click
        ' Disabled first, so a second click or F9 cannot run the same save twice; the paths that
        ' stop early turn it back on only where they allow a retry.
        btn_Sav_Hu.Enabled = False

        If X_Annulla Then
            ' Cancel path: runs statement 19, then recalculates the score and stores it. The
            ' progressive counter is left unchanged here, unlike the delete and insert paths.
            Crea_Sql(19)
            X_Cmd = New SqlCeCommand(X_Sql(19), X_Con_Dbl)
            If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
            X_Cmd.ExecuteNonQuery()
            Calcola_Score()
            ' X_Score_Log is read from the recalculated label before Crea_Sql(8) builds its
            ' statement, so this order matters.
            X_Score_Log = CInt(lbl_Score_Hu.Text)
            Crea_Sql(8)
            X_Cmd = New SqlCeCommand(X_Sql(8), X_Con_Dbl)
            If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
            X_Cmd.ExecuteNonQuery()
            X_Backup = True
            Frm_Exp_Log.Esporta_Cabrillo(2)
            Scrive_Int(X_Per_Logs, "log")
            Scrive_Qso(X_Per_Logs, "log")
            btn_Clea_Hu_Click(sender, e)
            Show_Log()
            Exit Sub
        End If

        If X_Delete Then
            Crea_Sql(18)
            X_Cmd = New SqlCeCommand(X_Sql(18), X_Con_Dbl)
            If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
            X_Cmd.ExecuteNonQuery()
            ' The counter steps back by one but never below 1; 1 becomes 0 and is then reset to 1.
            X_Prog_Use = X_Prog_Use - 1
            If X_Prog_Use = 0 Then
                X_Prog_Use = 1
            End If
            Lbl_Pro.Text = X_Prog_Use.ToString
            Calcola_Score()
            X_Score_Log = CInt(lbl_Score_Hu.Text)

            Crea_Sql(8)
            X_Cmd = New SqlCeCommand(X_Sql(8), X_Con_Dbl)
            If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
            X_Cmd.ExecuteNonQuery()
            X_Backup = True
            Frm_Exp_Log.Esporta_Cabrillo(2)
            Scrive_Int(X_Per_Logs, "log")
            Scrive_Qso(X_Per_Logs, "log")
            btn_Clea_Hu_Click(sender, e)
            Show_Log()
            Exit Sub
        End If

        ' Error codes 1 and 2 re-enable save, show a warning and move focus to the received
        ' progressive, refilling it with "0" if empty. Any other error code leaves save disabled
        ' and stops without a message.
        Controllo_Errori_Qso()
        If X_Error Then
            Select Case X_Err_Num
                Case 1, 2

                    btn_Sav_Hu.Enabled = True
                    lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.
                    GetString("String" & Trim(Str(354 + X_Lang_Value)))
                    If txt_Prog_ric_Hu.TextLength = 0 Then
                        txt_Prog_ric_Hu.Text = "0"
                    End If

                    txt_Prog_ric_Hu.Focus()
                    Exit Sub
                Case Else
                    Exit Sub
            End Select
        End If
        Calcola_Score()
        Assegna_Value()


        ' The optional statement 21 closes the connection afterwards; the state check before
        ' statement 3 reopens it.
        If X_Regis_Call Then
            Crea_Sql(21)
            X_Cmd = New SqlCeCommand(X_Sql(21), X_Con_Dbl)
            If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
            X_Cmd.ExecuteNonQuery()
            X_Con_Dbl.Close()
        End If


        Crea_Sql(3)
        X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        X_Cmd.ExecuteNonQuery()


        ' The counter is raised only after the insert has run, so if ExecuteNonQuery throws, it
        ' keeps its old value.
        X_Prog_Use = X_Prog_Use + 1
        Lbl_Pro.Text = X_Prog_Use.ToString
        Calcola_Score()
        X_Backup = True
        Crea_Sql(8)
        X_Cmd = New SqlCeCommand(X_Sql(8), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        X_Cmd.ExecuteNonQuery()
        Frm_Exp_Log.Esporta_Cabrillo(2)
        Scrive_Int(X_Per_Logs, "log")
        Scrive_Qso(X_Per_Logs, "log")
        Show_Log()
        btn_Clea_Hu_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Arms a cancel without touching the database. Setting X_Annulla and clearing X_Delete keeps
    ''' the two modes exclusive, and the work happens when save is pressed.
    ''' </summary>
    Private Sub Btn_Ann_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ann.Click
        lbl_Avv_Hu.BackColor = Color.Yellow
        lbl_Avv_Hu.ForeColor = Color.Red
        lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(143 + X_Lang_Value)))
        btn_Sav_Hu.Enabled = True
        X_Annulla = True
        X_Delete = False
        Btn_Ann.Enabled = False

    End Sub

    ''' <summary>
    ''' Arms a delete in the same way, clearing X_Annulla; the row is removed only by the next save.
    ''' </summary>
    Private Sub btn_Del_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Del_Hu.Click
        lbl_Avv_Hu.BackColor = Color.Yellow
        lbl_Avv_Hu.ForeColor = Color.Red
        lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(144 + X_Lang_Value)))
        btn_Sav_Hu.Enabled = True
        X_Annulla = False
        X_Delete = True
        btn_Del_Hu.Enabled = False
    End Sub

    Private Sub btn_Vedi_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Vedi_Hu.Click

        ' Does nothing unless the count in lbl_Coll_Hu is above 5. Otherwise it swaps to the
        ' second grid and starts Tim_Log_W, which the clear and edit handlers stop.
        If CInt(lbl_Coll_Hu.Text) <= 5 Then
            Exit Sub
        End If
        Btn_Ann.Enabled = False
        btn_Del_Hu.Enabled = False
        btn_Vedi_Hu.Enabled = False
        Dgv_Log_H.Visible = False
        Dgv_Log_Hu_W.Visible = True
        X_Vedi = True
        Show_Log_W()
        Tim_Log_W.Enabled = True

    End Sub

    Public Sub btn_Find_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find_Hu.Click
        Dim X_Avv As String, X_Part() As String
        ' Searches need at least three characters. X_Stroke_Num picks which part of a slashed call
        ' is looked up: 0 uses the whole text, 1 the part before the slash and 2 the part after.
        ' With 1, "XX1YY/P" looks up "XX1YY".
        If txt_Cerc_Hu.TextLength < 3 Then
            Exit Sub
        End If
        lbl_Avv_Hu.Text = ""
        lbl_Avv_Hu.BackColor = Color.White
        lbl_Avv_Hu.ForeColor = Color.Blue

        X_Part = Split(txt_Cerc_Hu.Text, "/")
        Select Case X_Stroke_Num
            Case 0
                X_Rice = Trim(txt_Cerc_Hu.Text)
            Case 1
                X_Rice = X_Part(0)
            Case 2
                X_Rice = X_Part(1)
        End Select


        ' The whole lookup runs only while X_At_Ok is False, and the handler sets it back to False
        ' after a successful find.
        If X_At_Ok = False Then
            Legge_Attiv()
            Carica_Punti()
            If X_Error Then
                ' If the first lookup fails in mode 1, it is retried with the part after the
                ' slash. The other modes retry with the same text. A retry that finds the station
                ' goes on to the duplicate check like a first-time match.
                If X_Stroke_Num = 1 Then
                    X_Rice = X_Part(1)
                End If
                Legge_Attiv()
                If X_Error Then
                    X_Avv = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(299 + X_Lang_Value)))
                    lbl_Avv_Hu.BackColor = Color.Yellow
                    lbl_Avv_Hu.ForeColor = Color.Red
                    lbl_Avv_Hu.Text = X_Avv
                    lbl_Avv_Hu.Visible = True
                    Exit Sub
                End If
                Carica_Punti()
            End If
            ' Controllo_Log sets X_Dupe and X_Log_Num_Err. A duplicate keeps save disabled and
            ' shows two resource lines followed by the number of the matching entry.
            Controllo_Log()
            If X_Dupe Then
                btn_Sav_Hu.Enabled = False
                lbl_Avv_Hu.BackColor = Color.Yellow
                lbl_Avv_Hu.ForeColor = Color.Red

                lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(110 + X_Lang_Value))) & vbCr & My.Resources.Resources.ResourceManager.
                    GetString("String" & Trim(Str(111 + X_Lang_Value))) & " " & X_Log_Num_Err
                lbl_Avv_Hu.Visible = True
                btn_Clea_Hu.Focus()
                Exit Sub
            End If
            ' Only "Y" colours the progressive label red. Focus goes straight to save when the
            ' value is "N", and to the received progressive for any other value.
            If X_Code_Prog_Use = "Y" Then
                lbl_Prog_Hu.ForeColor = Color.Red
            Else
                lbl_Prog_Hu.ForeColor = Color.Black
            End If
            ' The entry time is fixed at the moment of a successful find, not at the moment of
            ' saving.
            X_Time_In = X_Time_Utc

            btn_Sav_Hu.Enabled = True
            btn_Find_Hu.Enabled = False
            txt_Cerc_Hu.Enabled = False
            txt_Comm_Hu.Text = X_Pref_Us(9)
            Txt_Note.ReadOnly = False
            Txt_Note.BackColor = Color.Khaki
            txt_Prog_ric_Hu.ReadOnly = False
            X_At_Ok = False
            If X_Code_Prog_Use = "N" Then
                btn_Sav_Hu.Focus()

            Else
                txt_Prog_ric_Hu.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns to automatic time. The pickers are hidden, the time labels turn white so their
    ''' clicks are ignored, and the date picker is disabled.
    ''' </summary>
    Private Sub Btn_Date_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Date_M.Click
        Btn_Date_H.Visible = True
        Btn_Date_M.Visible = False
        X_Tim_Aut = True
        Dgv_Time_H.Visible = False
        Dgv_Time_M.Visible = False
        Dgv_Time_S.Visible = False
        Lbl_H_L.BackColor = Color.White
        Lbl_M_L.BackColor = Color.White
        Lbl_S_L.BackColor = Color.White
        dtp_Data.Enabled = False
        Pan_Time_C.Visible = True
    End Sub

    ''' <summary>
    ''' Switches to hand-set time. The labels are coloured to show they can be clicked, and the date
    ''' picker is enabled.
    ''' </summary>
    Private Sub Btn_Date_H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Date_H.Click
        Btn_Date_H.Visible = False
        Btn_Date_M.Visible = True
        X_Tim_Aut = False
        Lbl_H_L.BackColor = Color.LightGreen
        Lbl_M_L.BackColor = Color.LightGreen
        Lbl_S_L.BackColor = Color.Cyan
        dtp_Data.Enabled = True
        Pan_Time_C.Visible = True
    End Sub

    Private Sub btn_Qrg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Qrg.Click

        ' X_Btn_Qrg toggles the frequency field between editable (1) and locked (0). The range
        ' check runs in both directions, and a failure reopens the field even if this click had
        ' just locked it.
        If X_Btn_Qrg = 0 Then
            X_Btn_Qrg = 1
            btn_Qrg.BackColor = Color.Red
            Txt_Qrg_K.BackColor = Color.Cyan
            Txt_Qrg_K.ReadOnly = False
            Txt_Qrg_K.Focus()
        Else
            X_Btn_Qrg = 0
            Txt_Qrg_K.BackColor = Color.White
            Txt_Qrg_K.ReadOnly = True
            btn_Qrg.BackColor = Color.Lime
        End If
        X_Error = False
        Controllo_Qrg()
        If X_Error Then
            lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(355 + X_Lang_Value)))
            Txt_Qrg_K.BackColor = Color.Cyan
            Txt_Qrg_K.ReadOnly = False
            Txt_Qrg_K.Focus()

        End If
    End Sub

    Private Sub Controllo_Qrg()
        X_Error = False
        ' MHz and kHz are joined before the check, e.g. "14" and "250" give 14250, and compared
        ' with the band edges Assegna_Band read: 1 below the band, 2 above it.
        Dim X_Mhz As String = Cmb_Mhz.Text & Txt_Qrg_K.Text
        ' The MHz and kHz parts are compared with CInt as whole numbers, so the band edges must be
        ' written in the same joined form.
        Dim X_Mhz_N As Double = CInt(X_Mhz)
        If X_Mhz_N < CInt(X_Qrg_In) Then
            X_Error = True
            X_Err_Num = 1
        ElseIf X_Mhz_N > CInt(X_Qrg_End) Then
            X_Error = True
            X_Err_Num = 2
        End If
    End Sub

    Private Sub Lbl_H_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_H_L.Click
        ' Hand-set mode only. It remembers the shown value, swaps the time panel for the hour grid
        ' at a fixed point and colours that grid before focusing it; the minute and second labels
        ' below work the same way.
        If X_Tim_Aut Then Exit Sub
        X_Val_H = Lbl_H_L.Text
        Pan_Time_C.Visible = False
        Dgv_Time_H.Location = New Point(529, 340)
        Dgv_Time_H.ClearSelection()
        Colora_Dgv_H()
        Dgv_Time_H.Visible = True
        Dgv_Time_H.Focus()
    End Sub

    Private Sub Lbl_M_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_M_L.Click
        If X_Tim_Aut Then Exit Sub
        X_Val_M = Lbl_M_L.Text
        Pan_Time_C.Visible = False
        Dgv_Time_M.Location = New Point(529, 340)
        Dgv_Time_M.ClearSelection()
        Colora_Dgv_M()
        Dgv_Time_M.Visible = True
        Dgv_Time_M.Focus()
    End Sub

    Private Sub Lbl_S_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_S_L.Click
        If X_Tim_Aut Then Exit Sub
        X_Val_S = Lbl_S_L.Text
        Pan_Time_C.Visible = False
        Dgv_Time_S.Location = New Point(529, 340)
        Dgv_Time_S.ClearSelection()
        Colora_Dgv_S()
        Dgv_Time_S.Visible = True
        Dgv_Time_S.Focus()
    End Sub

    Private Sub Dgv_Time_M_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_M.CellClick
        ' The picked minute replaces both the shared value and the label, then the time panel
        ' comes back.
        X_Val_M = Dgv_Time_M.CurrentCell.Value
        Dgv_Time_M.Visible = False
        Lbl_M_L.Text = X_Val_M
        Pan_Time_C.Visible = True
    End Sub

    Private Sub Dgv_Time_M_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_M.CellContentClick

    End Sub

    ''' <summary>
    ''' Same as the minute pick; the column index it reads is not used for the result.
    ''' </summary>
    Private Sub Dgv_Time_H_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_H.CellClick
        Dim X_Col As Integer
        X_Col = Dgv_Time_H.CurrentCell.ColumnIndex
        X_Val_H = Dgv_Time_H.CurrentCell.Value
        Dgv_Time_H.Visible = False
        Lbl_H_L.Text = X_Val_H
        Pan_Time_C.Visible = True
    End Sub
End Class

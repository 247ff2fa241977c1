' Fills three time-picker grids (hours 00–23 in two columns, minutes and seconds 00–59 in five
' columns of twelve rows) and highlights the cell that matches the current X_Ora, X_Minut and
' X_Second values. Clicking a cell copies its text into the matching label, hides the grid and
' shows panel Pan_Time_C again; losing focus also hides the grid. Two buttons switch between
' automatic time and manual entry. In automatic mode the labels and date come from X_Time_Utc and
' X_Data_Utc and are locked; in manual mode the labels turn green. Other handlers show the points
' for the selected mode, close the form, and reset the entry fields before refreshing the log.
Imports System.Data.SqlServerCe
Imports System.Drawing.Image
Imports System.Media
Imports System.Threading
Imports Ionic.Zip

Partial Public Class Frm_Log_Att
    Inherits System.Windows.Forms.Form

    Private Sub Carica_Dgv() 'carica tab Dgv con valori hh min ss
        Dgv_Time_H.Rows.Add("00", "12")
        Dgv_Time_H.Rows.Add("01", "13")
        Dgv_Time_H.Rows.Add("02", "14")
        Dgv_Time_H.Rows.Add("03", "15")
        Dgv_Time_H.Rows.Add("04", "16")
        Dgv_Time_H.Rows.Add("05", "17")
        Dgv_Time_H.Rows.Add("06", "18")
        Dgv_Time_H.Rows.Add("07", "19")
        Dgv_Time_H.Rows.Add("08", "20")
        Dgv_Time_H.Rows.Add("09", "21")
        Dgv_Time_H.Rows.Add("10", "22")
        Dgv_Time_H.Rows.Add("11", "23")
        Dgv_Time_M.Rows.Add("00", "12", "24", "36", "48")
        Dgv_Time_M.Rows.Add("01", "13", "25", "37", "49")
        Dgv_Time_M.Rows.Add("02", "14", "26", "38", "50")
        Dgv_Time_M.Rows.Add("03", "15", "27", "39", "51")
        Dgv_Time_M.Rows.Add("04", "16", "28", "40", "52")
        Dgv_Time_M.Rows.Add("05", "17", "29", "41", "53")
        Dgv_Time_M.Rows.Add("06", "18", "30", "42", "54")
        Dgv_Time_M.Rows.Add("07", "19", "31", "43", "55")
        Dgv_Time_M.Rows.Add("08", "20", "32", "44", "56")
        Dgv_Time_M.Rows.Add("09", "21", "33", "45", "57")
        Dgv_Time_M.Rows.Add("10", "22", "34", "46", "58")
        Dgv_Time_M.Rows.Add("11", "23", "35", "47", "59")
        Dgv_Time_S.Rows.Add("00", "12", "24", "36", "48")
        Dgv_Time_S.Rows.Add("01", "13", "25", "37", "49")
        Dgv_Time_S.Rows.Add("02", "14", "26", "38", "50")
        Dgv_Time_S.Rows.Add("03", "15", "27", "39", "51")
        Dgv_Time_S.Rows.Add("04", "16", "28", "40", "52")
        Dgv_Time_S.Rows.Add("05", "17", "29", "41", "53")
        Dgv_Time_S.Rows.Add("06", "18", "30", "42", "54")
        Dgv_Time_S.Rows.Add("07", "19", "31", "43", "55")
        Dgv_Time_S.Rows.Add("08", "20", "32", "44", "56")
        Dgv_Time_S.Rows.Add("09", "21", "33", "45", "57")
        Dgv_Time_S.Rows.Add("10", "22", "34", "46", "58")
        Dgv_Time_S.Rows.Add("11", "23", "35", "47", "59")
        ' Removes the default selection, so the only marked cell is the cyan one set below.
        Dgv_Time_H.ClearSelection() 'deseleziona
        Dgv_Time_M.ClearSelection()
        Dgv_Time_S.ClearSelection()
        Colora_Dgv_H()
        Colora_Dgv_M()
        Colora_Dgv_S()
    End Sub
    Sub Colora_Dgv_H()
        Dim K, I As Integer
        Dim X_Ore As String
        ' The first pass paints every cell white, so an hour highlighted earlier does not stay
        ' cyan.
        For K = 0 To 1
            For I = 0 To 11
                Me.Dgv_Time_H.Rows(I).Cells(K).Style.BackColor = Color.White
            Next
        Next
        ' Str gives a non-negative number a leading space, which Trim removes. A single digit then
        ' gets a zero in front to match the cell text, so 7 becomes "07". A value outside 0–23
        ' matches no cell and nothing is highlighted.
        X_Ore = Trim(Str(X_Ora))
        If X_Ore.Length = 1 Then X_Ore = ("0" & X_Ore)
        For K = 0 To 1
            For I = 0 To 11
                ' Value.ToString expects a filled cell; Carica_Dgv fills all 24 hour cells.
                If Dgv_Time_H.Item(K, I).Value.ToString = X_Ore Then
                    Me.Dgv_Time_H.Rows(I).Cells(K).Style.BackColor = Color.Cyan()
                End If
            Next
        Next
    End Sub
    Sub Colora_Dgv_M()

        Dim K, I As Integer
        Dim X_Minuti As String
        For K = 0 To 4
            For I = 0 To 11
                Me.Dgv_Time_M.Rows(I).Cells(K).Style.BackColor = Color.White
            Next
        Next
        ' Uses the same padding as the hours, so minute 5 becomes "05" and matches column 0, row
        ' 5.
        X_Minuti = Trim(Str(X_Minut))
        If X_Minuti.Length = 1 Then X_Minuti = ("0" & X_Minuti)
        For K = 0 To 4
            For I = 0 To 11
                If Dgv_Time_M.Item(K, I).Value.ToString = X_Minuti Then
                    Me.Dgv_Time_M.Rows(I).Cells(K).Style.BackColor = Color.Cyan()
                End If
            Next
        Next
    End Sub
    Sub Colora_Dgv_S()

        Dim K, I As Integer
        Dim X_Seconds As String
        For K = 0 To 4
            For I = 0 To 11
                Me.Dgv_Time_S.Rows(I).Cells(K).Style.BackColor = Color.White
            Next
        Next
        ' Uses the same padding again, so second 48 becomes "48" and matches column 4, row 0.
        X_Seconds = Trim(Str(X_Second))
        If X_Seconds.Length = 1 Then X_Seconds = ("0" & X_Seconds)
        For K = 0 To 4
            For I = 0 To 11
                If Dgv_Time_S.Item(K, I).Value.ToString = X_Seconds Then
                    Me.Dgv_Time_S.Rows(I).Cells(K).Style.BackColor = Color.Cyan()
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Runs the query built by Crea_Sql(4) on X_Con_Dbg and opens the connection only if it is
    ''' closed. If several rows come back, the values from the last row are kept. If there are no
    ''' rows, the three entries stay Nothing.
    ''' </summary>
    Private Sub Carica_Punti()
        Dim Reader As SqlCeDataReader
        Dim X_Punti(5) As String
        Crea_Sql(4)
        X_Cmd = New SqlCeCommand(X_Sql(4), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Reader = X_Cmd.ExecuteReader
        While Reader.Read = True
            X_Punti(0) = Reader("POINT_AT_F").ToString
            X_Punti(1) = Reader("POINT_AT_C").ToString
            X_Punti(2) = Reader("POINT_AT_D").ToString
        End While
        Reader.Close()
        X_Cmd.Dispose()
        ' SSB uses POINT_AT_F, CW uses POINT_AT_C, and every listed digital mode uses POINT_AT_D.
        ' Any other mode leaves lbl_Pun as it was.
        Select Case cmb_Mod.Text
            Case "SSB"
                lbl_Pun.Text = X_Punti(0)
            Case "CW"
                lbl_Pun.Text = X_Punti(1)
            Case "RTTY"
                lbl_Pun.Text = X_Punti(2)
            Case "PSK31"
                lbl_Pun.Text = X_Punti(2)
            Case "PSK64"
                lbl_Pun.Text = X_Punti(2)
            Case "PSK125"
                lbl_Pun.Text = X_Punti(2)
            Case "FT4"
                lbl_Pun.Text = X_Punti(2)
            Case "FT8"
                lbl_Pun.Text = X_Punti(2)
        End Select
    End Sub
    ''' <summary>
    ''' Stores the clicked hour text in X_Val_H and shows it in Lbl_H_L. The grid then closes and
    ''' the time panel comes back; the minute and second handlers below follow the same pattern.
    ''' </summary>
    Private Sub Dgv_Time_H_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv_Time_H.CellClick
        Dim B As Integer
        B = Dgv_Time_H.CurrentCell.ColumnIndex
        X_Val_H = (Me.Dgv_Time_H.CurrentCell.Value)
        Me.Dgv_Time_H.Visible = False
        Lbl_H_L.Text = X_Val_H
        Me.Pan_Time_C.Visible = True
    End Sub
    Private Sub Dgv_Time_H_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv_Time_H.CellContentClick
    End Sub
    Private Sub Dgv_Time_M_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv_Time_M.CellClick
        X_Val_M = (Me.Dgv_Time_M.CurrentCell.Value)
        Me.Dgv_Time_M.Visible = False
        Lbl_M_L.Text = X_Val_M
        Me.Pan_Time_C.Visible = True

    End Sub
    Private Sub Dgv_Time_M_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv_Time_M.CellContentClick
    End Sub
    Private Sub Dgv_Time_S_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv_Time_S.CellClick
        X_Val_S = (Me.Dgv_Time_S.CurrentCell.Value)
        Me.Dgv_Time_S.Visible = False
        Lbl_S_L.Text = X_Val_S
        Me.Pan_Time_C.Visible = True
    End Sub
    Private Sub Dgv_Time_S_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv_Time_S.CellContentClick
    End Sub
    ''' <summary>
    ''' Losing focus closes the picker without changing any value, so clicking elsewhere simply
    ''' brings the panel back.
    ''' </summary>
    Private Sub Dgv_Time_S_LostFocus(sender As System.Object, e As System.EventArgs) Handles Dgv_Time_S.LostFocus
        Dgv_Time_S.Visible = False
        Pan_Time_C.Visible = True
    End Sub
    Private Sub Dgv_Time_M_LostFocus(sender As System.Object, e As System.EventArgs) Handles Dgv_Time_M.LostFocus
        Me.Dgv_Time_M.Visible = False
        Me.Pan_Time_C.Visible = True
    End Sub
    Private Sub Dgv_Time_H_LostFocus(sender As System.Object, e As System.EventArgs) Handles Dgv_Time_H.LostFocus
        Me.Dgv_Time_H.Visible = False
        Me.Pan_Time_C.Visible = True
    End Sub
    ''' <summary>
    ''' Switches to automatic time. Hours, minutes and seconds are read from positions 0, 3 and 6 of
    ''' X_Time_Utc, so that string needs at least eight characters in an hh?mm?ss layout; for
    ''' example, "14:05:30" gives 14, 05 and 30. The date picker and the time panel are then
    ''' disabled so the values cannot be edited.
    ''' </summary>
    Private Sub Btn_Date_M_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Date_M.Click
        btn_Date_A.Visible = True
        Btn_Date_M.Visible = False
        X_Tim_Am = False
        Me.Dgv_Time_H.Visible = False
        Me.Dgv_Time_M.Visible = False
        Lbl_H_L.BackColor = Color.White
        Lbl_H_L.Text = X_Time_Utc.Substring(0, 2)
        Lbl_M_L.BackColor = Color.White
        Lbl_M_L.Text = X_Time_Utc.Substring(3, 2)
        Lbl_S_L.BackColor = Color.White
        Lbl_S_L.Text = X_Time_Utc.Substring(6, 2)
        Dtp_Data_L.Enabled = False
        Dtp_Data_L.Text = X_Data_Utc
        ' X_Tim_Aut true with X_Tim_Am false marks automatic mode; btn_Date_A_Click sets the
        ' opposite pair.
        X_Tim_Aut = True
        btn_Date_A.Focus()
        Me.Dgv_Time_H.Visible = False
        Me.Dgv_Time_M.Visible = False
        Me.Pan_Time_C.Visible = True
        Pan_Time_C.Enabled = False

    End Sub
    ''' <summary>
    ''' Switches to manual entry. The panel and date picker are enabled again, and the light-green
    ''' labels show that the time is now typed in by hand.
    ''' </summary>
    Private Sub btn_Date_A_Click(sender As System.Object, e As System.EventArgs) Handles btn_Date_A.Click
        btn_Date_A.Visible = False
        Btn_Date_M.Visible = True
        X_Tim_Am = True
        Pan_Time_C.Enabled = True
        ' DoEvents handles pending window messages, so the button and panel changes are processed
        ' before the labels are recoloured.
        System.Windows.Forms.Application.DoEvents()
        Lbl_H_L.BackColor = Color.LightGreen

        Lbl_M_L.BackColor = Color.LightGreen
        Lbl_S_L.BackColor = Color.LightGreen
        Dtp_Data_L.Enabled = True
        X_Tim_Aut = False

    End Sub
    Private Sub btn_fine_Click(sender As System.Object, e As System.EventArgs) Handles btn_fine.Click
        ' X_Esci is set before Close, so any handler that runs while the form is closing already
        ' sees it.
        X_Esci = True
        ' When the suggestion form is in use, its close handler is called directly so that it
        ' shuts together with this form.
        If X_Sugg_Call = True Then
            Frm_Call_Sugg.Btn_Close_Click(sender, e)
        End If
        Me.Close()

    End Sub
    ''' <summary>
    ''' Clears the entry for a new record by resetting the state flags, counters, texts and button
    ''' states, then refreshes the grid with Show_Log.
    ''' </summary>
    Private Sub btn_Clea_Click(sender As System.Object, e As System.EventArgs) Handles btn_Clea.Click
        Pic_Flag_Qso.Image = My.Resources._248
        X_Delete = False
        X_Annulla = False
        X_Ins_Null = False
        X_Regis_Call = False
        X_Call_Book = False
        Pan_Time_C.Visible = True
        Dgv_Time_H.Visible = False
        Dgv_Time_M.Visible = False
        Dgv_Time_S.Visible = False
        Dgv_Log_A.Enabled = True
        X_Str_Num = 0
        ' Automatic time is restored only when X_Log_Cart_Use is False; otherwise the manual time
        ' entered so far stays.
        If X_Log_Cart_Use = False Then Btn_Date_M_Click(sender, e)
        btn_Vedi_Q.Enabled = False
        Btn_Ann.Enabled = False
        Btn_Modi.Enabled = False
        btn_Date_A.Enabled = True

        Btn_Modi.Visible = True
        Btn_Insert.Visible = False
        Btn_Del_Last.Visible = False
        Btn_Ann.Visible = True
        btn_Qrz.Enabled = False
        btn_Ham.Enabled = False
        ' Preference 8 set to "Y" shows btn_Vedi_Q, and preference 9 supplies the default comment
        ' text.
        If X_Pref_Us(8) = "Y" Then
            btn_Vedi_Q.Visible = True
        Else
            btn_Vedi_Q.Visible = False
        End If
        btn_Sav.Enabled = False
        btn_Fin.Enabled = True
        ' Stopping and disabling Tim_Log_W keeps its tick from acting on the cleared form.
        Tim_Log_W.Stop()
        Tim_Log_W.Enabled = False
        txt_Oper.ReadOnly = True
        txt_FM.ReadOnly = True
        txt_FM.BackColor = Color.White
        Cmb_Coun.Enabled = False
        txt_Oper.BackColor = Color.White
        txt_FM.BackColor = Color.White
        Cmb_Coun.BackColor = Color.White
        txt_Rice.Enabled = True
        txt_Rice.Text = ""
        Txt_Locat.Text = ""
        txt_Oper.Text = ""
        txt_FM.Text = ""
        txt_Qth.Text = ""
        Txt_Note.ReadOnly = True
        Txt_Note.BackColor = Color.White
        txt_Comm.Text = X_Pref_Us(9)
        Txt_Note.Text = ""
        Txt_Cit.Text = ""
        Txt_Stat.Text = ""
        Txt_Annul.Text = "N"
        Cmb_Coun.Text = ""
        Cmb_Coun.Enabled = True
        cmb_Banda.Enabled = True
        cmb_Mod.Enabled = True
        X_Dupe = False
        X_Vedi_Qso = False
        Dgv_Nomi.Visible = False
        lbl_Avvisa.BackColor = Color.White
        lbl_Avvisa.ForeColor = Color.Blue
        lbl_Avvisa.Text = "Avvisi"
        Lbl_Call.Text = ""
        ' Str and Trim turn X_Prog_Use into text without the leading space that Str adds.
        lbl_Pro.Text = Trim(Str(X_Prog_Use))
        Lbl_Qrb.Text = "0"
        Lbl_Az.Text = "0"
        Lbl_Id.Text = ""
        Show_Log()
        ' Presets the suggestion form's field to "I0", then Activate returns focus to this form so
        ' txt_Rice.Focus can take effect.
        If X_Sugg_Call = True Then
            With Frm_Call_Sugg
                Frm_Call_Sugg.Txt_Ric.Text = "I0"
            End With
            Me.Activate()
        End If
        txt_Rice.Focus()

    End Sub
End Class

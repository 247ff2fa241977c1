' Imports QSOs into the SQL Server Compact database, either as a whole new log from a transfer
' file or as ADIF records added to the log in use. The format buttons set X_Imp_Type and X_Sost,
' btn_Perc picks the file, btn_Imp swaps in Btn_Ok, and Btn_Ok runs the import. A transfer import
' reads the header into X_Lin_Int, checks ELEN_LOG for a log of that name, adds an ELEN_LOG row,
' then inserts one QSO per body row. ADIF records are parsed into X_Data and mapped into
' X_Dat_Str, the transfer body's layout, so both paths insert through Import_Log. Every statement
' is built by Crea_Sql into the shared X_Sql array and runs on X_Con_Dbg.
Imports System.Data.SqlServerCe
Imports img_Gen
Imports OM_Gen_Lang
Imports System.Drawing.Drawing2D

Public Class Frm_Imp_Log
    ''' <summary>
    ''' The one connection every query in the form uses. Each method opens it only when its State is
    ''' Closed and then leaves it open, so it stays open from the first query on load until
    ''' FormClosed disposes it after Salva_Pos.
    ''' </summary>
    Private X_Con_Dbg As New Data.SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\" & "Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Exit flag tested by FormClosing. Only Btn_End sets it, so any other close request is
    ''' cancelled while it is False.
    ''' </summary>
    Dim X_Esci As Boolean = False
    ''' <summary>
    ''' NUM_FORM key of this form's row in POS_FORM, read by Legge_Pos through Crea_Sql(10) and
    ''' updated by Salva_Pos through Crea_Sql(11).
    ''' </summary>
    Dim X_Form_Num As Integer = 16
    ''' <summary>
    ''' Window position, set by Legge_Pos and then kept current by LocationChanged; Salva_Pos writes
    ''' these two values back.
    ''' </summary>
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    ''' <summary>
    ''' Shared command object; each method replaces it with a new SqlCeCommand before running its
    ''' statement, so it holds only the most recent one.
    ''' </summary>
    Dim X_Cmd As SqlCeCommand
    Dim X_Close As Integer = 11
    Dim X_Name_Imp As String
    ''' <summary>
    ''' Export folder copied from X_Per_Expo on load and shown in Lbl_Avvi_2 until btn_Perc replaces
    ''' that label with the chosen file's full path.
    ''' </summary>
    Dim X_Percorso As String
    Dim X_Path As String
    ''' <summary>
    ''' Chosen format: 0 transfer file (Rdb_Tra), 1 ADIF (Rdb_Adg), 2 Cabrillo (Rdb_Cab). It picks
    ''' the dialog filter in btn_Perc_Click and the branch in Btn_Ok_Click. Btn_Clear_Click does not
    ''' reset it, but btn_Perc does nothing until a format button is checked again, and that sets
    ''' it.
    ''' </summary>
    Dim X_Imp_Type As Integer = 0
    ''' <summary>
    ''' Replace mode for a transfer import: True from Rdb_Sost, False from Rdb_No_S or Rdb_Tra. When
    ''' False, a log whose name already exists stops the import; when True, that log and its QSOs
    ''' are deleted first.
    ''' </summary>
    Dim X_Sost As Boolean = False
    ''' <summary>
    ''' Only the chosen file's name without its folder, used as the test that a file was picked; the
    ''' readers open the full path held in Lbl_Avvi_2.Text instead. Cleared by a cancelled dialog
    ''' and by Btn_Clear_Click.
    ''' </summary>
    Dim X_File As String = ""
    ''' <summary>
    ''' Transfer header values indexed by header row, filled by Legge_Int_Log_Imp. Row 7 is the log
    ''' type, rows 8 and 9 go to LOG_NUM and LOG_YEAR, row 16 is the name Crea_Sql(2) looks up, and
    ''' rows 3 to 34 fill the ELEN_LOG insert of Crea_Sql(5). Its 51 slots hold rows 0 to 50; a
    ''' longer header ends the read in its Catch with X_Error set.
    ''' </summary>
    Dim X_Lin_Int(50) As String
    ''' <summary>
    ''' This holds the fields of the contact line being imported, split on "&lt;". Entries 0 to 48
    ''' are filled, and 0 to 47 go into the LOG_ATT or LOG_HUN insert.
    ''' </summary>
    Dim X_Dat_Str(50) As String
    '
    Dim X_Data(30) As String
    '
    'Dupe
    Dim X_Dupe_Id As Integer
    ''' <summary>
    ''' With X_Dupe_Id above, these hold the ID_L, LOG_YEAR, LOG_NUM and CALL_LOG of the ELEN_LOG
    ''' row Controllo_Imp found with the same name; when several match, the last row read wins.
    ''' Crea_Sql(6) and the parameters of Crea_Sql(7) use them to delete that log and its QSOs in
    ''' replace mode.
    ''' </summary>
    Dim X_Dupe_Year As Integer
    Dim X_Dupe_Num As Integer
    Dim X_Dupe_Call As String
    ''' <summary>
    ''' Type (0 hunter, 1 activator) of the log the QSOs go to: the header's LOG_COD_TIP for a
    ''' transfer file, the log in use for ADIF. It picks LOG_HUN or LOG_ATT.
    ''' </summary>
    Dim X_Tip_Imp As Integer
    '

    Private Sub Frm_Imp_Log_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The position is saved before the connection is disposed, since Salva_Pos runs its UPDATE
        ' on X_Con_Dbg.
        Salva_Pos()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    Private Sub Frm_Imp_Log_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close not started by Btn_End is cancelled, so the form is left only through that
        ' button.
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub


    Private Sub Frm_Imp_Log_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    ''' <summary>
    ''' Restores the saved position, then takes the export folder before Assegna_Stringhe, which
    ''' shows X_Percorso in Lbl_Avvi_2.
    ''' </summary>
    Private Sub Frm_Imp_Log_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '
        Legge_Pos()
        '
        X_Percorso = X_Per_Expo
        '
        Assegna_Img()
        '
        Assegna_Stringhe()
        '
    End Sub

    ''' <summary>
    ''' Keeps the position fields current for Salva_Pos and copies the location to X_Agg_Pos_X and
    ''' X_Agg_Pos_Y. It also fires when Legge_Pos sets Location on load.
    ''' </summary>
    Private Sub Frm_Imp_Log_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        '
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
        '
    End Sub

    ''' <summary>
    ''' When X_Color is True the whole form is filled with a vertical gradient, yellow at the top to
    ''' red at Me.Height; the brush is built and disposed on each paint because its end point
    ''' depends on the current height.
    ''' </summary>
    Private Sub Frm_Imp_Log_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color = True Then
            Dim X_1 As Color = Color.Yellow
            Dim X_2 As Color = Color.Red
            Dim X_Lg As New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_1, X_2)
            e.Graphics.FillRectangle(X_Lg, 0, 0, Me.Width, Me.Height)
            X_Lg.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Forces a full repaint so Paint rebuilds the gradient for the new height.
    ''' </summary>
    Private Sub Frm_Imp_Log_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()
    End Sub

    Private Sub BTn_End_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_End.Click
        ' Set before Close so FormClosing lets this close through.
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub btn_Perc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Perc.Click
        ' Nothing happens until one of the three format buttons is checked, since X_Imp_Type only
        ' has a chosen value after one of them set it.
        If Rdb_Adg.Checked = False _
           And Rdb_Cab.Checked = False _
           And Rdb_Tra.Checked = False Then Exit Sub
        '
        Lbl_Avvi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        '
        Ofd_Imp.InitialDirectory = Application.StartupPath & "\Exp_Imp\"
        '
        Select Case X_Imp_Type
            ' The filter lists only the chosen format's extension; for example X_Imp_Type 1 shows
            ' just *.adi files.
            Case 0
                Ofd_Imp.Filter = "*.exp|*.exp"
            Case 1
                Ofd_Imp.Filter = "*.adi|*.adi"
            Case 2
                Ofd_Imp.Filter = "*.cab|*.cab"
        End Select
        '
        Dim X_St As DialogResult = Ofd_Imp.ShowDialog
        '
        If X_St = DialogResult.OK Then
            ' SafeFileName is the name only; the full path goes to Lbl_Avvi_2, which is what
            ' Legge_Int_Log_Imp, Legge_Corp_Log_Imp and the ADIF branch open.
            X_File = Ofd_Imp.SafeFileName
            btn_Imp.Enabled = True
            Lbl_Avvi_2.Text = Ofd_Imp.FileName
            btn_Imp.Focus()
        Else
            ' A cancelled dialog clears the choice, so btn_Imp_Click shows its warning instead of
            ' going on.
            X_File = ""
        End If
    End Sub

    ''' <summary>
    ''' Does not import: it checks that a file was chosen, then hides btn_Imp and btn_Perc and shows
    ''' Btn_Ok and Btn_Clear so the user confirms or resets. Rdb_Adg enables btn_Imp before any file
    ''' is picked, so the X_File test is what keeps an ADIF run from starting without a file.
    ''' </summary>
    Private Sub btn_Imp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Imp.Click
        Lbl_Avvi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        If X_File = "" Then
            Lbl_Avvi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(325 + X_Lang_Value)))
            Exit Sub
        End If
        '
        btn_Imp.Enabled = False
        btn_Perc.Enabled = False
        btn_Imp.Visible = False
        Btn_Ok.Visible = True
        btn_Perc.Visible = False
        Btn_Clear.Visible = True
    End Sub

    ''' <summary>
    ''' Locks the buttons and both option panels while the import runs; the Btn_Clear_Click call at
    ''' the end unlocks them. The Exit Sub paths in the transfer branch skip that reset, leaving
    ''' Btn_Ok and Btn_End disabled until Btn_Clear is pressed.
    ''' </summary>
    Private Sub Btn_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ok.Click
        Btn_Ok.Enabled = False
        Btn_End.Enabled = False
        Pan_Sc.Enabled = False
        Pan_Mode.Enabled = False
        '
        Lbl_Avvi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        '
        Select Case X_Imp_Type
            Case 0 ' AgGGiorna log
                Legge_Int_Log_Imp()
                ' A header that could not be read stops the import before any row is written.
                If X_Error = True Then Exit Sub
                ' The header's row 7 picks the destination table for the Crea_Sql(3) inserts and
                ' Crea_Sql(7) delete that follow (0 gives LOG_HUN), so it is set before any of
                ' them.
                X_Tip_Imp = CInt(X_Lin_Int(7))
                '
                If X_Sost = False Then
                    ' Keep mode: Controllo_Imp sets X_Error when ELEN_LOG already has a log with
                    ' the header's name, and the import then stops with a warning before writing
                    ' anything.
                    Controllo_Imp()
                    '
                    If X_Error = True Then
                        Lbl_Avvi.BackColor = Color.Yellow
                        Lbl_Avvi.ForeColor = Color.Red
                        Lbl_Avvi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(237 + X_Lang_Value))) & _
                                      Chr(13) & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(323 + X_Lang_Value)))
                        '
                        Application.DoEvents()
                        '
                        Exit Sub
                    End If
                    '
                    Azz_Log_Use()
                    ' Order matters: Azz_Log_Use marks every log not in use before Crea_Log_imp
                    ' adds the new one with LOG_IN_USO 'Y', so the imported log becomes the one in
                    ' use; only then are its QSOs inserted and the log in use reloaded in
                    ' Frm_Main.
                    Crea_Log_imp()
                    Legge_Corp_Log_Imp()
                    '
                    Frm_Main.Legge_Log_In_Uso()
                    '
                    Exit Sub
                Else
                    ' Replace mode runs the same name lookup, but a match is deleted instead of
                    ' blocking the import.
                    Controllo_Imp()
                    '
                    If X_Error = True Then
                        ' Deletes the matching ELEN_LOG row by its ID_L, year and number, then
                        ' through Crea_Sql(7) every QSO with that log number, that CALL_LOG as
                        ' LOG_CALL_USE and that year. The QSO table is chosen by the new file's
                        ' header type in X_Tip_Imp.
                        Crea_Sql(6)
                        '
                        X_Cmd = New Data.SqlServerCe.SqlCeCommand(X_Sql(6), X_Con_Dbg)
                        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
                        X_Cmd.ExecuteNonQuery()
                        '
                        Crea_Sql(7)
                        '
                        X_Cmd = New Data.SqlServerCe.SqlCeCommand(X_Sql(7), X_Con_Dbg)
                        ' Crea_Sql(7) only builds the parameterised text, so the three values are
                        ' bound here.
                        X_Cmd.Parameters.AddWithValue("@LOG_NUM", X_Dupe_Num)
                        X_Cmd.Parameters.AddWithValue("@CALL", X_Dupe_Call)
                        X_Cmd.Parameters.AddWithValue("@YEAR", X_Dupe_Year)
                        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
                        X_Cmd.ExecuteNonQuery()
                        '
                        Azz_Log_Use()
                        Crea_Log_imp()
                        Legge_Corp_Log_Imp()
                    Else
                        ' No log of that name exists, so replace mode simply creates it as keep
                        ' mode would.
                        Azz_Log_Use()
                        Crea_Log_imp()
                        Legge_Corp_Log_Imp()
                    End If
                End If
            Case 1 ' Formato Adif
                ' Each record up to <EOR> after the header is one QSO of the log in use; a
                ' QSO already in the log (Crea_Sql(8)) is skipped.
                Frm_Main.Legge_Log_In_Uso()
                ' The ADIF QSOs go to the table of the log in use, chosen by its type in
                ' X_Log_Tipe.
                X_Tip_Imp = X_Log_Tipe
                ' The whole file is read at once from the full path held in Lbl_Avvi_2.
                Dim X_Adi As String = My.Computer.FileSystem.ReadAllText(Trim(Lbl_Avvi_2.Text))
                ' Drops the header: Mid starts 5 characters after the match, just past "<EOH>".
                ' For "abc<EOH>x", InStr gives 4 and Mid from 9 leaves "x". A file without <EOH>
                ' is split whole.
                If InStr(X_Adi, "<EOH>", CompareMethod.Text) > 0 Then X_Adi = Mid(X_Adi, InStr(X_Adi, "<EOH>", CompareMethod.Text) + 5)
                ' Text comparison lets <eor> and <EOR> both end a record.
                For Each X_Rec As String In Split(X_Adi, "<EOR>", -1, CompareMethod.Text)
                    ' Pieces without any tag, such as the line break after the last <EOR>, are
                    ' skipped.
                    If InStr(X_Rec, "<") = 0 Then Continue For
                    ' Cleared per record so a field missing from this record is not taken from the
                    ' previous one.
                    Array.Clear(X_Data, 0, X_Data.Length)
                    Legge_Qso_Adi(X_Rec)
                    Crea_Sql(8)
                    X_Cmd = New SqlCeCommand(X_Sql(8), X_Con_Dbg)
                    If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
                    ' A row with the same call, band, mode and date already in the table means
                    ' this QSO is skipped without using up a progressive number.
                    If X_Cmd.ExecuteReader.Read Then Continue For
                    Assegna_Qso_Adi()
                    Import_Log()
                    ' The QSO was stored with the old X_Prog_Use as LOG_QSO_PROG, so the counter
                    ' advances only after an insert; starting at 5 with three new QSOs, they get
                    ' 5, 6 and 7 and the counter ends at 8.
                    X_Prog_Use += 1
                Next
                ' Writes the advanced counter back to the log in use so later QSOs continue the
                ' numbering, then the log in use is reloaded.
                X_Cmd = New SqlCeCommand("UPDATE ELEN_LOG SET LOG_PROG = @LOG_PROG WHERE ID_L = @ID_L", X_Con_Dbg)
                X_Cmd.Parameters.AddWithValue("@LOG_PROG", X_Prog_Use)
                X_Cmd.Parameters.AddWithValue("@ID_L", X_Id_Use)
                X_Cmd.ExecuteNonQuery()
                Frm_Main.Legge_Log_In_Uso()
            Case 2 ' Formato Cabrillo

        End Select
        '
        Btn_Ok.Visible = False
        ' Returns the form to its start state for the next import, re-enabling the controls locked
        ' at the top.
        Btn_Clear_Click(sender, e)
        '
    End Sub

    ''' <summary>
    ''' Restores the start state. Clearing a checked radio button raises its CheckedChanged, but the
    ''' Rdb_Adg, Rdb_Tra, Rdb_Sost and Rdb_No_S handlers act only when Checked is True, so they do
    ''' nothing here. X_Imp_Type and X_Sost are left as they are.
    ''' </summary>
    Private Sub Btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Clear.Click
        Rdb_Adg.Checked = False
        Rdb_No_S.Checked = False
        Rdb_Sost.Checked = False
        Rdb_Tra.Checked = False
        Rdb_Cab.Checked = False
        Pan_Sc.Enabled = False
        Pan_Mode.Enabled = True
        Lbl_Avvi_2.Text = ""
        Lbl_Avvi.BackColor = Color.White
        Lbl_Avvi.ForeColor = Color.Blue
        Lbl_Avvi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        btn_Imp.Enabled = False
        btn_Perc.Enabled = True
        btn_Imp.Visible = True
        Btn_Ok.Visible = False
        Btn_Ok.Enabled = True
        Btn_End.Enabled = True
        btn_Perc.Visible = True
        Rtb_Imp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(326 + X_Lang_Value)))
        Allinea_Text()
        '
        X_File = ""
        '
    End Sub

    ''' <summary>
    ''' ADIF import: the keep/replace panel is disabled and both its buttons cleared, since ADIF
    ''' always adds to the log in use. btn_Imp is enabled at the end, though btn_Imp_Click still
    ''' requires a file.
    ''' </summary>
    Private Sub Rdb_Adg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Adg.CheckedChanged
        If Rdb_Adg.Checked = True Then
            X_Imp_Type = 1
            btn_Imp.Enabled = False
            Pan_Sc.Enabled = False
            Rdb_No_S.Checked = False
            Rdb_Sost.Checked = False
            btn_Perc.Enabled = True
            Rtb_Imp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(327 + X_Lang_Value)))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(328 + X_Lang_Value))))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(329 + X_Lang_Value))))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(270 + X_Lang_Value))))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(330 + X_Lang_Value))))
            btn_Imp.Enabled = True
            Allinea_Text()
        End If
    End Sub

    ''' <summary>
    ''' Transfer import: enables the keep/replace panel and clears both its buttons, so a new choice
    ''' is needed; btn_Imp stays disabled until a file is picked in btn_Perc_Click.
    ''' </summary>
    Private Sub Rdb_Tra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Tra.CheckedChanged
        If Rdb_Tra.Checked = True Then
            btn_Imp.Enabled = False
            Pan_Sc.Enabled = True
            Rdb_No_S.Checked = False
            Rdb_Sost.Checked = False
            ' With neither button chosen the import keeps the existing log, whatever the last
            ' import did.
            X_Sost = False
            X_Imp_Type = 0
            btn_Perc.Enabled = True
            Rtb_Imp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(331 + X_Lang_Value)))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(333 + X_Lang_Value))))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(330 + X_Lang_Value))))
            Allinea_Text()
        End If
    End Sub

    ''' <summary>
    ''' Cabrillo: sets X_Imp_Type 2 and disables btn_Perc and btn_Imp, so no file can be chosen or
    ''' imported from here.
    ''' </summary>
    Private Sub Rdb_Cab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Cab.CheckedChanged
        Pan_Sc.Enabled = False
        Rdb_No_S.Checked = False
        Rdb_Sost.Checked = False
        Rtb_Imp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(334 + X_Lang_Value)))
        btn_Perc.Enabled = False
        btn_Imp.Enabled = False
        X_Imp_Type = 2
        Allinea_Text()
    End Sub
    ''' <summary>
    ''' Chooses replace mode for the transfer import; Btn_Ok_Click then deletes an existing log of
    ''' the same name before recreating it.
    ''' </summary>
    Private Sub Rdb_Sost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Sost.CheckedChanged
        If Rdb_Sost.Checked = True Then
            Rtb_Imp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(331 + X_Lang_Value)))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(332 + X_Lang_Value))))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(270 + X_Lang_Value))))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(330 + X_Lang_Value))))
            Allinea_Text()
            X_Sost = True
        End If
    End Sub
    ''' <summary>
    ''' Chooses keep mode, under which an existing log of the same name stops the import with a
    ''' warning.
    ''' </summary>
    Private Sub Rdb_No_S_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_No_S.CheckedChanged
        If Rdb_No_S.Checked = True Then
            Rtb_Imp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(331 + X_Lang_Value)))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(329 + X_Lang_Value))))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(270 + X_Lang_Value))))
            Rtb_Imp.AppendText(Environment.NewLine)
            Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(330 + X_Lang_Value))))
            Allinea_Text()
            X_Sost = False
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal: A'B becomes A''B.
    ''' Crea_Sql passes every text value taken from an import file through it.
    ''' </summary>
    Private Function Sql_Txt(ByVal X_Val As String) As String
        Return Replace(X_Val, "'", "''")
    End Function

    ''' <summary>
    ''' Builds the statement for case X_Sc into X_Sql(X_Sc) from the form's current fields; the
    ''' caller then creates a command from X_Sql of the same index and runs it. Text values are
    ''' quoted through Sql_Txt and numeric ones go through CInt unquoted. Cases 0 and 1 build
    ''' nothing.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0
            Case 1
                Select Case X_Log_Tipe
                    Case 0 ' Log Hun
                    Case 1 ' Log Att
                    Case 2 ' Log Maratona
                End Select
            Case 2
                ' Finds logs with the header's row 16 name; used by Controllo_Imp.
                X_Sql(2) = "SELECT * FROM ELEN_LOG" & _
                           " WHERE LOG_NAME = '" & Sql_Txt(X_Lin_Int(16)) & "'"
            Case 3
                ' One QSO row: column k takes X_Dat_Str(k) for k from 0 to 47, in the order
                ' listed. The table is LOG_HUN when X_Tip_Imp is 0 and LOG_ATT for any other
                ' value.
                X_Sql(3) = "INSERT INTO " & If(X_Tip_Imp = 0, "LOG_HUN", "LOG_ATT") & " ("
                ' Fields 10, 11, 18, 35, 41 and 46 are written through CInt, so they must hold
                ' numeric text: an empty or non-numeric value raises InvalidCastException, which
                ' is why Assegna_Qso_Adi puts numbers in them.
                X_Sql(3) = X_Sql(3) & "LOG_QSO_CALL,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_OPER,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_QTH,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_GEN,"
                X_Sql(3) = X_Sql(3) & "LOG_DATE,"
                X_Sql(3) = X_Sql(3) & "LOG_T_IN,"
                X_Sql(3) = X_Sql(3) & "LOG_T_OU,"
                X_Sql(3) = X_Sql(3) & "LOG_BAND,"
                X_Sql(3) = X_Sql(3) & "LOG_MODE,"
                X_Sql(3) = X_Sql(3) & "LOG_CLASS,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_PROG,"
                X_Sql(3) = X_Sql(3) & "LOG_NUM,"
                X_Sql(3) = X_Sql(3) & "LOG_TYPE,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_COMM,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_LOCAT,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_JOLLY,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_SPECIAL_DAY,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_ANN,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_POINT,"
                X_Sql(3) = X_Sql(3) & "LOG_CALL_USE,"
                X_Sql(3) = X_Sql(3) & "LOG_OPER_USE,"
                X_Sql(3) = X_Sql(3) & "LOG_GEN_USE,"
                X_Sql(3) = X_Sql(3) & "LOG_COUNTRY_USE,"
                X_Sql(3) = X_Sql(3) & "LOG_COUNTRY_QSO,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_QRG,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_NOTE,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_FLAG,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_PROG_SEND,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_YEAR,"
                X_Sql(3) = X_Sql(3) & "LOG_CALL_RESP,"
                X_Sql(3) = X_Sql(3) & "LOG_OPE_RESP,"
                X_Sql(3) = X_Sql(3) & "LOG_GEN_RESP,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_RST_TX,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_RST_RX,"
                X_Sql(3) = X_Sql(3) & "LOG_CODE_CLASS,"
                X_Sql(3) = X_Sql(3) & "LOG_DAY_CODE,"
                X_Sql(3) = X_Sql(3) & "LOG_STATE,"
                X_Sql(3) = X_Sql(3) & "LOG_CITY,"
                X_Sql(3) = X_Sql(3) & "NOTE_MOD,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_CAP,"
                X_Sql(3) = X_Sql(3) & "LOG_PREFIX,"
                X_Sql(3) = X_Sql(3) & "LOG_REGION,"
                X_Sql(3) = X_Sql(3) & "LOG_QRB,"
                X_Sql(3) = X_Sql(3) & "LOG_CQ_ZONE,"
                X_Sql(3) = X_Sql(3) & "LOG_ITU_ZONE,"
                X_Sql(3) = X_Sql(3) & "MY_LOCATOR,"
                X_Sql(3) = X_Sql(3) & "LOG_COD_DXCC,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_PV_RE_SIG"
                '
                X_Sql(3) = X_Sql(3) & ") VALUES ("
                'LOG_QSO_CALL
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(0)) & "',"
                'LOG_QSO_OPER
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(1)) & "',"
                'LOG_QSO_QTH
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(2)) & "',"
                'LOG_QSO_GEN
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(3)) & "',"
                'LOG_DATE
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(4)) & "',"
                'LOG_T_IN
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(5)) & "',"
                'LOG_T_OU
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(6)) & "',"
                'LOG_BAND
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(7)) & "',"
                'LOG_MODE
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(8)) & "',"
                'LOG_CLASS
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(9)) & "',"
                'LOG_QSO_PROG
                X_Sql(3) = X_Sql(3) & CInt(X_Dat_Str(10)) & ","
                'LOG_NUM
                X_Sql(3) = X_Sql(3) & CInt(X_Dat_Str(11)) & ","
                'LOG_TYPE
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(12)) & "',"
                'LOG_QSO_COMM
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(13)) & "',"
                'LOG_QSO_LOCAT
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(14)) & "',"
                'LOG_QSO_JOLLY
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(15)) & "',"
                'LOG_SPECIAL_DAY
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(16)) & "',"
                'LOG_QSO_ANN
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(17)) & "',"
                'LOG_QSO_POINT
                X_Sql(3) = X_Sql(3) & CInt(X_Dat_Str(18)) & ","
                'LOG_CALL_USE
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(19)) & "',"
                'LOG_OPER_USE
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(20)) & "',"
                'LOG_GEN_USE
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(21)) & "',"
                'LOG_COUNTRY_USE
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(22)) & "',"
                'LOG_COUNTRY_QSO
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(23)) & "',"
                'LOG_QSO_QRG
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(24)) & "',"
                'LOG_QSO_NOTE
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(25)) & "',"
                'LOG_QSO_FLAG
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(26)) & "',"
                'LOG_QSO_PROG_SEND
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(27)) & "',"
                'LOG_QSO_YEAR
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(28)) & "',"
                'LOG_CALL_RESP
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(29)) & "',"
                'LOG_OPE_RESP
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(30)) & "',"
                'LOG_GEN_RESP
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(31)) & "',"
                'LOG_QSO_RST_TX
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(32)) & "',"
                'LOG_QSO_RST_RX
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(33)) & "',"
                'LOG_CODE_CLASS
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(34)) & "',"
                'LOG_DAY_CODE
                X_Sql(3) = X_Sql(3) & CInt(X_Dat_Str(35)) & ","
                'LOG_STATE
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(36)) & "',"
                'LOG_CITY
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(37)) & "',"
                'NOTE_MOD
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(38)) & "',"
                'LOG_QSO_CAP
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(39)) & "',"
                'LOG_PREFIX
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(40)) & "',"
                'LOG_REGION
                X_Sql(3) = X_Sql(3) & CInt(X_Dat_Str(41)) & ","
                'LOG_QRB
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(42)) & "',"
                'LOG_CQ_ZONE
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(43)) & "',"
                'LOG_ITU_ZONE
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(44)) & "',"
                'MY_LOCATOR
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(45)) & "',"
                'LOG_COD_DXCC
                X_Sql(3) = X_Sql(3) & CInt(X_Dat_Str(46)) & ","
                'LOG_QSO_PV_RE_SIG
                X_Sql(3) = X_Sql(3) & "'" & Sql_Txt(X_Dat_Str(47)) & "')"
            Case 4
                ' Clears the in-use flag on every log, ahead of Crea_Sql(5), which adds the new
                ' one as in use.
                X_Sql(4) = "UPDATE ELEN_LOG SET LOG_IN_USO = 'N'"
            Case 5
                ' New log from the transfer header: header rows 3 to 34 fill the columns after
                ' LOG_IN_USO in order, so row 3 is CALL_LOG and row 34 EMAIL_RESP. Rows 7, 8, 9,
                ' 12, 13, 18 and 19 go through CInt and must be numeric; the text rows are trimmed
                ' except rows 10, 11 and 17.
                X_Sql(5) = "INSERT INTO ELEN_LOG ("
                X_Sql(5) = X_Sql(5) & "LOG_IN_USO,"
                X_Sql(5) = X_Sql(5) & "CALL_LOG,"
                X_Sql(5) = X_Sql(5) & "CALL_RESP,"
                X_Sql(5) = X_Sql(5) & "OPER_LOG,"
                X_Sql(5) = X_Sql(5) & "OPER_RES,"
                X_Sql(5) = X_Sql(5) & "LOG_COD_TIP,"
                X_Sql(5) = X_Sql(5) & "LOG_NUM,"
                X_Sql(5) = X_Sql(5) & "LOG_YEAR,"
                X_Sql(5) = X_Sql(5) & "LOG_CART,"
                X_Sql(5) = X_Sql(5) & "LOG_GEN,"
                X_Sql(5) = X_Sql(5) & "LOG_PROG,"
                X_Sql(5) = X_Sql(5) & "LOG_SCORE,"
                X_Sql(5) = X_Sql(5) & "LOG_CLASS_TIP,"
                X_Sql(5) = X_Sql(5) & "LOG_CLASS_DESC,"
                X_Sql(5) = X_Sql(5) & "LOG_NAME,"
                X_Sql(5) = X_Sql(5) & "LOG_DESC_CALL,"
                X_Sql(5) = X_Sql(5) & "CODE_POINT,"
                X_Sql(5) = X_Sql(5) & "CODE_BAND,"
                X_Sql(5) = X_Sql(5) & "LOG_STROKE,"
                X_Sql(5) = X_Sql(5) & "LOG_COUNTRY,"
                X_Sql(5) = X_Sql(5) & "LOG_FLAG,"
                X_Sql(5) = X_Sql(5) & "PROG_YN,"
                X_Sql(5) = X_Sql(5) & "LOG_RES_GEN,"
                X_Sql(5) = X_Sql(5) & "CODE_PROG,"
                X_Sql(5) = X_Sql(5) & "STAZ_SPEC,"
                X_Sql(5) = X_Sql(5) & "NOTE_LOG,"
                X_Sql(5) = X_Sql(5) & "CHECK_LOG,"
                X_Sql(5) = X_Sql(5) & "LOG_CLASS_CODE,"
                X_Sql(5) = X_Sql(5) & "BAND_PREF,"
                X_Sql(5) = X_Sql(5) & "MODE_PREF,"
                X_Sql(5) = X_Sql(5) & "EMAIL,"
                X_Sql(5) = X_Sql(5) & "LOCATOR_USE,"
                X_Sql(5) = X_Sql(5) & "EMAIL_RESP"
                '
                X_Sql(5) = X_Sql(5) & ") VALUES ("
                'LOG_IN_USO
                X_Sql(5) = X_Sql(5) & "'Y',"
                'CALL_LOG
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(3))) & "',"
                'CALL_RESP
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(4))) & "',"
                'OPER_LOG
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(5))) & "',"
                'OPER_RES
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(6))) & "',"
                'LOG_COD_TIP
                X_Sql(5) = X_Sql(5) & CInt(X_Lin_Int(7)) & ","
                'LOG_NUM
                X_Sql(5) = X_Sql(5) & CInt(X_Lin_Int(8)) & ","
                'LOG_YEAR
                X_Sql(5) = X_Sql(5) & CInt(X_Lin_Int(9)) & ","
                'LOG_CART
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(X_Lin_Int(10)) & "',"
                'LOG_GEN
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(X_Lin_Int(11)) & "',"
                'LOG_PROG
                X_Sql(5) = X_Sql(5) & CInt(X_Lin_Int(12)) & ","
                'LOG_SCORE
                X_Sql(5) = X_Sql(5) & CInt(X_Lin_Int(13)) & ","
                'LOG_CLASS_TIP
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(14))) & "',"
                'LOG_CLASS_DESC
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(15))) & "',"
                'LOG_NAME
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(16))) & "',"
                'LOG_DESC_CALL
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(X_Lin_Int(17)) & "',"
                'CODE_POINT
                X_Sql(5) = X_Sql(5) & CInt(X_Lin_Int(18)) & ","
                'CODE_BAND
                X_Sql(5) = X_Sql(5) & CInt(X_Lin_Int(19)) & ","
                'LOG_STROKE
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(20))) & "',"
                'LOG_COUNTRY
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(21))) & "',"
                'LOG_FLAG
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(22))) & "',"
                'PROG_YN
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(23))) & "',"
                'LOG_RES_GEN
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(24))) & "',"
                'CODE_PROG
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(25))) & "',"
                'STAZ_SPEC
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(26))) & "',"
                'NOTE_LOG
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(27))) & "',"
                'CHECK_LOG
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(28))) & "',"
                'LOG_CLASS_CODE
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(29))) & "',"
                'BAND_PREF
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(30))) & "',"
                'MODE_PREF
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(31))) & "',"
                'EMAIL
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(32))) & "',"
                'LOCATOR_USE
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(33))) & "',"
                'EMAIL_RESP
                X_Sql(5) = X_Sql(5) & "'" & Sql_Txt(Trim(X_Lin_Int(34))) & "'"
                '
                X_Sql(5) = X_Sql(5) & ")"
            Case 6
                ' Removes the found log by its ID_L, year and number; these are integers from
                ' Controllo_Imp, concatenated unquoted.
                X_Sql(6) = "DELETE ELEN_LOG WHERE ID_L = " & X_Dupe_Id & _
                           " AND LOG_YEAR = " & X_Dupe_Year & _
                           " AND LOG_NUM = " & X_Dupe_Num
            Case 7
                ' QSOs of the deleted log, matched by log number, owner call and year; the table
                ' follows X_Tip_Imp as in case 3, and Btn_Ok_Click binds the three parameters.
                Select Case X_Tip_Imp
                    Case 0 ' Log Hun
                        X_Sql(7) = "DELETE LOG_HUN WHERE LOG_NUM = @LOG_NUM AND LOG_CALL_USE = @CALL AND LOG_QSO_YEAR = @YEAR"
                    Case 1 ' Log Att
                        X_Sql(7) = "DELETE LOG_ATT WHERE LOG_NUM = @LOG_NUM AND LOG_CALL_USE = @CALL AND LOG_QSO_YEAR = @YEAR"
                    Case 2 ' Log Maratona
                End Select
            Case 8
                ' Duplicate test for an ADIF QSO: same call, band, mode and date in the
                ' destination table. The date is the dd/mm/yyyy text that Legge_Qso_Adi builds and
                ' Assegna_Qso_Adi stores as LOG_DATE, so QSOs stored by an earlier ADIF import are
                ' found.
                X_Sql(8) = "SELECT * FROM " & If(X_Tip_Imp = 0, "LOG_HUN", "LOG_ATT") & " WHERE LOG_QSO_CALL = '" & Sql_Txt(X_Data(0)) & "' AND " & _
                           "LOG_BAND = '" & Sql_Txt(X_Data(6)) & "' AND LOG_MODE = '" & Sql_Txt(X_Data(2)) & _
                           "' AND LOG_DATE = '" & Sql_Txt(X_Data(3)) & "'"
            Case 10
                ' Reads this form's saved position row.
                X_Sql(10) = "SELECT * FROM POS_FORM "
                X_Sql(10) = X_Sql(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                ' Writes the current position and the form name into the existing POS_FORM row; an
                ' UPDATE changes nothing when that row is missing.
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) = X_Sql(11) & "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) = X_Sql(11) & "POS_Y = " & X_Pos_Form_Y & ", "
                X_Sql(11) = X_Sql(11) & "FORM_NAME = '" & Me.Name & "' "
                X_Sql(11) = X_Sql(11) & "WHERE NUM_FORM = " & X_Form_Num & " "
        End Select
        '
    End Sub

    Private Sub Assegna_Img()
        Btn_End.Image = My.Resources.Resources.Exit_07
        btn_Perc.Image = My.Resources.Resources.Find_01
        btn_Imp.Image = My.Resources.Resources.Add_04
        Btn_Clear.Image = My.Resources.Resources.del_01
        Btn_Back.Image = My.Resources.Resources.Backup_01
    End Sub

    Private Sub Assegna_Stringhe()
        ' Assegna la stringa per il titolo
        Me.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(272 + X_Lang_Value)))
        lbl_Tit_L.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(272 + X_Lang_Value)))
        Lbl_Ex_Ti.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(272 + X_Lang_Value)))
        ' Shows the export folder until btn_Perc puts the chosen file's path here.
        Lbl_Avvi_2.Text = X_Percorso
        Lbl_Log.Text = X_Log_Name_Use
        Lbl_Avvi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        Lbl_Lg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(287 + X_Lang_Value)))
        Lbl_Av2.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(288 + X_Lang_Value)))
        Rdb_Adg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(276 + X_Lang_Value)))
        Rdb_Tra.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(273 + X_Lang_Value)))
        Rdb_No_S.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(275 + X_Lang_Value)))
        Rdb_Sost.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(274 + X_Lang_Value)))
        Btn_End.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))
        btn_Perc.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(267 + X_Lang_Value)))
        btn_Imp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(272 + X_Lang_Value)))
        Rtb_Imp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(326 + X_Lang_Value)))
        Allinea_Text()
    End Sub

    Private Sub Assegna_New_Log()

    End Sub


    Private Sub Allinea_Text()
        ' SelectionAlignment applies to the selected text, so everything is selected first to
        ' center all lines; the caret then moves to the end and the box scrolls there so the last
        ' line stays in view. Callers run it after each change of Rtb_Imp's text.
        Rtb_Imp.SelectAll()
        Rtb_Imp.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Imp.SelectionStart = Rtb_Imp.Text.Length
        Rtb_Imp.ScrollToCaret()
    End Sub


    Private Sub Legge_Pos()
        Dim X_Read As SqlCeDataReader
        Dim X_Primo As Boolean = True
        '
        Crea_Sql(10)
        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Read = X_Cmd.ExecuteReader
        '
        While X_Read.Read
            ' When several POS_FORM rows share the number the last one wins; with none, the fields
            ' keep their defaults and the form is placed at 0, 0.
            X_Pos_Form_X = CInt((X_Read("POS_X")).ToString)
            X_Pos_Form_Y = CInt((X_Read("POS_Y")).ToString)
        End While
        ' The reader is closed before Location is set; the new Location raises LocationChanged,
        ' which stores the same values again.
        X_Read.Close()
        '
        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)
        '
    End Sub

    ''' <summary>
    ''' Writes the last position seen by LocationChanged to POS_FORM; FormClosed calls it while the
    ''' connection can still be used.
    ''' </summary>
    Private Sub Salva_Pos()
        Crea_Sql(11)
        '
        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Parses one ADIF record. The text is split on "&lt;", the piece before the first tag is
    ''' skipped, and each tag name (before ":") is matched in lower case. The value is whatever
    ''' follows "&gt;" up to the next "&lt;" (call, mode and band are trimmed), and the length in
    ''' the tag is not used. A 4-digit time gets seconds 00.
    ''' </summary>
    Private Sub Legge_Qso_Adi(ByVal X_Sx As String)
        ' X_Data slots: 0 call, 1 gridsquare, 2 mode, 3 date, 4 time on, 5 time off, 6 band, 7
        ' freq, 8 station call, 9 my gridsquare, 10 rst sent, 11 comment, 12 dxcc, 13 email, 14
        ' ituz, 15 cqz, 16 address, 17 country, 18 name, 19 qth.
        Dim X_Parse() As String
        Dim X_St() As String
        '
        X_Parse = Split(X_Sx, "<")
        ' Piece 0 is the text before the first tag and is skipped; each later piece has the form
        ' NAME:len>value, so "<CALL:3>XYZ<BAND:3>20M" gives "CALL:3>XYZ" and "BAND:3>20M".
        For X_St_C As Integer = 1 To UBound(X_Parse)
            ' Tags not listed here are ignored, so their values never reach X_Data.
            Select Case LCase(Split(X_Parse(X_St_C), ":")(0))
                Case "call"
                    '"<CALL:n>...<"
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(0) = Trim(X_St(1))
                Case "gridsquare"
                    '"<GRIDSQUARE:6> JN 51 SV "
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(1) = X_St(1)
                Case "mode"
                    '"<MODE:3>SSB "
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(2) = Trim(X_St(1))
                Case "qso_date"
                    '"<QSO_DATE:8>19960228<"
                    X_St = Split(X_Parse(X_St_C), ">")
                    ' Reorders the 8-digit yyyymmdd value to dd/mm/yyyy: "19960228" gives
                    ' "28/02/1996". This text is what the duplicate test in Crea_Sql(8) compares
                    ' with LOG_DATE.
                    X_Data(3) = X_St(1).Substring(6, 2) & "/" & X_St(1).Substring(4, 2) & "/" & X_St(1).Substring(0, 4)
                Case "time_on"
                    '"<TIME_ON:4>1628< "
                    X_St = Split(X_Parse(X_St_C), ">")
                    ' Appending "00" and keeping 6 characters gives HHMMSS either way: "1628"
                    ' becomes "162800" and "162845" stays "162845", which is then written as
                    ' 16:28:45.
                    X_St(1) = (Trim(X_St(1)) & "00").Substring(0, 6)
                    X_Data(4) = X_St(1).Substring(0, 2) & ":" & X_St(1).Substring(2, 2) & ":" & X_St(1).Substring(4, 2)
                Case "time_off"
                    '<TIME_OFF:4>1742<
                    X_St = Split(X_Parse(X_St_C), ">")
                    ' Same HHMMSS padding as TIME_ON, kept in slot 5 for LOG_T_OU.
                    X_St(1) = (Trim(X_St(1)) & "00").Substring(0, 6)
                    X_Data(5) = X_St(1).Substring(0, 2) & ":" & X_St(1).Substring(2, 2) & ":" & X_St(1).Substring(4, 2)
                Case "band"
                    '<BAND:3>80M<
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(6) = Trim(X_St(1))
                Case "freq"
                    '<FREQ:7>3.63254
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(7) = X_St(1)
                Case "station_callsign"
                    '"<STATION_CALLSIGN:n>...<"
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(8) = X_St(1)
                Case "my_gridsquare"
                    '"<MY_GRIDSQUARE:6>JN61JJ<"
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(9) = X_St(1)
                Case "rst_sent"
                    '"<RST_SENT:3>599<"
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(10) = X_St(1)
                Case "comment"
                    '"<COMMENT:n>...<"
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(11) = X_St(1)
                Case "dxcc"
                    '"<DXCC:3>282<"
                    X_St = Split(X_Parse(X_St_C), ">")
                    ' Kept as text here; Assegna_Qso_Adi turns a non-numeric value into "0"
                    ' because LOG_COD_DXCC goes through CInt.
                    X_Data(12) = X_St(1)
                Case "email"
                    '"<EMAIL:n>...<"
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(13) = X_St(1)
                Case "ituz"
                    '"<ITUZ:2>36<"
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(14) = X_St(1)
                Case "cqz"
                    '"<cqz:1>5<"
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(15) = X_St(1)
                Case "address"
                    '"<ADDRESS:n>...<"
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(16) = X_St(1)
                Case "country"
                    '"<COUNTRY:7>Italy"
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(17) = X_St(1)
                Case "name"
                    '"<NAME:n>...<EOR>"
                    X_St = Split(X_Parse(X_St_C), ">")
                    ' Name and QTH are kept untrimmed here and trimmed when Assegna_Qso_Adi copies
                    ' them.
                    X_Data(18) = X_St(1)
                Case "qth"
                    '"<QTH:n>...<EOR>"
                    X_St = Split(X_Parse(X_St_C), ">")
                    X_Data(19) = X_St(1)
            End Select
        Next X_St_C
    End Sub

    ''' <summary>
    ''' Reads the transfer file header. Every line up to the line "LOG" is shown numbered in Rtb_Imp
    ''' and stored in X_Lin_Int under its line number. For a line with a colon, only the text
    ''' between the first and second colon is kept, so "NAME:ABC" stores "ABC" and "A:B:C" stores
    ''' "B". A line without a colon is stored whole. A read that fails is shown and sets X_Error.
    ''' </summary>
    Private Sub Legge_Int_Log_Imp()
        Dim X_Num_Row As Integer = 0
        Dim X_File As String
        Dim X_Parse() As String
        '
        Dim X_Num_Col As Integer
        '
        X_File = Trim(Lbl_Avvi_2.Text)
        '
        Rtb_Imp.Clear()
        '
        X_Num_Col = 0
        '
        Dim X_Stringa As String = ""
        ' Reset first so that only a failure of this read stops Btn_Ok_Click.
        X_Error = False
        Try
            Using X_Sr As New System.IO.StreamReader(X_File)
                Dim X_Row As String
                '
                Do
                    X_Row = X_Sr.ReadLine
                    ' The header ends at the LOG row; the numbered header text gathered so far
                    ' replaces the clipboard contents. A file with no LOG row is read to its end,
                    ' the last pass storing Nothing, and the clipboard is left alone.
                    If X_Row = "LOG" Then
                        System.Windows.Forms.Clipboard.Clear()
                        System.Windows.Forms.Clipboard.SetText(X_Stringa)
                        Exit Do
                    End If
                    If InStr(X_Row, ":") Then
                        X_Parse = Split(X_Row, ":")
                        X_Lin_Int(X_Num_Row) = X_Parse(1)
                    Else
                        X_Lin_Int(X_Num_Row) = X_Row
                    End If
                    X_Num_Col = X_Num_Row
                    '
                    Dim X_Text_Rtb As String = Trim(Str(X_Num_Row)) & " "
                    ' Each row is shown and collected with its index, starting at "0 " for the
                    ' first row; Chr(13) separates rows in the clipboard copy.
                    Rtb_Imp.AppendText(X_Text_Rtb & X_Row & Environment.NewLine)
                    X_Stringa = X_Stringa & X_Text_Rtb & X_Row & Chr(13)
                    X_Num_Row += 1
                    ' Lets the form repaint between rows of a long header.
                    Application.DoEvents()
                Loop Until (X_Row Is Nothing)
            End Using
        Catch ex As Exception
            MsgBox("Error : " & ex.Message.ToString, MsgBoxStyle.Critical)
            X_Error = True
        End Try
    End Sub

    Private Sub Controllo_Imp()
        ' Here X_Error means a log with the header's name exists, not that something failed.
        X_Error = False
        Crea_Sql(2)
        X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbg)
        Dim X_Read As SqlCeDataReader
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Read = X_Cmd.ExecuteReader
        '
        While X_Read.Read
            ' Set on the first match; each further match only overwrites the X_Dupe fields.
            X_Error = True
            X_Dupe_Id = CInt((X_Read("ID_L")).ToString)
            X_Dupe_Year = CInt((X_Read("LOG_YEAR")).ToString)
            X_Dupe_Num = CInt((X_Read("LOG_NUM")).ToString)
            X_Dupe_Call = X_Read("CALL_LOG").ToString
        End While
    End Sub

    Private Sub Elimina_Log()
    End Sub

    ''' <summary>
    ''' Must run before Crea_Log_imp, which adds the imported log as the one in use.
    ''' </summary>
    Private Sub Azz_Log_Use()
        Crea_Sql(4)
        X_Cmd = New SqlCeCommand(X_Sql(4), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Inserts the header in X_Lin_Int as a new ELEN_LOG row; a non-numeric value in one of its
    ''' CInt rows raises here, before any QSO is written.
    ''' </summary>
    Private Sub Crea_Log_imp()
        Crea_Sql(5)
        X_Cmd = New SqlCeCommand(X_Sql(5), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Reads the file again from the top: rows are passed over until the LOG row, then every row up
    ''' to END_LOG is one QSO split on "&lt;", copied to X_Dat_Str 0 to 48 and inserted by
    ''' Import_Log. The table choice relies on X_Tip_Imp having been set from the header beforehand.
    ''' </summary>
    Private Sub Legge_Corp_Log_Imp()
        Dim X_NC As Integer = 0
        Dim X_File As String
        '
        Dim X_Inizio_Log As Boolean = False
        '
        X_File = Trim(Lbl_Avvi_2.Text)
        '
        Rtb_Imp.AppendText(Environment.NewLine)
        Rtb_Imp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(326 + X_Lang_Value))))
        Rtb_Imp.AppendText(Environment.NewLine)
        Allinea_Text()
        '
        Try
            ' Any exception, from a short line or a failing insert, leaves the loop and is shown.
            ' Rows inserted before it stay in LOG_ATT or LOG_HUN.
            Using X_Sr As New System.IO.StreamReader(X_File)
                Dim X_Row As String
                Dim X_St() As String
                '
                Do
                    X_Row = X_Sr.ReadLine
                    ' Header rows, already handled by Legge_Int_Log_Imp, are passed over here.
                    If X_Inizio_Log = False Then
                        If X_Row = "LOG" Then
                            X_Inizio_Log = True
                        End If
                    Else
                        If X_Row = "END_LOG" Then
                            Exit Do
                        Else
                            ' A row needs at least 49 pieces, that is 48 separators, because
                            ' X_St(48) is read. For a row "XYZ<NAME<QTH<...", X_Dat_Str(0) becomes
                            ' XYZ, the LOG_QSO_CALL value.
                            X_St = Split(X_Row, "<")
                            X_Dat_Str(0) = X_St(0)
                            X_Dat_Str(1) = X_St(1)
                            X_Dat_Str(2) = X_St(2)
                            X_Dat_Str(3) = X_St(3)
                            X_Dat_Str(4) = X_St(4)
                            X_Dat_Str(5) = X_St(5)
                            X_Dat_Str(6) = X_St(6)
                            X_Dat_Str(7) = X_St(7)
                            X_Dat_Str(8) = X_St(8)
                            X_Dat_Str(9) = X_St(9)
                            X_Dat_Str(10) = X_St(10)
                            X_Dat_Str(11) = X_St(11)
                            X_Dat_Str(12) = X_St(12)
                            X_Dat_Str(13) = X_St(13)
                            X_Dat_Str(14) = X_St(14)
                            X_Dat_Str(15) = X_St(15)
                            X_Dat_Str(16) = X_St(16)
                            X_Dat_Str(17) = X_St(17)
                            X_Dat_Str(18) = X_St(18)
                            X_Dat_Str(19) = X_St(19)
                            X_Dat_Str(20) = X_St(20)
                            X_Dat_Str(21) = X_St(21)
                            X_Dat_Str(22) = X_St(22)
                            X_Dat_Str(23) = X_St(23)
                            X_Dat_Str(24) = X_St(24)
                            X_Dat_Str(25) = X_St(25)
                            X_Dat_Str(26) = X_St(26)
                            X_Dat_Str(27) = X_St(27)
                            X_Dat_Str(28) = X_St(28)
                            X_Dat_Str(29) = X_St(29)
                            X_Dat_Str(30) = X_St(30)
                            X_Dat_Str(31) = X_St(31)
                            X_Dat_Str(32) = X_St(32)
                            X_Dat_Str(33) = X_St(33)
                            X_Dat_Str(34) = X_St(34)
                            X_Dat_Str(35) = X_St(35)
                            X_Dat_Str(36) = X_St(36)
                            X_Dat_Str(37) = X_St(37)
                            X_Dat_Str(38) = X_St(38)
                            X_Dat_Str(39) = X_St(39)
                            X_Dat_Str(40) = X_St(40)
                            X_Dat_Str(41) = X_St(41)
                            X_Dat_Str(42) = X_St(42)
                            X_Dat_Str(43) = X_St(43)
                            X_Dat_Str(44) = X_St(44)
                            X_Dat_Str(45) = X_St(45)
                            X_Dat_Str(46) = X_St(46)
                            X_Dat_Str(47) = X_St(47)
                            X_Dat_Str(48) = X_St(48)
                            ' One INSERT per row, built from X_Dat_Str and X_Tip_Imp.
                            Import_Log()
                        End If
                    End If
                Loop Until (X_Row Is Nothing)
            End Using
        Catch ex As Exception
            MsgBox("Error : " & ex.Message.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the ADIF QSO read into X_Data in the transfer file's field order, with the log in use
    ''' as owner, so Import_Log inserts it as it does a transfer QSO.
    ''' </summary>
    Private Sub Assegna_Qso_Adi()
        ' Every slot is blanked first so fields the ADIF record does not supply become empty text
        ' in the insert rather than values left from the previous QSO.
        For X_I As Integer = 0 To 48
            X_Dat_Str(X_I) = ""
        Next
        ' ADIF values go to their transfer positions: 0 call, 1 name, 2 QTH, 4 date, 5 and 6 the
        ' times, 7 band, 8 mode.
        X_Dat_Str(0) = X_Data(0) : X_Dat_Str(1) = Trim(X_Data(18)) : X_Dat_Str(2) = Trim(X_Data(19))
        X_Dat_Str(4) = X_Data(3) : X_Dat_Str(5) = X_Data(4) : X_Dat_Str(6) = X_Data(5)
        X_Dat_Str(7) = X_Data(6) : X_Dat_Str(8) = X_Data(2) : X_Dat_Str(9) = X_Cod_U_Desc
        ' Progressive number, log number and type come from the log in use; X_Prog_Use is the
        ' value before Btn_Ok_Click advances it.
        X_Dat_Str(10) = X_Prog_Use.ToString : X_Dat_Str(11) = X_Log_Num_Use.ToString : X_Dat_Str(12) = X_Log_Tipe.ToString
        X_Dat_Str(13) = Trim(X_Data(11)) : X_Dat_Str(14) = Trim(X_Data(1))
        ' Fixed "N" flags, and "0" in the numeric fields 18, 35 and 41 so their CInt in
        ' Crea_Sql(3) succeeds.
        X_Dat_Str(15) = "N" : X_Dat_Str(16) = "N" : X_Dat_Str(17) = "N" : X_Dat_Str(18) = "0"
        ' The owner call, operator and country fields are taken from the log in use.
        X_Dat_Str(19) = X_Call_Use : X_Dat_Str(20) = X_Ope_Use : X_Dat_Str(21) = X_Gen_Use : X_Dat_Str(22) = X_Country_Use
        X_Dat_Str(23) = Trim(X_Data(17)) : X_Dat_Str(24) = Trim(X_Data(7)) : X_Dat_Str(28) = X_Year_Use.ToString
        X_Dat_Str(29) = X_Call_Resp : X_Dat_Str(30) = X_Ope_Resp : X_Dat_Str(31) = X_Gen_Resp
        X_Dat_Str(32) = Trim(X_Data(10)) : X_Dat_Str(34) = X_Cod_Use : X_Dat_Str(35) = "0" : X_Dat_Str(41) = "0"
        X_Dat_Str(43) = Trim(X_Data(15)) : X_Dat_Str(44) = Trim(X_Data(14)) : X_Dat_Str(45) = X_Locat_Use
        ' DXCC must be numeric for CInt: " 282 " is stored as "282", while a missing or
        ' non-numeric value becomes "0".
        X_Dat_Str(46) = If(IsNumeric(X_Data(12)), Trim(X_Data(12)), "0")
    End Sub

    ''' <summary>
    ''' Builds Crea_Sql(3) from the current X_Dat_Str and X_Tip_Imp and runs it; both import paths
    ''' fill X_Dat_Str before each call, one QSO per call.
    ''' </summary>
    Private Sub Import_Log()
        Crea_Sql(3)
        X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()
    End Sub
    '
    Private Sub Btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Back.Click
        ' Opens Frm_Back modally, so this form waits until it closes.
        Frm_Back.ShowDialog()
    End Sub

    '
End Class

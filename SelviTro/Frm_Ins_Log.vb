' Collects one contact's details, suggests operator names from TAB_OPE as the user types, and
' inserts one DIR_HUNT row built from the typed values. Typing two or more characters in txt_Oper
' reloads Dgv_Ope through Carica_Nomi with a prefix match. Clicking a grid row copies its name and
' gender code back. Leaving the box runs an exact lookup in Controllo_Operatore and starts Tim_Rit
' to hide the grid. On save, Assegna_Insert fills X_Ins_New, Rimpiazza normalises apostrophes, and
' Crea_Sql(3) concatenates the INSERT that btn_Sav runs. X_Sql, X_Error and the other X_ globals
' not declared here are shared from outside this class.
Imports System.Data.SqlServerCe
''' <summary>
''' Entry form for one contact. It suggests operator names from TAB_OPE in Sysarex_Att.sdf and writes
''' the finished row into DIR_HUNT in Book_1.sdf.
''' </summary>
Public Class Frm_Ins_Log
    ''' <summary>
    ''' Book_1 receives the insert, while Sysarex_Att (X_Con_Dbg below) serves the operator lookups.
    ''' </summary>
    Dim X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=DB_PASSWORD_PLACEHOLDER")
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=DB_PASSWORD_PLACEHOLDER")

    ''' <summary>
    ''' One command object is reused by every query in the form, and each call replaces it.
    ''' </summary>
    Dim X_Cmd As SqlCeCommand
    ''' <summary>
    ''' Gate for FormClosing: stays False until btn_fine_Click sets it, so closing the window any
    ''' other way is cancelled.
    ''' </summary>
    Dim X_Esci As Boolean = False
    ''' <summary>
    ''' Last character of txt_Oper after the latest change, read by txt_Oper_KeyPress to refuse a
    ''' second apostrophe in a row.
    ''' </summary>
    Dim X_Last_Chr As String

    ''' <summary>
    ''' Slots 0 to 20 exist, but only 0 to 11 are filled by Assegna_Insert and cleaned by Rimpiazza.
    ''' </summary>
    Dim X_Ins_New(20) As String
    ''' <summary>
    ''' Starts as "A", so the first grid load on Load lists the operators whose names begin with A.
    ''' </summary>
    Dim X_Nome As String = "A"
    ''' <summary>
    ''' Both fonts are assigned to Dgv_Ope styles in Carica_Nomi and live until FormClosed disposes
    ''' them.
    ''' </summary>
    Dim X_Fnt_Bold As New Font("Arial", 8, FontStyle.Bold)
    Dim X_Fnt_Ital As New Font("Arial", 8, FontStyle.Italic)
#Region "funzioni organizzative"
    Private Sub Frm_Ins_Log_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
        X_Fnt_Bold.Dispose()
        X_Fnt_Ital.Dispose()
    End Sub

    Private Sub Frm_Ins_Log_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only an exit through btn_fine_Click, which the save path also uses, lets the close go
        ' through.
        If Not X_Esci Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Frm_Ins_Log_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub


    Private Sub Frm_Ins_Log_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Places the form 4 pixels right of and 270 pixels below the position held in X_Agg_Pos_X
        ' / X_Agg_Pos_Y.
        Me.Location = New Point(X_Agg_Pos_X + 4, X_Agg_Pos_Y + 270)      ' imposto la posizione della maschera
        Call Assegna_Img()
        Call Assegna_Stringhe()

        ' Runs with X_Nome still "A", before the user has typed anything.
        Call Carica_Nomi()
    End Sub

    Private Sub Frm_Ins_Log_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' When X_Color is set, paints a vertical yellow-to-orange gradient over the whole client
        ' area; otherwise the default background stays.
        If X_Color Then
            Dim C1 As Color = Color.Yellow
            Dim c2 As Color = Color.Orange
            Dim GrBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), C1, c2)
            e.Graphics.FillRectangle(GrBrush, 0, 0, Me.Width, Me.Height)
            GrBrush.Dispose()
        End If
    End Sub

    Private Sub Frm_Ins_Log_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

    End Sub

    Private Sub btn_fine_Click(sender As Object, e As System.EventArgs) Handles btn_fine.Click
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub btn_Clea_Click(sender As Object, e As System.EventArgs) Handles btn_Clea.Click
        ' Clears what the user typed; call, country, state and flag come from the log form.
        txt_Oper.Text = ""
        txt_FM.Text = ""
        txt_Qth.Text = ""
        Txt_Locat.Text = ""
        Txt_Ema.Text = ""
    End Sub

    Private Sub btn_Sav_Click(sender As Object, e As System.EventArgs) Handles btn_Sav.Click
        ' Order matters: Assegna_Insert fills X_Ins_New, Controllo_Error sets X_Error, and only
        ' then does Crea_Sql(3) read the slots into the statement.
        Call Assegna_Insert()
        Call Controllo_Error()
        If X_Error Then
            Exit Sub
        End If
        ' X_Backup is raised before the write; nothing in this class reads it.
        X_Backup = True
        Call Crea_Sql(3)
        X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If
        ' The command has no parameters, because every value is already quoted inside X_Sql(3).
        X_Cmd.ExecuteNonQuery()
        X_Con_Dbl.Close()
        ' After the insert, the typed fields are cleared, Frm_Log_Att.btn_Fin_Click is invoked,
        ' and the form closes through btn_fine_Click so that X_Esci lets the close pass.
        btn_Clea_Click(sender, e)
        Frm_Log_Att.btn_Fin_Click(sender, e)
        btn_fine_Click(sender, e)
    End Sub

    Private Sub Assegna_Img()
        btn_fine.Image = My.Resources.Resources.Exit_07
        btn_Clea.Image = My.Resources.Resources.del_01
        btn_Sav.Image = My.Resources.Resources.Save_01

    End Sub

    Private Sub Assegna_Stringhe()

    End Sub
#End Region

#Region "gestione SQL"

    Private Sub Controllo_Operatore()
        ' FM is cleared first, so it stays empty when no row matches; if several rows match, the
        ' last one read wins.
        txt_FM.Text = ""
        Call Crea_Sql(7)
        X_Cmd = New SqlCeCommand(X_Sql(7), X_Con_Dbg)            ' eseguo il comando sql sul dataset
        ' Exact match on the trimmed name, unlike the LIKE prefix search in Carica_Nomi.
        X_Cmd.Parameters.AddWithValue("@Nome", Trim(txt_Oper.Text))
        If X_Con_Dbg.State = ConnectionState.Closed Then       ' se il database è chiuso
            X_Con_Dbg.Open()                               ' lo apro
        End If
        Dim rdr As SqlCeDataReader = X_Cmd.ExecuteReader()       'assegno il risultato del comando sql
        While rdr.Read()                                          ' eseguo la lettura del reader
            txt_FM.Text = rdr("GEN_COD").ToString()

        End While
        rdr.Close()
        X_Con_Dbg.Close()
    End Sub

    Private Sub Controllo_Error()
        ' No field is checked, so X_Error is always False and btn_Sav always goes on to the
        ' insert.
        X_Error = False
        Return
    End Sub
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        Dim ix As Integer
        Select Case X_Sc
            Case 0
            Case 1
                ' Carica_Nomi appends "%" to @Nome, so this is a prefix match; NOME and GEN_COD
                ' become grid columns 0 and 1 in that order.
                X_Sql(1) = "SELECT NOME,GEN_COD FROM TAB_OPE WHERE NOME LIKE @Nome ORDER BY NOME,GEN_COD"
            Case 3
                ' The values are inlined as quoted literals, so Rimpiazza must already have
                ' doubled any apostrophe. For example, "D'ANGELO" arrives here as "D''ANGELO".
                X_Sql(3) = "INSERT INTO DIR_HUNT ("        ' testa parte uno insert
                X_Sql(3) = X_Sql(3) & "CALL,"
                X_Sql(3) = X_Sql(3) & "OPER,"
                X_Sql(3) = X_Sql(3) & "INDIR,"
                X_Sql(3) = X_Sql(3) & "CAP,"
                X_Sql(3) = X_Sql(3) & "CITY,"
                X_Sql(3) = X_Sql(3) & "PROV_SIG,"
                X_Sql(3) = X_Sql(3) & "COUNTRY,"
                X_Sql(3) = X_Sql(3) & "GEN_MF,"
                X_Sql(3) = X_Sql(3) & "LOCATOR,"
                X_Sql(3) = X_Sql(3) & "CODE_ATTIV,"
                X_Sql(3) = X_Sql(3) & "ANNUL,"
                X_Sql(3) = X_Sql(3) & "CODE_AGG,"
                X_Sql(3) = X_Sql(3) & "FLAG_COD,"
                X_Sql(3) = X_Sql(3) & "SYSAREX_YN,"
                X_Sql(3) = X_Sql(3) & "STATE,"
                X_Sql(3) = X_Sql(3) & "PREFIX,"
                X_Sql(3) = X_Sql(3) & "EMAIL,"
                X_Sql(3) = X_Sql(3) & "NOTE,"
                X_Sql(3) = X_Sql(3) & "SECTOR"
                X_Sql(3) = X_Sql(3) & ") VALUES ("                       ' aggiunto per far poter costruire variabilmente il comando sql
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(0) & "',"   ' call 
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(1) & "',"   ' oper
                ' INDIR takes slot 4 (txt_Qth). CAP, CITY and PROV_SIG all take slot 10, which
                ' Assegna_Insert sets to "".
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(4) & "',"  ' via
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(10) & "',"  ' cap
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(10) & "',"  ' qth
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(10) & "',"  ' prov
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(3) & "',"  ' country
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(2) & "',"   ' fm
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(5) & "',"   ' locator
                ' Fixed values: CODE_ATTIV 0, ANNUL "N", CODE_AGG "O", SYSAREX_YN "N", SECTOR "Cac".
                X_Sql(3) = X_Sql(3) & CStr(0) & ","                           ' attivita
                X_Sql(3) = X_Sql(3) & "'" & "N" & "',"                      ' annull
                X_Sql(3) = X_Sql(3) & "'" & "O" & "',"                      ' X collegamento sysarex
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(6) & "',"     ' flag_cod nazione
                X_Sql(3) = X_Sql(3) & "'" & "N" & "',"                        ' caricato
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(8) & "',"                        ' State 
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(7) & "',"                         ' Prefix
                X_Sql(3) = X_Sql(3) & "'" & X_Ins_New(11) & "',"                        ' EMAil
                ' NOTE gets "Insert by: " followed by slot 9, the responsible or current call
                ' chosen in Assegna_Insert.
                X_Sql(3) = X_Sql(3) & "'" & "Insert by: " & X_Ins_New(9) & "',"    ' Note
                X_Sql(3) = X_Sql(3) & "'Cac'"
                X_Sql(3) = X_Sql(3) & ")"
            Case 4
                X_Sql(4) = "INSERT INTO DIR_HUNT ("
                X_Sql(4) = X_Sql(4) & "CALL,"
                X_Sql(4) = X_Sql(4) & "OPER,"
                X_Sql(4) = X_Sql(4) & "INDIR,"
                X_Sql(4) = X_Sql(4) & "CAP,"
                X_Sql(4) = X_Sql(4) & "CITY,"
                X_Sql(4) = X_Sql(4) & "PROV_SIG,"
                X_Sql(4) = X_Sql(4) & "COUNTRY,"
                X_Sql(4) = X_Sql(4) & "GEN_MF,"
                X_Sql(4) = X_Sql(4) & "LOCATOR,"
                X_Sql(4) = X_Sql(4) & "CODE_ATTIV,"
                X_Sql(4) = X_Sql(4) & "ANNUL,"
                X_Sql(4) = X_Sql(4) & "CODE_AGG,"
                X_Sql(4) = X_Sql(4) & "FLAG_COD,"
                X_Sql(4) = X_Sql(4) & "SYSAREX_YN,"
                X_Sql(4) = X_Sql(4) & "STATE,"
                X_Sql(4) = X_Sql(4) & "PREFIX,"
                X_Sql(4) = X_Sql(4) & "EMAIL,"
                X_Sql(4) = X_Sql(4) & "NOTE,"
                X_Sql(4) = X_Sql(4) & "SECTOR"
                X_Sql(4) = X_Sql(4) & ") VALUES ("
                X_Sql(4) = X_Sql(4) & "CALL,"
                X_Sql(4) = X_Sql(4) & "OPER,"
                X_Sql(4) = X_Sql(4) & "INDIR,"
                X_Sql(4) = X_Sql(4) & "CAP,"
                X_Sql(4) = X_Sql(4) & "CITY,"
                X_Sql(4) = X_Sql(4) & "PROV_SIG,"
                X_Sql(4) = X_Sql(4) & "COUNTRY,"
                X_Sql(4) = X_Sql(4) & "GEN_MF,"
                X_Sql(4) = X_Sql(4) & "LOCATOR,"
                X_Sql(4) = X_Sql(4) & "CODE_ATTIV,"
                X_Sql(4) = X_Sql(4) & "ANNUL,"
                X_Sql(4) = X_Sql(4) & "CODE_AGG,"
                X_Sql(4) = X_Sql(4) & "FLAG_COD,"
                X_Sql(4) = X_Sql(4) & "SYSAREX_YN,"
                X_Sql(4) = X_Sql(4) & "STATE,"
                X_Sql(4) = X_Sql(4) & "PREFIX,"
                X_Sql(4) = X_Sql(4) & "EMAIL,"
                X_Sql(4) = X_Sql(4) & "NOTE,"
                X_Sql(4) = X_Sql(4) & "SECTOR"
                X_Sql(4) = X_Sql(4) & ")"
            Case 7   ' gestione operatori
                ' Read by Controllo_Operatore, which uses only the GEN_COD column of the result.
                X_Sql(7) = "SELECT * FROM TAB_OPE WHERE NOME = @Nome"
        End Select
    End Sub

    Private Sub Carica_Nomi()
        Dim ix As Integer
        Dim iy As Integer
        Dim Max_Rec As Integer
        Call Crea_Sql(1)
        X_Cmd = New SqlCeCommand(X_Sql(1), X_Con_Dbg)            ' eseguo il comando sql sul dataset
        ' Builds the prefix pattern: X_Nome "RO" becomes "RO%", which matches ROSSI, ROMANO and so
        ' on.
        X_Cmd.Parameters.AddWithValue("@Nome", Trim(X_Nome) & "%")
        If X_Con_Dbg.State = ConnectionState.Closed Then       ' se il database è chiuso
            X_Con_Dbg.Open()                               ' lo apro
        End If
        ' A new DataSet is filled on every call and replaces the grid's source, so the grid always
        ' shows the latest prefix result.
        Dim DA As New SqlCeDataAdapter(X_Cmd)
        Dim Ds As New DataSet()
        DA.Fill(Ds, "MyTable")

        Dgv_Ope.DataSource = Ds.Tables("MyTable").DefaultView
        ' Column indexes follow the SELECT order in Crea_Sql(1): 0 is NOME and 1 is GEN_COD.
        Dgv_Ope.Columns(0).Frozen = True
        With Me.Dgv_Ope
            .ColumnHeadersDefaultCellStyle.Font = X_Fnt_Bold
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Font = X_Fnt_Ital

            .Columns(0).HeaderText = "Nome"
            .Columns(0).Width = 80
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Font = X_Fnt_Bold
            .Columns(0).DefaultCellStyle.ForeColor = Color.Blue

            .Columns(1).HeaderText = "Gen"
            .Columns(1).Width = 40
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        End With
        X_Con_Dbg.Close()
        ' Removes the default selection so no operator looks picked until the user clicks one.
        If Dgv_Ope.Rows.Count > 0 Then
            Dgv_Ope.ClearSelection()
        End If
        ' Colouring has to run after binding, because it reads the cell values just loaded.
        Call Colora_Nomi()
    End Sub

    Private Sub Colora_Nomi()
        For Riga = 0 To Dgv_Ope.RowCount - 1
            ' Rows whose GEN_COD cell is "Y" get a pink background; all other rows keep the
            ' default.
            If Dgv_Ope.Item(1, Riga).Value = "Y" Then
                Dgv_Ope.Rows(Riga).DefaultCellStyle.BackColor = Color.Pink
            End If
        Next
    End Sub

    Private Sub Assegna_Insert()
        X_Ins_New(0) = Txt_Call.Text                                              ' call
        If txt_Oper.TextLength = 0 Then
            ' With no operator typed, a localised default name is used. For example, X_Lang_Value
            ' 0 gives Str(209) = " 209", trimmed to the key "String209". FM is then forced to "O".
            txt_Oper.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(209 + X_Lang_Value)))
            txt_FM.Text = "O"
        End If
        X_Ins_New(1) = Trim(txt_Oper.Text)                                        ' Cognome
        X_Ins_New(2) = Trim(txt_FM.Text)                                          ' fm
        X_Ins_New(3) = Trim(Cmb_Country.Text)                                                   ' Country
        X_Ins_New(4) = Trim(txt_Qth.Text)                         ' indirizzo via
        X_Ins_New(5) = Trim(Txt_Locat.Text)                                         ' Locator
        X_Ins_New(6) = Trim(Txt_Flag.Text)                                       ' Flag
        X_Ins_New(7) = Trim(Txt_Pre.Text)                                         ' Prefix
        X_Ins_New(8) = Trim(Txt_State.Text)                                       ' state
        ' The responsible call is used when it has more than one character; otherwise the current
        ' user's call is used.
        If X_Call_Resp.Length > 1 Then
            X_Ins_New(9) = Trim(X_Call_Resp)      ' nome cognome operatore
        Else
            X_Ins_New(9) = Trim(X_Call_Use)
        End If
        X_Ins_New(10) = ""   ' sigla prov 
        X_Ins_New(11) = Trim(Txt_Ema.Text)                                           ' email
        ' Cleaning runs last so that every slot from 0 to 11 goes into the SQL already normalised.
        Call Rimpiazza()
    End Sub

    Private Sub Rimpiazza()
        For Ind_C = 0 To 11
            ' Replace here is case-sensitive, so lower- and upper-case vowel plus apostrophe pairs
            ' are each mapped to their accented letter. For example, "PERO'" becomes "PERÒ".
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "i'", "ì")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "e'", "è")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "o'", "ò")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "u'", "ù")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "a'", "à")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "I'", "Ì")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "E'", "È")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "O'", "Ò")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "U'", "Ù")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "A'", "À")
            ' Spaces around an apostrophe are removed before doubling, so "D ' ANGELO" ends up as
            ' "D''ANGELO".
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), " ' ", "'")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "' ", "'")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), " '", "'")
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "'", "''")
            ' A single pass halves runs of spaces but does not reduce them all to one: three
            ' spaces become two.
            X_Ins_New(Ind_C) = Replace(X_Ins_New(Ind_C), "  ", " ")
        Next
    End Sub

#End Region

#Region "gestione tastiera"
    Private Sub txt_Oper_GotFocus(sender As Object, e As System.EventArgs) Handles txt_Oper.GotFocus
        ' Shows the suggestion grid on focus only when the box already has text and X_Sugg_Ope
        ' allows suggestions.
        If txt_Oper.TextLength > 0 And X_Sugg_Ope Then
            Dgv_Ope.Visible = True
        End If
    End Sub

    Private Sub txt_Oper_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Oper.KeyPress
        ' Each key is upper-cased first, so the checks below see only capitals.
        e.KeyChar = UCase(e.KeyChar)
        Dim KeyAsc As Short = Asc(e.KeyChar)
        ' An apostrophe is refused as the first character, and also when the previous character
        ' (X_Last_Chr) was already an apostrophe.
        If KeyAsc = 39 And txt_Oper.TextLength > 0 Then        ' cognome se ' si bypass se apre con ' 
            If Len(X_Last_Chr) > 0 AndAlso Asc(X_Last_Chr) = KeyAsc Then
                KeyAsc = 0
            End If
            e.KeyChar = Chr(KeyAsc)
        ElseIf KeyAsc = 32 And txt_Oper.TextLength > 0 Then   ' punto con lo spazio 
            ' A space is refused when the text already ends in a space, which keeps words
            ' single-spaced.
            If txt_Oper.Text.Substring(txt_Oper.TextLength - 1, 1) = " " Then
                KeyAsc = 0
                e.KeyChar = Chr(KeyAsc)
            Else
                e.KeyChar = Chr(KeyAsc)
            End If
        ElseIf KeyAsc = 204 Then  '   ì
            e.KeyChar = Chr(KeyAsc)
        ElseIf KeyAsc = 217 Then  '    ù
            e.KeyChar = Chr(KeyAsc)
        ElseIf KeyAsc = 192 Then  '    à
            e.KeyChar = Chr(KeyAsc)
        ElseIf KeyAsc = 210 Then  '     ò
            e.KeyChar = Chr(KeyAsc)
        ElseIf KeyAsc = 200 Then  '    è
            e.KeyChar = Chr(KeyAsc)
        ElseIf KeyAsc = 201 Then  '    é
            e.KeyChar = Chr(KeyAsc)
        ElseIf KeyAsc = 199 Then  '    ç
            e.KeyChar = Chr(KeyAsc)
        ElseIf KeyAsc = 13 And txt_Oper.TextLength > 2 Then   ' nella casella si va capo 
            KeyAsc = 0
            e.KeyChar = Chr(KeyAsc)
            txt_FM.Focus()
        ElseIf KeyAsc = 8 And txt_Oper.TextLength > 0 Then    ' per controllare il cancella indietro 
            e.KeyChar = Chr(KeyAsc)
        ElseIf KeyAsc > 64 And KeyAsc < 91 Then
            e.KeyChar = Chr(KeyAsc)
        Else
            ' Anything else, including digits and other punctuation, is rejected by turning it
            ' into Chr(0).
            KeyAsc = 0
            e.KeyChar = Chr(KeyAsc)
        End If
    End Sub

    Private Sub txt_Oper_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Oper.LostFocus
        ' After the exact lookup, the grid is hidden on Tim_Rit's tick rather than immediately.
        Call Controllo_Operatore()
        Tim_Rit.Enabled = True
    End Sub

    Private Sub txt_Oper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Oper.TextChanged
        Dim Ultimo As Integer
        ' Suggestions reload on every change once the text has at least two characters; shorter
        ' text leaves the grid as it is.
        If txt_Oper.TextLength > 1 Then
            X_Nome = Trim(txt_Oper.Text)
            If X_Sugg_Ope And Not Dgv_Ope.Visible Then
                Call Carica_Nomi()
                Dgv_Ope.Visible = True
            Else
                Call Carica_Nomi()
            End If
            X_Last_Chr = txt_Oper.Text
            Ultimo = X_Last_Chr.Length - 1
            X_Last_Chr = X_Last_Chr.Substring(Ultimo, 1)
        End If
        ' Slot 0 is overwritten with Txt_Call.Text when Assegna_Insert runs on save.
        X_Ins_New(0) = txt_Oper.Text
    End Sub

    Private Sub txt_FM_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_FM.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim KeyAsc As Short = Asc(e.KeyChar)
        ' Enter moves focus to Cmb_Country only when a value is present. Only O and Y are
        ' accepted, and the box is emptied first so it holds one letter.
        If KeyAsc = 13 And txt_FM.TextLength > 0 Then   ' nella casella si va capo 
            KeyAsc = 0
            Cmb_Country.Focus()
        ElseIf KeyAsc = 79 Or KeyAsc = 89 Then     ' NO YES
            txt_FM.Text = ""
            e.KeyChar = Chr(KeyAsc)
        Else
            KeyAsc = 0
            e.KeyChar = Chr(KeyAsc)
        End If
    End Sub

    Private Sub txt_FM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_FM.TextChanged
    End Sub

    Private Sub txt_Qth_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Qth.KeyPress
    End Sub

    Private Sub txt_Qth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Qth.TextChanged
    End Sub

    Private Sub Txt_Call_TextChanged(sender As Object, e As System.EventArgs) Handles Txt_Call.TextChanged
        X_Ins_New(0) = Trim(Txt_Call.Text)
    End Sub

    Private Sub Dgv_Ope_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Ope.CellClick


        ' Guards against a click on an empty grid, which has no current row to read.
        If Dgv_Ope.RowCount < 1 Then
            Exit Sub
        End If
        Dim xV(2) As String

        For c = 0 To 1
            xV(c) = Dgv_Ope.CurrentRow.Cells(c).Value.ToString()
        Next
        ' Setting txt_Oper.Text fires txt_Oper_TextChanged, which reloads the grid before it is
        ' hidden here.
        txt_Oper.Text = xV(0)
        txt_FM.Text = xV(1)
        Dgv_Ope.Visible = False
        Cmb_Country.Focus()

    End Sub

    Private Sub Dgv_Ope_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Ope.CellContentClick

    End Sub

    Private Sub Tim_Rit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Rit.Tick
        ' Disabled on the first tick, so the timer acts as a one-shot delay for hiding the grid.
        Tim_Rit.Enabled = False
        Dgv_Ope.Visible = False
    End Sub

    Private Sub Cmb_Country_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Country.KeyPress

    End Sub

    Private Sub Cmb_Country_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmb_Country.SelectedIndexChanged

    End Sub

    Private Sub Txt_Locat_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Locat.KeyPress

    End Sub

    Private Sub Txt_Locat_TextChanged(sender As Object, e As System.EventArgs) Handles Txt_Locat.TextChanged

    End Sub

    Private Sub Txt_Ema_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Ema.KeyPress

    End Sub

    Private Sub Txt_Ema_TextChanged(sender As Object, e As System.EventArgs) Handles Txt_Ema.TextChanged


    End Sub
#End Region
End Class

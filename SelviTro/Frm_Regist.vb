' Registers a callsign for the current year. The user types a callsign, and the form looks it up
' first among the enabled DIR_ATT entries and then in DIR_HUNT. It shows the operator data it
' finds, or unlocks the fields for manual entry, then writes the result into TAB_REGI. Each query
' comes from Crea_Sql, which fills the shared X_Sql array by index; the caller builds a new X_Cmd
' over one of the two connections, opening it only if it is closed. Methods report failure through
' the shared X_Error flag, and the form cannot close normally until a save succeeds.
Imports System.Data.SqlServerCe
Imports System.Drawing.Drawing2D

Public Class Frm_Regist
    ''' <summary>
    ''' Book_1.sdf holds DIR_HUNT. Sysarex_Att.sdf holds every other table used here.
    ''' </summary>
    Dim X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Only Btn_Reg_Click sets this, after a successful save, and nothing resets it here.
    ''' </summary>
    Dim X_Esci As Boolean = False
    ''' <summary>
    ''' Both position pairs receive the same coordinates in LocationChanged; X_Pos_Form_X/Y is also
    ''' the position Legge_Pos falls back on when its query returns no rows.
    ''' </summary>
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer

    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    Dim X_Form_Num As Integer = 1

    ''' <summary>
    ''' Shared by every database method; each one replaces it with a new command before executing,
    ''' so no command carries over between calls.
    ''' </summary>
    Dim X_Cmd As SqlCeCommand
    Dim X_Cer_Reg As String
    ''' <summary>
    ''' Set by Legge_Dir to the ABIL_ATT value of a DIR_ATT match or to "N" for a DIR_HUNT match;
    ''' when nothing matches it keeps its previous value.
    ''' </summary>
    Dim X_Code_A As String

    Private Sub Frm_Regist_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Frm_Regist_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Cancelling here blocks both the title-bar close button and Me.Close. The End statement
        ' used by Btn_Exi and Tim_Close stops the application without passing through this
        ' handler.
        If X_Esci = False Then e.Cancel = True

    End Sub

    Private Sub Frm_Regist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub Frm_Regist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Checking a radio button raises its CheckedChanged handler, which sets X_Lang_Value,
        ' shows that button's marker picture and applies the strings. If X_Lang_Value holds none
        ' of these five offsets, no button is checked.
        Select Case X_Lang_Value

            Case 0
                Rdb_Ita.Checked = True

            Case 1000
                Rdb_Eng.Checked = True

            Case 2000
                Rdb_Fra.Checked = True

            Case 3000
                Rdb_Esp.Checked = True

            Case 4000
                Rdb_Ted.Checked = True

        End Select

        ' Strings are applied here as well because a radio handler runs only when the Checked
        ' state actually changes.
        Call Assegna_Img()
        Call Assegna_Stringhe()


        ' ''----Caricamento ComboBox------------

        Call Carica_Cmb()

        ' Salva_Regis later saves this label's text as DATE_REG, so the stored date is the one
        ' from form load, not the time of saving.
        Lbl_Data.Text = X_Data_Utc

    End Sub

    ''' <summary>
    ''' Copies every new position into the form's fields and into the shared
    ''' X_Agg_Pos_X/X_Agg_Pos_Y.
    ''' </summary>
    Private Sub Frm_Regist_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

        ' ''--- Quando il form cambia posizione--
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y

        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub

    ''--Sfumatura del form


    Private Sub Frm_Regist_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' Paints a vertical gradient, orange at the top and yellow at Me.Height, over a rectangle
        ' the size of the whole form; without X_Color the default background stays.
        If X_Color = True Then
            Dim x_clr_1 As Color = Color.Orange
            Dim x_clr_2 As Color = Color.Yellow
            Dim linGrBrush As New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), x_clr_1, x_clr_2)

            e.Graphics.FillRectangle(linGrBrush, 0, 0, Me.Width, Me.Height)
            linGrBrush.Dispose()

        End If

    End Sub
    ''' <summary>
    ''' Forces a full repaint on resize so the gradient's end point follows the new height.
    ''' </summary>
    Private Sub Frm_Regist_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()

    End Sub

    Private Sub btn_Find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find.Click


        ' Texts shorter than five characters are ignored. Btn_Reg_Click applies the same minimum
        ' to Lbl_Call_R, so nothing can be saved until a search of at least five characters has
        ' run.
        If txt_Find.TextLength < 5 Then
            Exit Sub
        End If

        ' Once a search starts, the timer whose Tick ends the application is stopped, so it only
        ' limits how long the form may sit unused.
        Tim_Close.Enabled = False


        X_Error = False

        Call Legge_Dir()

        ' X_Error True means neither table had the callsign: the new-registration message is shown
        ' and the data fields are unlocked for manual input, starting with the operator name.
        If X_Error = True Then

            Lbl_Call_R.Text = txt_Find.Text
            txt_Find.Text = ""
            ' Resource key example: with X_Lang_Value 1000 the key is "String1364"; Str adds a
            ' leading space to positive numbers, which Trim removes.
            lbl_Reg_Avv.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(364 + X_Lang_Value)))
            Btn_Reg.Enabled = True

            Txt_Oper.ReadOnly = False
            Txt_Gen.ReadOnly = False
            Cmb_Coun.Enabled = True
            Txt_Locat.ReadOnly = False
            Txt_Ema.ReadOnly = False
            Txt_Oper.Focus()

        Else
            ' The typed text replaces the CALL value that Legge_Dir copied from the row, and
            ' txt_Find is emptied for the next search.
            Lbl_Call_R.Text = txt_Find.Text
            txt_Find.Text = ""

            ' A found entry gets a two-line message and also enables Btn_Mod, so its personal data
            ' can be edited before registering.
            lbl_Reg_Avv.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(365 + X_Lang_Value))) & vbCr & _
                               My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(366 + X_Lang_Value)))
            Btn_Mod.Enabled = True
            Btn_Reg.Enabled = True
            Btn_Reg.Focus()

        End If


    End Sub

    Private Sub Btn_Reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Reg.Click


        ' Lbl_Call_R is filled only by a search, so this blocks saving before any callsign has
        ' been looked up.
        If Lbl_Call_R.Text.Length < 5 Then
            Exit Sub
        End If
        Call Salva_Regis()
        ' On failure the form stays open and the close timer is left as it was.
        If X_Error = True Then
            Exit Sub
        End If


        Tim_Close.Stop()

        ' X_Esci must be set before Me.Close, or FormClosing would cancel the close.
        X_Backup = True

        X_Esci = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, without raising FormClosing, so the X_Esci guard
    ''' does not apply.
    ''' </summary>
    Private Sub Btn_Exi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exi.Click

        End

    End Sub

    ''' <summary>
    ''' Hides this form while Frm_Pers_Dat edits the callsign's data modally. It then reruns the
    ''' search with the same callsign, so the fields show the edited values when the form reappears.
    ''' </summary>
    Private Sub Btn_Mod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Mod.Click

        Me.Visible = False

        Frm_Pers_Dat.txt_Rice.Text = Lbl_Call_R.Text
        Frm_Pers_Dat.ShowDialog()

        txt_Find.Text = Lbl_Call_R.Text
        Call btn_Find_Click(sender, e)

        Me.Visible = True

    End Sub

    ''' <summary>
    ''' Writes SQL text into the X_Sql slot whose index equals X_Sc and leaves every other slot
    ''' untouched. Callers must call it before building a command from that slot, and an index with
    ''' no Case here leaves its slot unchanged.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)

        Select Case X_Sc

            Case 0

                X_Sql(0) = "SELECT * FROM DIR_HUNT WHERE CALL = @CALL "

            Case 1

                X_Sql(1) = "SELECT * FROM DIR_ATT "
                ' A callsign counts as found in DIR_ATT only if ABIL_ATT is 'Y' and YEAR_ABIL
                ' equals X_Year. The year is concatenated into the text, not passed as a
                ' parameter.
                X_Sql(1) &= "WHERE ABIL_ATT = 'Y' "
                X_Sql(1) &= "AND CALL = @CALL "
                X_Sql(1) &= "AND YEAR_ABIL = " & X_Year


            Case 2   '' Inserimento

                ' With no WHERE clause, this update writes the registration into every row of
                ' TAB_REGI; X_Year is concatenated into the text as in case 1.
                X_Sql(2) = "UPDATE TAB_REGI SET "

                X_Sql(2) &= "CALL_REG = @CALL_REG,"
                X_Sql(2) &= "OPER_REG = @OPER_REG,"

                X_Sql(2) &= "GEN_MF = @GEN_MF,"
                X_Sql(2) &= "COUNTRY = @COUNTRY,"
                X_Sql(2) &= "DATE_REG = @DATE_REG,"
                X_Sql(2) &= "EMAIL = @EMAIL,"
                X_Sql(2) &= "ABI_YEAR = " & X_Year

            Case 3   '' Azzeramento campi Registrazione in Tab_Regi

                ' Resets the columns that case 2 writes, again on every row: empty strings, '0'
                ' for DATE_REG and 0 for ABI_YEAR.
                X_Sql(3) = "UPDATE TAB_REGI SET "

                X_Sql(3) &= "CALL_REG = '',"
                X_Sql(3) &= "OPER_REG = '',"
                X_Sql(3) &= "GEN_MF = '',"
                X_Sql(3) &= "COUNTRY = '',"
                X_Sql(3) &= "DATE_REG = '0',"
                X_Sql(3) &= "EMAIL = '',"
                X_Sql(3) &= "ABI_YEAR = 0"


            Case 4

            Case 5

            Case 6
            Case 7

                X_Sql(7) = "SELECT * FROM TAB_OPE WHERE NOME = @NOME"


            Case 17

                ' Lists each country name once, sorted, and skips rows whose CANCELLATO is
                ' anything other than 'N'.
                X_Sql(17) = "SELECT DISTINCT NAME FROM TAB_DXCC WHERE CANCELLATO = 'N' ORDER BY NAME"

        End Select



    End Sub

    ''' <summary>
    ''' Labels are read from resources named "String" plus a base number plus X_Lang_Value, so each
    ''' language's strings sit 1000 numbers apart; for example, Btn_Reg with offset 2000 reads
    ''' "String2182". This also resets lbl_Reg_Avv to its starting message, replacing any search
    ''' message when the language changes.
    ''' </summary>
    Private Sub Assegna_Stringhe()

        Me.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(180 + X_Lang_Value)))
        lbl_Titolo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(180 + X_Lang_Value)))
        lbl_Call.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(183 + X_Lang_Value)))
        Lbl_Op.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value)))
        lbl_Reg_Avv.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(179 + X_Lang_Value)))
        Lbl_D.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(101 + X_Lang_Value)))
        Rdb_Ita.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(13 + X_Lang_Value)))
        Rdb_Eng.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(14 + X_Lang_Value)))
        Rdb_Fra.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(18 + X_Lang_Value)))
        Rdb_Esp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(19 + X_Lang_Value)))
        Rdb_Ted.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(181 + X_Lang_Value)))
        Btn_Exi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(116 + X_Lang_Value)))
        Btn_Reg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(182 + X_Lang_Value)))
        Btn_Mod.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(186 + X_Lang_Value)))

    End Sub
    Private Sub Assegna_Img()

        btn_Find.Image = My.Resources.Resources.Find_04

        ''--Definizione Immagini cambio Lingua----
        Pic_It.Image = My.Resources.Resources._248
        Pic_En.Image = My.Resources.Resources._223
        Pic_Fr.Image = My.Resources.Resources._227
        Pic_Sp.Image = My.Resources.Resources._281
        Pic_Te.Image = My.Resources.Resources._81

    End Sub

    ''' <summary>
    ''' Fills Cmb_Coun from TAB_DXCC in Sysarex_Att.sdf. Items are appended without clearing, so a
    ''' second call would list every name twice.
    ''' </summary>
    Private Sub Carica_Cmb()
        Call Crea_Sql(17)

        X_Cmd = New SqlCeCommand(X_Sql(17), X_Con_Dbg)

        Dim RGen As SqlCeDataReader

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        RGen = X_Cmd.ExecuteReader

        While RGen.Read

            Cmb_Coun.Items.Add(RGen("NAME").ToString)

        End While

    End Sub

    ''' <summary>
    ''' X_Error starts True and any matching row clears it. If several rows match, the last one read
    ''' fills the fields. DIR_ATT in Sysarex_Att.sdf is tried first; DIR_HUNT in Book_1.sdf only when
    ''' DIR_ATT has no enabled row.
    ''' </summary>
    Private Sub Legge_Dir()
        X_Error = True

        Call Crea_Sql(1)

        X_Cmd = New SqlCeCommand(X_Sql(1), X_Con_Dbg)
        ' The callsign is trimmed before matching; txt_Find_KeyPress already limits it to digits
        ' and uppercase letters.
        X_Cmd.Parameters.AddWithValue("@CALL", Trim(txt_Find.Text))

        Dim rGen As SqlCeDataReader

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        rGen = X_Cmd.ExecuteReader

        While rGen.Read
            Lbl_Call_R.Text = rGen("CALL").ToString
            Txt_Oper.Text = rGen("OPER").ToString
            Txt_Gen.Text = rGen("GEN_MF").ToString
            ' The e-mail column is EMAIL_ATT in DIR_ATT but EMAIL in DIR_HUNT.
            Txt_Ema.Text = rGen("EMAIL_ATT").ToString
            Cmb_Coun.Text = rGen("COUNTRY").ToString
            Txt_Locat.Text = rGen("LOCATOR").ToString
            ' The query returns only rows with ABIL_ATT = 'Y', so X_Code_A becomes "Y" here.
            X_Code_A = rGen("ABIL_ATT").ToString
            X_Error = False

        End While
        ''--------Non Abilitato -- Cerco in HUNT--
        If X_Error = True Then
            Call Crea_Sql(0)

            X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbl)
            X_Cmd.Parameters.AddWithValue("@CALL", Trim(txt_Find.Text))

            Dim rHun As SqlCeDataReader

            If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()

            rHun = X_Cmd.ExecuteReader

            While rHun.Read
                Lbl_Call_R.Text = rHun("CALL").ToString
                Txt_Oper.Text = rHun("OPER").ToString
                Txt_Gen.Text = rHun("GEN_MF").ToString
                Txt_Ema.Text = rHun("EMAIL").ToString
                Txt_Locat.Text = rHun("LOCATOR").ToString
                Cmb_Coun.Text = rHun("COUNTRY").ToString
                ' A DIR_HUNT match is marked as not enabled.
                X_Code_A = "N"
                X_Error = False

            End While

        Else
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Saves the displayed data into TAB_REGI through statement 2. Any exception while building the
    ''' command, opening the connection or executing it becomes X_Error = True. Scrive_Dat_Ini runs
    ''' afterwards whether or not the update succeeded.
    ''' </summary>
    Private Sub Salva_Regis()


        ''--Preparo le Stringhe-------

        X_Error = False

        Call Crea_Sql(2)

        Try

            X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbg)
            X_Cmd.Parameters.AddWithValue("@CALL_REG", Trim(Lbl_Call_R.Text))
            X_Cmd.Parameters.AddWithValue("@OPER_REG", Trim(Txt_Oper.Text))
            X_Cmd.Parameters.AddWithValue("@GEN_MF", Trim(Txt_Gen.Text))
            X_Cmd.Parameters.AddWithValue("@COUNTRY", Trim(Cmb_Coun.Text))
            X_Cmd.Parameters.AddWithValue("@DATE_REG", Trim(Lbl_Data.Text))
            X_Cmd.Parameters.AddWithValue("@EMAIL", Trim(Txt_Ema.Text))

            If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

            X_Cmd.ExecuteNonQuery()

        Catch ex As Exception

            X_Error = True

        End Try

        Call Scrive_Dat_Ini()

    End Sub

    ''' <summary>
    ''' Clears the registration columns with statement 3. Errors from opening the connection or
    ''' executing are not caught here and reach the caller.
    ''' </summary>
    Public Sub Azzera_Regis()
        Call Crea_Sql(3)
        X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()
    End Sub

    Public Sub Controllo_Anno()

    End Sub
    ''' <summary>
    ''' Moves the form to the POS_X/POS_Y values of the last row returned by X_Sql(10). The column
    ''' text is converted to Integer implicitly, so a non-numeric value raises an exception.
    ''' </summary>
    Private Sub Legge_Pos()

        Dim Rgen As SqlCeDataReader
        Dim Primo_Avvio As Boolean = True

        Call Crea_Sql(10)

        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        Rgen = X_Cmd.ExecuteReader

        While Rgen.Read

            X_Pos_Form_X = (Rgen("POS_X").ToString)
            X_Pos_Form_Y = (Rgen("POS_Y").ToString)

        End While
        Rgen.Close()

        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)

    End Sub

    ''' <summary>
    ''' Runs the statement in X_Sql(11) against Sysarex_Att.sdf without any parameters from the
    ''' form.
    ''' </summary>
    Private Sub Salva_Pos()


        ''--Preparo le Stringhe-------
        Call Crea_Sql(11)

        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)


        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        X_Cmd.ExecuteNonQuery()


    End Sub

    ''' <summary>
    ''' Each key is uppercased, then only digits, A–Z and Backspace (when there is text to delete)
    ''' pass. Anything else is replaced with Chr(0), which the box does not insert.
    ''' </summary>
    Private Sub txt_Find_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Find.KeyPress


        e.KeyChar = UCase(e.KeyChar)

        Dim X_Asc_Txt As Short = Asc(e.KeyChar)

        ' A zero cannot be the first character.
        If ((e.KeyChar) = "0") And (txt_Find.TextLength = 0) Then X_Asc_Txt = 0 : e.KeyChar = Chr(X_Asc_Txt) : Exit Sub
        ' Escape (27) and code 1 are swallowed.
        If X_Asc_Txt = 27 Or X_Asc_Txt = 1 Then X_Asc_Txt = 0 : e.KeyChar = Chr(X_Asc_Txt) : Exit Sub
        ' Enter with text starts the search directly, as if btn_Find had been clicked.
        If X_Asc_Txt = 13 And txt_Find.TextLength > 0 Then X_Asc_Txt = 0 : e.KeyChar = Chr(X_Asc_Txt) : Call btn_Find_Click(sender, e) : Exit Sub


        If X_Asc_Txt = 8 And txt_Find.TextLength > 0 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub
        If X_Asc_Txt > 47 And X_Asc_Txt < 58 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub
        If X_Asc_Txt > 64 And X_Asc_Txt < 91 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub


        X_Asc_Txt = 0
        e.KeyChar = Chr(X_Asc_Txt)

    End Sub

    Private Sub txt_Find_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Find.TextChanged

        X_Cer_Reg = txt_Find.Text

    End Sub

    Private Sub Rdb_Esp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Esp.CheckedChanged

        ' CheckedChanged also fires on the button that becomes unchecked; this test makes only the
        ' newly checked button act. The other four handlers follow the same pattern with their own
        ' offset and marker.
        If Rdb_Esp.Checked = True Then

            X_Lang_Value = 3000

            Pic_It_Col.Visible = False
            Pic_En_Col.Visible = False
            Pic_Fr_Col.Visible = False
            Pic_Es_Col.Visible = True
            Pic_Te_Col.Visible = False
            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Fra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Fra.CheckedChanged

        If Rdb_Fra.Checked = True Then

            X_Lang_Value = 2000

            Pic_It_Col.Visible = False
            Pic_En_Col.Visible = False
            Pic_Fr_Col.Visible = True
            Pic_Es_Col.Visible = False
            Pic_Te_Col.Visible = False

            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Eng_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Eng.CheckedChanged

        If Rdb_Eng.Checked = True Then

            X_Lang_Value = 1000
            Pic_It_Col.Visible = False
            Pic_En_Col.Visible = True
            Pic_Fr_Col.Visible = False
            Pic_Es_Col.Visible = False
            Pic_Te_Col.Visible = False
            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Ita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Ita.CheckedChanged

        If Rdb_Ita.Checked = True Then

            X_Lang_Value = 0

            Pic_It_Col.Visible = True
            Pic_En_Col.Visible = False
            Pic_Fr_Col.Visible = False
            Pic_Es_Col.Visible = False
            Pic_Te_Col.Visible = False

            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Ted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Ted.CheckedChanged

        If Rdb_Ted.Checked = True Then

            X_Lang_Value = 4000
            Pic_It_Col.Visible = False
            Pic_En_Col.Visible = False
            Pic_Fr_Col.Visible = False
            Pic_Es_Col.Visible = False
            Pic_Te_Col.Visible = True
            Call Assegna_Stringhe()
        End If
    End Sub

    ''' <summary>
    ''' Ends the application when the timer fires. btn_Find_Click disables it and Btn_Reg_Click
    ''' stops it, so it can fire only before any search has started.
    ''' </summary>
    Private Sub Tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Close.Tick
        End
    End Sub

    Private Sub Txt_Oper_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Oper.KeyDown

    End Sub

    ''' <summary>
    ''' Accepts uppercase A–Z, single spaces, Backspace when there is text, and seven listed
    ''' extended character codes; any other key becomes Chr(0).
    ''' </summary>
    Private Sub Txt_Oper_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Oper.KeyPress

        e.KeyChar = UCase(e.KeyChar)

        Dim X_Asc_Txt As Short = Asc(e.KeyChar)

        If X_Asc_Txt = 8 And Txt_Oper.TextLength > 0 Then X_Asc_Txt = 0 : Exit Sub

        ' Enter with at least two characters looks up the operator and moves focus to Txt_Gen.
        ' That focus change raises LostFocus, which runs Controllo_Operatore a second time.
        If X_Asc_Txt = 13 And Txt_Oper.TextLength > 1 Then X_Asc_Txt = 0 : Call Controllo_Operatore() : Txt_Gen.Focus() : Exit Sub

        ' A space is accepted only when the text's last character is not a space, so the name
        ' cannot start with one or hold two in a row. The check uses the end of the text, not the
        ' caret position.
        If X_Asc_Txt = 32 And Txt_Oper.TextLength > 0 Then

            If Txt_Oper.Text.Substring(Txt_Oper.TextLength - 1, 1) = " " Then
                X_Asc_Txt = 0
                e.KeyChar = Chr(X_Asc_Txt)
                Exit Sub
            Else
                e.KeyChar = Chr(X_Asc_Txt)
                Exit Sub
            End If

        End If


        If X_Asc_Txt = 204 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub
        If X_Asc_Txt = 217 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub
        If X_Asc_Txt = 192 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub
        If X_Asc_Txt = 210 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub
        If X_Asc_Txt = 200 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub
        If X_Asc_Txt = 201 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub
        If X_Asc_Txt = 199 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub

        If X_Asc_Txt > 64 And X_Asc_Txt < 91 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub

        X_Asc_Txt = 0
        e.KeyChar = Chr(X_Asc_Txt)


    End Sub

    ''' <summary>
    ''' Leaving the box always refreshes Txt_Gen, which ends up empty unless TAB_OPE has a row whose
    ''' NOME matches.
    ''' </summary>
    Private Sub Txt_Oper_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Oper.LostFocus

        Call Controllo_Operatore()

    End Sub

    Private Sub Txt_Oper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Oper.TextChanged


    End Sub

    ''' <summary>
    ''' Delete, Escape and Backspace are suppressed, so the field's character can be replaced
    ''' through KeyPress but not removed.
    ''' </summary>
    Private Sub Txt_Gen_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Gen.KeyDown

        Select Case e.KeyCode
            Case Is = Keys.Delete
                e.SuppressKeyPress = True
                Exit Sub
            Case Is = Keys.Escape
                e.SuppressKeyPress = True
                Exit Sub
            Case Is = Keys.Back
                e.SuppressKeyPress = True
                Exit Sub
        End Select

    End Sub

    Private Sub Txt_Gen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Gen.KeyPress

        e.KeyChar = UCase(e.KeyChar)

        Dim X_Asc_Txt As Short = Asc(e.KeyChar)

        If X_Asc_Txt = 13 And Txt_Gen.TextLength > 0 Then X_Asc_Txt = 0 : Cmb_Coun.Focus() : Exit Sub

        ' Only O or Y (codes 79 and 89, after uppercasing) are accepted. The box is emptied first,
        ' so typing leaves it holding just that character.
        If X_Asc_Txt = 79 Or X_Asc_Txt = 89 Then Txt_Gen.Text = "" : e.KeyChar = Chr(X_Asc_Txt) : Exit Sub

        X_Asc_Txt = 0
        e.KeyChar = Chr(X_Asc_Txt)

    End Sub

    Private Sub Txt_Gen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Gen.TextChanged

    End Sub

    ''' <summary>
    ''' The allowed character depends on the current length, not the caret position. Positions 1–2
    ''' take A–Z, 3–4 take digits and 5–6 take A–Z, so "AB12CD" can be typed but "A1" cannot. From
    ''' six characters on, only Enter and Backspace pass.
    ''' </summary>
    Private Sub Txt_Locat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Locat.KeyPress

        e.KeyChar = UCase(e.KeyChar)


        Dim X_Asc_Txt As Short = Asc(e.KeyChar)

        If X_Asc_Txt = 13 And Txt_Locat.TextLength > 0 Then X_Asc_Txt = 0 : e.KeyChar = Chr(X_Asc_Txt) : Txt_Ema.Focus() : Exit Sub
        If X_Asc_Txt = 8 And Txt_Locat.TextLength > 0 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub


        Select Case Txt_Locat.TextLength

            Case Is = 0, 1
                If X_Asc_Txt > 64 And X_Asc_Txt < 91 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub

            Case Is = 2, 3
                If X_Asc_Txt > 47 And X_Asc_Txt < 58 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub

            Case Is = 4, 5
                If X_Asc_Txt > 64 And X_Asc_Txt < 91 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub
        End Select
        X_Asc_Txt = 0
        e.KeyChar = Chr(X_Asc_Txt)

    End Sub

    Private Sub Txt_Locat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Locat.TextChanged

    End Sub

    Private Sub Txt_Ema_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Ema.KeyPress


    End Sub

    Private Sub Txt_Ema_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Ema.TextChanged

    End Sub

    ''' <summary>
    ''' Looks up the trimmed operator name in TAB_OPE and copies GEN_COD into Txt_Gen. The box is
    ''' cleared first, so no match leaves it empty; with several matches, the last row read wins.
    ''' </summary>
    Private Sub Controllo_Operatore()

        Txt_Gen.Text = ""

        Call Crea_Sql(7)

        X_Cmd = New SqlCeCommand(X_Sql(7), X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@NOME", Trim(Txt_Oper.Text))

        Dim Rgen As SqlCeDataReader

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        Rgen = X_Cmd.ExecuteReader

        While Rgen.Read
            Txt_Gen.Text = Rgen("GEN_COD").ToString
        End While

    End Sub

    Private Sub Cmb_Coun_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cmb_Coun.KeyDown

    End Sub

    ''' <summary>
    ''' Uppercases typed characters, and Enter with text jumps to Txt_Ema. Other keys are not
    ''' filtered here, unlike the other input boxes.
    ''' </summary>
    Private Sub Cmb_Coun_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Coun.KeyPress

        e.KeyChar = UCase(e.KeyChar)


        Dim X_Asc_Txt As Short = Asc(e.KeyChar)

        If X_Asc_Txt = 13 And Cmb_Coun.Text.Length > 0 Then X_Asc_Txt = 0 : e.KeyChar = Chr(X_Asc_Txt) : Txt_Ema.Focus() : Exit Sub

        If X_Asc_Txt = 8 And Cmb_Coun.Text.Length > 0 Then e.KeyChar = Chr(X_Asc_Txt) : Exit Sub

    End Sub

    ''' <summary>
    ''' Picking a country from the list moves focus to the locator box, while Enter in KeyPress goes
    ''' straight to e-mail.
    ''' </summary>
    Private Sub Cmb_Coun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Coun.SelectedIndexChanged
        Txt_Locat.Focus()

    End Sub

    ''' <summary>
    ''' Each flag picture checks its radio button, which then runs that button's language handler.
    ''' </summary>
    Private Sub Pic_It_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_It.Click
        Rdb_Ita.Checked = True

    End Sub

    Private Sub Pic_En_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_En.Click
        Rdb_Eng.Checked = True

    End Sub

    Private Sub Pic_Fr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Fr.Click
        Rdb_Fra.Checked = True

    End Sub

    Private Sub Pic_Sp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Sp.Click
        Rdb_Esp.Checked = True

    End Sub

    Private Sub Pic_Te_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Te.Click
        Rdb_Ted.Checked = True

    End Sub


End Class

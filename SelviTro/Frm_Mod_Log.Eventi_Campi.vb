' Filters keyboard input for the fields of the log-entry form and reacts to combo selections by
' reading reference data from a SQL Server Compact database over the shared X_Con_Dbg connection.
' KeyPress handlers upper-case each key, then let it through, discard it by swapping in a null
' character, or on Enter move focus to the next field (Txt_Annul to txt_Oper to txt_FM to
' Dtp_Data_M, Txt_Locat to Cmb_Coun to btn_Sav). Selection handlers call Crea_Sql to fill a slot
' of X_Sql, run it through X_Cmd_C, and copy the columns into labels, text boxes and X_Coun_Dat.
' While X_First is True, operator suggestions and the Carica_Point/Calcola_Score recalculation are
' skipped.
Imports System.Math
Imports System.Data.SqlServerCe

Partial Public Class Frm_Mod_Log
    Inherits System.Windows.Forms.Form

    Private Sub txt_Oper_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Oper.KeyPress
        ' Upper-casing first means lowercase letters fall into the 65 to 90 range tested below and
        ' are accepted as capitals; digits and other punctuation end up discarded.
        e.KeyChar = UCase(e.KeyChar)
        Dim bi_t As Int16
        Dim bo_t As Boolean
        bi_t = Asc(e.KeyChar)
        ' Backspace is only let through when there is text to delete; on an empty box it falls
        ' through every test below and is discarded.
        bo_t = (bi_t = 8 And txt_Oper.TextLength > 0)
        If bo_t = True Then             'backspace vs cancella
            ' Only the local code is cleared here, e.KeyChar is left untouched, so the backspace
            ' still reaches the text box.
            bi_t = 0
        Else
            ' Enter needs at least two characters before the operator is checked; with one or none
            ' it also falls to the final branch and is discarded.
            bo_t = (bi_t = 13 _
                   And txt_Oper.TextLength > 1)
            If bo_t = True Then         'invio
                bi_t = 0
                ' Controllo_Operatore runs before focus moves, so txt_FM receives focus only after
                ' the typed operator has been processed.
                Call Controllo_Operatore()
                txt_FM.Focus()
            Else
                ' A space is accepted only after existing text whose last character is not a
                ' space, so the field can never start with a space or hold two in a row; for "AB"
                ' a space passes, for "AB " it is dropped.
                bo_t = (bi_t = 32 And txt_Oper.TextLength > 0)
                If bo_t = True Then
                    bo_t = (txt_Oper.Text.Substring(txt_Oper.TextLength - 1, 1) = " ")
                    If bo_t = True Then
                        bi_t = 0
                        e.KeyChar = Chr(bi_t)
                    Else
                        e.KeyChar = Chr(bi_t)
                    End If
                Else
                    ' This chain of tests keeps a fixed set of character codes that the code marks
                    ' as accented vowels, then plain capital letters; every other code becomes
                    ' Chr(0), which discards the key.
                    bo_t = (bi_t = 204)         'vocale accentata
                    If bo_t = True Then
                        e.KeyChar = Chr(bi_t)
                    Else
                        bo_t = (bi_t = 217)
                        If bo_t = True Then     'vocale accentata
                            e.KeyChar = Chr(bi_t)
                        Else
                            bo_t = (bi_t = 192)     'vocale accentata
                            If bo_t = True Then
                                e.KeyChar = Chr(bi_t)
                            Else
                                bo_t = (bi_t = 210)     'vocale accentata
                                If bo_t = True Then
                                    e.KeyChar = Chr(bi_t)
                                Else
                                    bo_t = (bi_t = 200)     'vocale accentata
                                    If bo_t = True Then
                                        e.KeyChar = Chr(bi_t)
                                    Else
                                        bo_t = (bi_t = 201)
                                        If bo_t = True Then
                                            e.KeyChar = Chr(bi_t)
                                        Else
                                            bo_t = (bi_t = 199)
                                            If bo_t = True Then
                                                e.KeyChar = Chr(bi_t)
                                            Else
                                                bo_t = (bi_t > 64 And bi_t < 91)
                                                If bo_t = True Then
                                                    e.KeyChar = Chr(bi_t)
                                                Else
                                                    bi_t = 0
                                                    e.KeyChar = Chr(bi_t)
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hiding Dgv_Name is deferred to the Tim_Rit tick rather than done here, so a click on the
    ''' suggestion grid, which itself takes focus from txt_Oper, can still reach Dgv_Name_CellClick
    ''' while the grid is visible.
    ''' </summary>
    Private Sub txt_Oper_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Oper.LostFocus
        Call Controllo_Operatore()
        Tim_Rit.Enabled = True
    End Sub

    ''' <summary>
    ''' Suggestions appear only once at least two characters are typed and X_Sugg_Ope is on;
    ''' shortening the text to one character or none hides the grid, while with X_Sugg_Ope off the
    ''' grid's visibility is left as it was.
    ''' </summary>
    Private Sub txt_Oper_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Oper.TextChanged
        If X_First = False Then
            If txt_Oper.TextLength > 1 Then
                If X_Sugg_Ope = True Then
                    Dgv_Name.Visible = True
                    ' Show_Nomi is called on every change while the conditions hold, so the grid
                    ' is refreshed per keystroke.
                    Call Show_Nomi()
                End If
            Else
                Dgv_Name.Visible = False
            End If
        End If
    End Sub

    Private Sub txt_FM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_FM.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim bi_t As Int16
        Dim bo_t As Boolean
        bi_t = Asc(e.KeyChar)
        ' Enter advances to the date picker only when the field already holds a value.
        bo_t = (bi_t = 13 And txt_FM.TextLength > 0)
        If bo_t = True Then             'invio
            bi_t = 0
            Dtp_Data_M.Focus()
        Else
            ' After upper-casing, only O or Y (typed in either case) is accepted; the box is
            ' emptied first, so it always holds a single character, the last one typed.
            bo_t = (bi_t = 79 Or bi_t = 89)
            If bo_t = True Then
                txt_FM.Text = ""
                e.KeyChar = Chr(bi_t)
            Else
                ' Everything else, backspace included, is discarded, so the value can be replaced
                ' but never erased from the keyboard.
                bi_t = 0
                e.KeyChar = Chr(bi_t)
            End If
        End If
    End Sub

    Private Sub txt_FM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_FM.TextChanged

    End Sub

    ''' <summary>
    ''' Delete, Escape and Backspace are suppressed at KeyDown, which also stops a KeyPress for
    ''' them, so the Y/N field cannot be emptied by keyboard.
    ''' </summary>
    Private Sub Txt_Annul_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Annul.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                e.SuppressKeyPress = True
            Case Keys.Escape
                e.SuppressKeyPress = True
            Case Keys.Back
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub Txt_Annul_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Annul.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim bi_t As Int16
        Dim bo_t As Boolean
        bi_t = Asc(e.KeyChar)
        ' Enter leaves for txt_Oper only once a value is present.
        bo_t = (bi_t = 13 And Txt_Annul.TextLength > 0)
        If bo_t = True Then             'invio
            bi_t = 0
            txt_Oper.Focus()
        Else
            ' Same single-character replacement as txt_FM, but with N or Y as the accepted
            ' letters.
            bo_t = (bi_t = 78 Or bi_t = 89)
            If bo_t = True Then      'Y/N
                Txt_Annul.Text = ""
                e.KeyChar = Chr(bi_t)
            Else
                bi_t = 0
                e.KeyChar = Chr(bi_t)
            End If
        End If
    End Sub

    Private Sub Txt_Annul_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Annul.TextChanged
        ' Only an exact "Y" switches to the warning look and sets X_Riprist; anything else,
        ' including an empty box, restores the normal colours and clears X_Riprist.
        If Txt_Annul.Text = "Y" Then
            Txt_Annul.BackColor = Color.Red
            lbl_Avvisa.ForeColor = Color.Red
            lbl_Avvisa.BackColor = Color.Yellow
            ' The resource key is built from a base number offset by X_Lang_Value; Str puts a
            ' leading space before positive numbers, hence Trim. With X_Lang_Value = 2, Str(69)
            ' gives " 69" and the key becomes "String69".
            lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(67 + X_Lang_Value)))
            X_Riprist = True
        Else
            Txt_Annul.BackColor = Color.PowderBlue
            lbl_Avvisa.ForeColor = Color.Blue
            lbl_Avvisa.BackColor = Color.White
            ' Same key scheme with base 50, giving the normal message for the current language
            ' offset.
            lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(50 + X_Lang_Value)))
            X_Riprist = False
        End If
    End Sub

    Private Sub txt_Qth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Qth.KeyPress
    End Sub

    Private Sub txt_Qth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Qth.TextChanged
    End Sub

    Private Sub Txt_Locat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Locat.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim bi_t As Int16
        Dim bo_t As Boolean
        bi_t = Asc(e.KeyChar)
        ' The Enter test reads the length of txt_Rice, not Txt_Locat, so focus moves to Cmb_Coun
        ' only when txt_Rice holds more than two characters.
        bo_t = (bi_t = 13 And txt_Rice.TextLength > 2)
        If bo_t = True Then         'invio
            bi_t = 0
            e.KeyChar = Chr(bi_t)
            Cmb_Coun.Focus()
        Else
            bo_t = (bi_t = 8)
            If bo_t = True Then         'backspace
                e.KeyChar = Chr(bi_t)
            Else
                ' The character allowed depends on its position: two letters, two digits, two
                ' letters; from the seventh position on every key is discarded, so the field holds
                ' at most six characters. Typing "JN45" then "7" drops the 7, because position 4
                ' needs a letter.
                Select Case Txt_Locat.TextLength        'text
                    Case 0
                        bo_t = (bi_t > 64 And bi_t < 91)
                        If bo_t = True Then
                            e.KeyChar = Chr(bi_t)
                        Else
                            bi_t = 0
                            e.KeyChar = Chr(bi_t)
                        End If
                    Case 1
                        bo_t = (bi_t > 64 And bi_t < 91)
                        If bo_t = True Then
                            e.KeyChar = Chr(bi_t)
                        Else
                            bi_t = 0
                            e.KeyChar = Chr(bi_t)
                        End If
                    Case 2
                        bo_t = (bi_t > 47 And bi_t < 58)
                        If bo_t = True Then
                            e.KeyChar = Chr(bi_t)
                        Else
                            bi_t = 0
                            e.KeyChar = Chr(bi_t)
                        End If
                    Case 3
                        bo_t = (bi_t > 47 And bi_t < 58)
                        If bo_t = True Then
                            e.KeyChar = Chr(bi_t)
                        Else
                            bi_t = 0
                            e.KeyChar = Chr(bi_t)
                        End If
                    Case 4
                        bo_t = (bi_t > 64 And bi_t < 91)
                        If bo_t = True Then
                            e.KeyChar = Chr(bi_t)
                        Else
                            bi_t = 0
                            e.KeyChar = Chr(bi_t)
                        End If
                    Case 5
                        bo_t = (bi_t > 64 And bi_t < 91)
                        If bo_t = True Then
                            e.KeyChar = Chr(bi_t)
                        Else
                            bi_t = 0
                            e.KeyChar = Chr(bi_t)
                        End If
                    Case Else
                        bi_t = 0
                        e.KeyChar = Chr(bi_t)
                End Select
            End If
        End If
    End Sub

    Private Sub Txt_Locat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Locat.TextChanged

    End Sub

    Private Sub Txt_Note_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Note.KeyPress

    End Sub

    Private Sub Txt_Note_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Note.TextChanged

    End Sub

    Private Sub Txt_City_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_City.KeyPress

    End Sub

    Private Sub Txt_City_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_City.TextChanged

    End Sub

    Private Sub Txt_Sta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Sta.KeyPress

    End Sub

    Private Sub Txt_Sta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Sta.TextChanged

    End Sub

    Private Sub chk_Jol_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Jol.CheckedChanged

    End Sub

    ''' <summary>
    ''' Every key is discarded, so typing cannot change the band; only the mouse or keys that raise
    ''' no KeyPress, such as the arrows, change the selection.
    ''' </summary>
    Private Sub cmb_Banda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Banda.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim bi_t As Int16
        Dim bo_t As Boolean
        bi_t = Asc(e.KeyChar)
        bi_t = 0
        e.KeyChar = Chr(bi_t)
    End Sub

    Private Sub cmb_Banda_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Banda.SelectedIndexChanged
        Dim X_Qrg() As String
        ReDim X_Qrg(10)

        ' Pending window messages are processed before the query runs, so the combo redraws its
        ' new selection first.
        Application.DoEvents()
        ' Crea_Sql(13) fills X_Sql(13) with the band query, which is then run on the shared
        ' connection, opened here only if it is closed.
        Call Crea_Sql(13)
        X_Cmd_C = New SqlCeCommand(X_Sql(13), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim reader As SqlCeDataReader
        reader = X_Cmd_C.ExecuteReader
        ' Each row overwrites the same slots, so if several rows come back the last one wins;
        ' slots 1 to 8 hold one frequency per mode, while 0, 9 and 10 are never filled.
        While reader.Read()
            Lbl_Mh.Text = (reader("BAND_MHZ")).ToString
            X_Qrg(1) = (reader("CW_FREQ")).ToString
            X_Qrg(2) = (reader("SSB_FREQ")).ToString
            X_Qrg(3) = (reader("AM_FREQ")).ToString
            X_Qrg(4) = (reader("FM_FREQ")).ToString
            X_Qrg(5) = (reader("RTTY_FREQ")).ToString
            X_Qrg(6) = (reader("PSK_FREQ")).ToString
            X_Qrg(7) = (reader("FT4_FREQ")).ToString
            X_Qrg(8) = (reader("FT8_FREQ")).ToString
        End While
        reader.Close()
        X_Cmd_C.Dispose()

        ' The current mode selects which frequency goes into Txt_Qrg_K; the three PSK rates share
        ' slot 6. A mode not listed leaves Txt_Qrg_K unchanged, and if the query returned no rows
        ' the slot is Nothing and the box is cleared.
        Select Case Trim(cmb_Mod.Text)
            Case "SSB"
                Txt_Qrg_K.Text = X_Qrg(2)
            Case "AM"
                Txt_Qrg_K.Text = X_Qrg(3)
            Case "FM"
                Txt_Qrg_K.Text = X_Qrg(4)
            Case "CW"
                Txt_Qrg_K.Text = X_Qrg(1)
            Case "RTTY"
                Txt_Qrg_K.Text = X_Qrg(5)
            Case "PSK31"
                Txt_Qrg_K.Text = X_Qrg(6)
            Case "PSK64"
                Txt_Qrg_K.Text = X_Qrg(6)
            Case "PSK125"
                Txt_Qrg_K.Text = X_Qrg(6)
            Case "FT4"
                Txt_Qrg_K.Text = X_Qrg(7)
            Case "FT8"
                Txt_Qrg_K.Text = X_Qrg(8)
        End Select
        ' The points and the score depend on the band, so they are recomputed after each change
        ' once the form has finished its first load.
        If X_First = False Then
            Call Carica_Point()
            Call Calcola_Score()
        End If
        Txt_Qrg_K.Focus()
    End Sub

    Private Sub cmb_Mod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Mod.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim bi_t As Int16
        Dim bo_t As Boolean
        bi_t = Asc(e.KeyChar)
        bi_t = 0
        e.KeyChar = Chr(bi_t)
    End Sub

    Private Sub cmb_Mod_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Mod.SelectedIndexChanged
        Dim X_Prg As String = ""
        ' Crea_Sql(2) fills X_Sql(2) with a query whose PRG_YNM column is read below; as with the
        ' band query, the last row returned wins.
        Call Crea_Sql(2)         'select prg_n
        X_Cmd_C = New SqlCeCommand(X_Sql(2), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim reader As SqlCeDataReader
        reader = X_Cmd_C.ExecuteReader()
        While reader.Read()
            X_Prg = (reader("PRG_YNM")).ToString
        End While
        reader.Close()

        ' "N" highlights lbl_Pro in yellow and "Y" restores white; any other value, including an
        ' empty one when no row is returned, keeps the current colour.
        Select Case X_Prg
            Case "N"
                lbl_Pro.BackColor = Color.Yellow
            Case "Y"
                lbl_Pro.BackColor = Color.White
        End Select
        ' Points and score also depend on the mode, so they are recomputed here, again skipped
        ' during the first load.
        If X_First = False Then
            Call Carica_Point()
            Call Calcola_Score()
        End If
    End Sub

    Private Sub Lbl_Sp_Day_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl_Sp_Day.Click
    End Sub

    Private Sub Lbl_Sp_Day_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl_Sp_Day.TextChanged
    End Sub

    Private Sub Cmb_Coun_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Coun.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim bi_t As Int16
        Dim bo_t As Boolean
        bi_t = Asc(e.KeyChar)
        bi_t = 0
        e.KeyChar = Chr(bi_t)
    End Sub

    Private Sub Cmb_Coun_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cmb_Coun.MouseClick
    End Sub

    ''' <summary>
    ''' Reached both from a user selection and from Tim_cmb_Tick, which calls it directly to reload
    ''' the country data.
    ''' </summary>
    Private Sub Cmb_Coun_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Coun.SelectedIndexChanged
        Dim reader As SqlCeDataReader
        Dim X_Tip As String
        Call Crea_Sql(16)
        X_Cmd_C = New SqlCeCommand(X_Sql(16), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        reader = X_Cmd_C.ExecuteReader
        X_Tip = "_248"
        ' The country columns are written into the shared X_Coun_Dat array, slots 0 to 6, so other
        ' code reading the array sees the last row of the latest query.
        While reader.Read()
            X_Coun_Dat(0) = (reader("NAME")).ToString
            X_Coun_Dat(1) = (reader("IT_DEF")).ToString
            X_Coun_Dat(2) = (reader("CQ_DEF")).ToString
            X_Coun_Dat(3) = (reader("CONTIN")).ToString
            X_Coun_Dat(4) = (reader("CON_DES")).ToString
            X_Coun_Dat(5) = (reader("FLAG")).ToString
            X_Coun_Dat(6) = (reader("STATE")).ToString
        End While
        reader.Close()
        ' The flag name is read from the array after the loop, so when the query returns no rows
        ' it keeps the value left by an earlier selection.
        X_Tip = X_Coun_Dat(5)
        Txt_Sta.Text = X_Coun_Dat(6)

        Lbl_Flag.Text = X_Tip
        ' The FLAG value is used as the name of a resource object, whose image is shown in
        ' Pic_Qso.
        Pic_Qso.Image = My.Resources.Resources.ResourceManager.GetObject(X_Tip)
        btn_Sav.Focus()
    End Sub

    Private Sub Lbl_Y_Day_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl_Y_Day.Click
    End Sub

    Private Sub Lbl_Y_Day_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl_Y_Day.TextChanged
    End Sub

    Private Sub Dgv_Name_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Name.CellClick
        Dim X_Righe(2) As String
        Dim i As Integer
        ' Only the first two cells of the current row are copied: the operator into txt_Oper and
        ' the second value into txt_FM.
        If Dgv_Name.RowCount > 0 Then
            For i = 0 To 1
                X_Righe(i) = Dgv_Name.CurrentRow.Cells(i).Value.ToString
            Next
            txt_Oper.Text = X_Righe(0)
            txt_FM.Text = X_Righe(1)
            ' Hiding the grid after the assignments matters: setting txt_Oper.Text raises
            ' TextChanged, which can make the grid visible again through Show_Nomi, and this line
            ' hides it once more.
            Dgv_Name.Visible = False
        End If
        Dgv_Name.ClearSelection()
    End Sub

    Private Sub Dgv_Name_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Name.CellContentClick
    End Sub

    Private Sub Tim_Rit_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tim_Rit.Tick
        ' The timer is disabled first, so it works as a one-shot delay started by
        ' txt_Oper_LostFocus.
        Tim_Rit.Enabled = False
        Dgv_Name.Visible = False
    End Sub

    Private Sub tim_A_Ham_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tim_A_Ham.Tick
    End Sub

    Private Sub tim_A_Qrz_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tim_A_Qrz.Tick
    End Sub

    Private Sub Tim_Rit1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tim_Rit1.Tick
    End Sub

    Private Sub Tim_Rit2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tim_Rit2.Tick
    End Sub

    Private Sub Tim_cmb_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tim_cmb.Tick
        ' Disabling the timer before the call makes it fire only once per start, rerunning the
        ' country handler a single time.
        Tim_cmb.Enabled = False
        Call Cmb_Coun_SelectedIndexChanged(sender, e)
    End Sub
End Class

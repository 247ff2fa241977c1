' Builds a log file name from a looked-up entry and then saves the log, in two parallel variants
' chosen by X_Log_Tipe: 0 uses the *_Hu and Clh controls and the tag "HUN", 1 uses the *_At and Cl
' controls and the tag "ATT", and 2 does nothing. btn_Find_L_Click splits the typed text through
' Control_Strok, runs the lookup, enables the type combo and calls Nome_Log to compose the name.
' btn_Crea_Click then validates through Controllo_Errori_Log and, if no error is set, calls
' Salva_Log. The steps pass results through shared fields such as X_Error, X_Err_Num, X_Log_Cer,
' X_Stroke, X_Call_R and X_Log_Us, so each step depends on the values the previous one left
' behind.
Imports System.Data.SqlServerCe

Partial Public Class Frm_Crea_Log
    Inherits System.Windows.Forms.Form

    Private Sub btn_Crea_Click(sender As Object, e As EventArgs) Handles btn_Crea.Click
        ' Any non-empty text passes this check, although btn_Find_L_Click needs at least four
        ' characters before it enables this button.
        If (txt_Find_L.TextLength < 1) Then Exit Sub

        ' Resets the warning label to normal colours before validating.
        lbl_Avv_At.BackColor = Color.White
        lbl_Avv_At.ForeColor = Color.Blue

        ' Assegna_Stringhe runs before Controllo_Errori_Log, which reports through X_Error and
        ' X_Err_Num.
        Assegna_Stringhe()
        Controllo_Errori_Log()

        If (X_Error = True) Then
            ' The flag is cleared at once so later runs start fresh. X_Err_Num picks the message
            ' and the control that gets focus. Codes other than 1, 2, 3, 4, 10 and 11 reach the
            ' Exit Sub below without a message.
            X_Error = False
            Select Case X_Err_Num
                Case 1
                    txt_Find_L.Enabled = True
                    btn_Find_L.Enabled = True

                    Select Case X_Log_Tipe
                        Case 0
                            ' Each message key is "String" plus a base number offset by
                            ' X_Lang_Value. Str puts a leading space before positive numbers, and
                            ' Trim removes it. For example, with X_Lang_Value 0 the keys are
                            ' "String237" and "String323", joined by Chr(13).
                            lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(237 + X_Lang_Value))) & Chr(13) _
                                        & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(323 + X_Lang_Value)))
                            'Colore dello sfondo e del testo
                            lbl_Avv_Hu.BackColor = Color.Yellow
                            lbl_Avv_Hu.ForeColor = Color.Red
                        Case 1
                            lbl_Avv_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(237 + X_Lang_Value))) & Chr(13) _
                                        & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(323 + X_Lang_Value)))
                            'Colore dello sfondo e del testo
                            lbl_Avv_At.BackColor = Color.Yellow
                            lbl_Avv_At.ForeColor = Color.Red
                        Case 2
                    End Select

                    ' Code 1 disables both Modif and Crea, so a new search is needed before
                    ' creating. Code 2 below re-enables Modif instead.
                    btn_Modif.Enabled = False
                    btn_Crea.Enabled = False

                    txt_Find_L.Focus()
                Case 2
                    txt_Find_L.Enabled = True
                    btn_Find_L.Enabled = True

                    Select Case X_Log_Tipe
                        Case 0
                            lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(290 + X_Lang_Value)))
                            'Colore dello sfondo e del testo
                            lbl_Avv_Hu.BackColor = Color.Yellow
                            lbl_Avv_Hu.ForeColor = Color.Red
                        Case 1
                            lbl_Avv_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(290 + X_Lang_Value)))
                            'Colore dello sfondo e del testo
                            lbl_Avv_At.BackColor = Color.Yellow
                            lbl_Avv_At.ForeColor = Color.Red
                        Case 2
                    End Select

                    btn_Modif.Enabled = True
                    txt_Find_L.Focus()
                Case 3
                    ' Codes 3, 4, 10 and 11 only show the message and move focus to the field to
                    ' correct. The search controls and buttons stay as they were.
                    lbl_Avv_At.BackColor = Color.Yellow
                    lbl_Avv_At.ForeColor = Color.Red
                    Select Case X_Log_Tipe
                        Case 0
                            Cmb_Tip_Clh.Focus()
                            lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(291 + X_Lang_Value)))
                        Case 1
                            lbl_Avv_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(291 + X_Lang_Value)))
                            Cmb_Tip_Cl.Focus()
                        Case 2
                    End Select

                    Exit Sub
                Case 4
                    lbl_Avv_At.BackColor = Color.Yellow
                    lbl_Avv_At.ForeColor = Color.Red
                    Select Case X_Log_Tipe
                        Case 0
                            lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(292 + X_Lang_Value)))
                            Txt_Find_R_Hu.Focus()
                        Case 1
                            lbl_Avv_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(292 + X_Lang_Value)))
                            Txt_Find_R_At.Focus()
                        Case 2
                    End Select
                    Exit Sub
                Case 10
                    lbl_Avv_At.BackColor = Color.Yellow
                    lbl_Avv_At.ForeColor = Color.Red
                    Select Case X_Log_Tipe
                        Case 0
                            lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(293 + X_Lang_Value)))
                            cmb_Band_Hu.Focus()
                        Case 1
                            lbl_Avv_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(293 + X_Lang_Value)))
                            cmb_Band.Focus()
                        Case 2
                    End Select
                    Exit Sub
                Case 11
                    lbl_Avv_At.BackColor = Color.Yellow
                    lbl_Avv_At.ForeColor = Color.Red
                    Select Case X_Log_Tipe
                        Case 0
                            lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(294 + X_Lang_Value)))
                            cmb_Mod_Hu.Focus()
                        Case 1
                            lbl_Avv_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(294 + X_Lang_Value)))
                            cmb_Mod.Focus()
                        Case 2
                    End Select
                    Exit Sub
            End Select
            Exit Sub
        End If

        ' Reached only when Controllo_Errori_Log set no error. After saving, X_Backup is set, and
        ' the form is cleared and then closed through its own button handlers, in that order.
        Salva_Log()

        X_Backup = True
        btn_Clear_Click(sender, e)
        btn_Esci_Click(sender, e)
    End Sub

    Private Sub btn_Modif_Click(sender As Object, e As EventArgs) Handles btn_Modif.Click
        ' Hides this form while Frm_Pers_Dat is shown modally with X_Log_Cer prefilled. The search
        ' then runs again so changes made there are reloaded.
        Me.Visible = False
        Frm_Pers_Dat.txt_Rice.Text = X_Log_Cer
        Frm_Pers_Dat.ShowDialog()
        Me.Visible = True

        btn_Find_L_Click(sender, e)
    End Sub

    Private Sub Btn_Mod_R_Hu_Click(sender As Object, e As EventArgs) Handles Btn_Mod_R_Hu.Click
        ' Same round trip as btn_Modif, but it prefills from Txt_Find_R_Hu and afterwards reruns
        ' Btn_Find_R_Hu_Click.
        Me.Visible = False
        Frm_Pers_Dat.txt_Rice.Text = Txt_Find_R_Hu.Text
        Frm_Pers_Dat.ShowDialog()
        Me.Visible = True

        Btn_Find_R_Hu_Click(sender, e)
    End Sub

    Private Sub btn_Find_L_Click(sender As Object, e As EventArgs) Handles btn_Find_L.Click
        ' Needs four or more characters. The Enter shortcut in txt_Find_L_KeyPress requires more
        ' than four.
        If (txt_Find_L.TextLength < 4) Then Exit Sub

        Dim X_Query, X_Call_Err As String
        Dim X_Read As SqlCeDataReader

        X_Call_Err = ""

        'Leggo l'operatore responsabile della riserva
        Control_Strok(Trim(txt_Find_L.Text))

        ' After Control_Strok, the parts are read from X_Call_R, indexed 0 to X_Stroke_Num.
        Select Case X_Log_Tipe
            Case 0
                If (X_Stroke = True) Then
                    ' With a "/" in the text, each part is tried in turn, and the loop stops at
                    ' the first one Legge_Hunters finds (X_Error False). Otherwise only part 0 is
                    ' looked up.
                    For H As Integer = 0 To X_Stroke_Num
                        X_Log_Cer = X_Call_R(H)
                        Legge_Hunters()
                        If (X_Error = False) Then Exit For
                    Next
                Else
                    X_Log_Cer = Trim(X_Call_R(0))
                    Legge_Hunters()
                End If

                ' When no part was found, Btn_Qr_Click is tried per part, stopping at the first
                ' with X_Err_Qrz False. Only the single-part case shows a message and stops on
                ' failure. The multi-part case carries on to Controllo_Att_Cacc either way.
                If (X_Error = True) Then
                    'Ricerco il call rice in QRZ per capire se è valido o se ho sbagliato a digitare
                    If (X_Stroke = True) Then
                        For H As Integer = 0 To X_Stroke_Num
                            X_Log_Cer = X_Call_R(H)
                            Btn_Qr_Click(sender, e)
                            If (X_Err_Qrz = False) Then Exit For
                        Next
                    Else
                        X_Log_Cer = X_Call_R(0)
                        Btn_Qr_Click(sender, e)

                        If (X_Err_Qrz = True) Then
                            lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(295 + X_Lang_Value)))
                            Exit Sub
                        End If
                    End If
                Else
                    ' A "1" in X_Log_Us(3) enlarges the warning label and swaps Pan_Stsp for
                    ' Pan_Res_H.
                    If (X_Log_Us(3) = "1") Then
                        lbl_Avv_Hu.Size = New System.Drawing.Size(226, 86)
                        Pan_Res_H.Visible = True
                        Pan_Stsp.Visible = False
                    End If
                    Cmb_Tip_Clh.Enabled = True
                    Cmb_Tip_Clh.Focus()
                End If

                ' Runs whether or not the lookup succeeded. If it sets X_Error, the flow stops
                ' with a two-line message, the search is re-enabled and focus moves to Clear.
                Controllo_Att_Cacc()

                If (X_Error = True) Then
                    Dim Avv_Te As String
                    Avv_Te = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(296 + X_Lang_Value))) & Chr(13) & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(297 + X_Lang_Value)))
                    lbl_Avv_Hu.Text = Avv_Te
                    X_Error = False
                    txt_Find_L.Enabled = True
                    btn_Find_L.Enabled = True
                    btn_Clear.Focus()
                    Exit Sub
                End If

                ' Parameterised LIKE on X_QH_Str(1), with Nothing replaced by an empty string.
                ' Without wildcards in the value it matches the name as a whole.
                X_Query = "SELECT NOME,GEN_COD,LANG_VAL FROM TAB_OPE WHERE NOME LIKE @Nome "
                X_Cmd = New SqlCeCommand(X_Query, X_Con_Dbg)
                X_Cmd.Parameters.AddWithValue("@Nome", If(X_QH_Str(1), ""))

                If (X_Con_Dbg.State = ConnectionState.Closed) Then X_Con_Dbg.Open()

                X_Read = X_Cmd.ExecuteReader

                ' Each row overwrites the label, so only the last row's GEN_COD remains.
                Do While X_Read.Read
                    Lbl_Gen_Lh.Text = X_Read.Item("GEN_COD").ToString
                Loop
                X_Read.Close()
            Case 1
                If (X_Stroke = True) Then
                    For H As Integer = 0 To X_Stroke_Num
                        X_Log_Cer = X_Call_R(H)
                        Legge_Attiv()
                        If (X_Error = False) Then Exit For
                    Next
                Else
                    ' In mode 1, the single-part case looks up the whole trimmed text rather than
                    ' X_Call_R(0).
                    X_Log_Cer = Trim(txt_Find_L.Text)
                    Legge_Attiv()
                End If

                If (X_Error = False) Then
                    ' Checked only when the entry was found. An "N" in X_Log_Us(9) blocks the
                    ' search with a message. Otherwise a "Y" in X_Log_Us(13) enlarges the label
                    ' and shows Pan_Res_A.
                    If (X_Log_Us(9) = "N") Then
                        lbl_Avv_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(298 + X_Lang_Value)))
                        txt_Find_L.Enabled = True
                        btn_Find_L.Enabled = True
                        txt_Find_L.Focus()
                        Exit Sub
                    ElseIf (X_Log_Us(13) = "Y") Then
                        lbl_Avv_At.Size = New System.Drawing.Size(226, 86)
                        Pan_Res_A.Visible = True
                    End If
                    Cmb_Tip_Cl.Enabled = True
                    Cmb_Tip_Cl.Focus()
                End If

                ' Lookup failure shows a message, clears the flag and re-enables the search for
                ' another try.
                If (X_Error = True) Then
                    lbl_Avv_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(299 + X_Lang_Value)))
                    X_Error = False
                    txt_Find_L.Enabled = True
                    btn_Find_L.Enabled = True
                    txt_Find_L.Focus()
                    Exit Sub
                End If

            Case 2
        End Select

        ' Reached by the success paths of modes 0 and 1, and directly in mode 2. It composes the
        ' file name and unlocks Modif and Crea.
        Nome_Log()

        btn_Modif.Enabled = True
        btn_Crea.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears the form and returns to the choice panel, resetting X_Log_Tipe to 0 and unchecking
    ''' both radio buttons.
    ''' </summary>
    Private Sub Btn_Ind_Click(sender As Object, e As EventArgs) Handles Btn_Ind.Click
        btn_Clear_Click(sender, e)

        Pan_Scelta.Visible = True
        Pan_Find.Visible = False
        X_Log_Tipe = 0
        Btn_Ind.Enabled = False
        Pan_Hunt.Visible = False
        Pan_Att.Visible = False
        Rdb_Att.Checked = False
        Rdb_Hun.Checked = False
    End Sub

    Private Sub Btn_Cont_Click(sender As Object, e As EventArgs) Handles Btn_Cont.Click
        ' Shows the panels for the selected mode. Mode 2 only hides the choice panel.
        Pan_Scelta.Visible = False
        Btn_Ind.Enabled = True

        Select Case X_Log_Tipe
            Case 0
                Pan_Hunt.Visible = True
                Pan_Find.Visible = True
            Case 1
                Pan_Att.Visible = True
                Pan_Find.Visible = True
            Case 2
        End Select
    End Sub

    Private Sub txt_Find_L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Find_L.KeyPress
        Dim X_Asc As Short

        ' The key is upper-cased first, so the letter range below only needs A–Z.
        e.KeyChar = UCase(e.KeyChar)
        X_Asc = Asc(e.KeyChar)

        ' Backspace is allowed only when there is text. On an empty box it falls through to the
        ' final Else and is discarded.
        If (X_Asc = 8) And (txt_Find_L.TextLength > 0) Then
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        ElseIf (X_Asc = 13) And (txt_Find_L.TextLength > 4) Then
            btn_Find_L_Click(sender, e)
            Exit Sub
        End If

        'Controllo su tutte le variabili
        If (X_Asc > 64) And (X_Asc < 91) Then
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        ElseIf (X_Asc > 47) And (X_Asc < 58) Then
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        ElseIf (X_Asc = 47) And (txt_Find_L.TextLength > 0) And (X_Last_Char <> "/") Then
            e.KeyChar = Chr(X_Asc)
            Exit Sub
        ElseIf (X_Asc = 92) And (txt_Find_L.TextLength > 0) And (X_Last_Char <> "/") Then
            ' A backslash is turned into "/" under the same conditions. For example, typing "\"
            ' after "AB1" gives "AB1/".
            X_Asc = 47
            e.KeyChar = Chr(X_Asc)
        Else
            ' Chr(0) cancels any other key.
            e.KeyChar = Chr(0)
            Exit Sub
        End If
    End Sub

    Private Sub txt_Find_L_TextChanged(sender As Object, e As EventArgs) Handles txt_Find_L.TextChanged
        ' Keeps X_Log_Cer, X_Last_Char and X_Stroke in step with the text. Emptying the box leaves
        ' their old values. For example, "AB1/P" gives X_Last_Char "P" and X_Stroke True.
        If (txt_Find_L.TextLength = 0) Then Exit Sub

        Dim X_Return As String
        Dim X_Char_Pos As Integer

        X_Log_Cer = Trim(txt_Find_L.Text)
        X_Return = Trim(txt_Find_L.Text)

        If (X_Return.Length <= 1) Then
            X_Last_Char = Trim(txt_Find_L.Text)
        Else
            X_Char_Pos = X_Return.Length - 1
            X_Last_Char = X_Return.Substring(X_Char_Pos, 1)
        End If

        If (InStr(X_Log_Cer, "/") <> 0) Then
            X_Stroke = True
        Else
            X_Stroke = False
        End If
    End Sub

    ''' <summary>
    ''' Fills both type combos from the same query that Crea_Sql(2) puts in X_Sql(2), column
    ''' MODE_CL. It then sets the shown text to resource key 48 plus X_Lang_Value, which need not
    ''' match any item.
    ''' </summary>
    Private Sub Carica_Cmb()
        Dim X_Read As SqlCeDataReader

        Crea_Sql(2)

        Cmb_Tip_Cl.Items.Clear()
        Cmb_Tip_Clh.Items.Clear()

        X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbg)

        If (X_Con_Dbg.State = ConnectionState.Closed) Then X_Con_Dbg.Open()

        X_Read = X_Cmd.ExecuteReader

        Do While X_Read.Read
            Cmb_Tip_Cl.Items.Add(X_Read.Item("MODE_CL").ToString)
            Cmb_Tip_Clh.Items.Add(X_Read.Item("MODE_CL").ToString)
        Loop
        X_Read.Close()

        Cmb_Tip_Cl.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(48 + X_Lang_Value)))
        Cmb_Tip_Clh.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(48 + X_Lang_Value)))
    End Sub

    ''' <summary>
    ''' Same pattern as Carica_Cmb for the band combos, using X_Sql(8) and column BANDA. No default
    ''' text is set.
    ''' </summary>
    Private Sub Carica_Cmb_BA()
        Dim X_Read As SqlCeDataReader

        Crea_Sql(8)

        cmb_Band.Items.Clear()
        cmb_Band_Hu.Items.Clear()

        X_Cmd = New SqlCeCommand(X_Sql(8), X_Con_Dbg)

        If (X_Con_Dbg.State = ConnectionState.Closed) Then X_Con_Dbg.Open()

        X_Read = X_Cmd.ExecuteReader

        Do While X_Read.Read
            cmb_Band.Items.Add(X_Read.Item("BANDA").ToString)
            cmb_Band_Hu.Items.Add(X_Read.Item("BANDA").ToString)
        Loop
        X_Read.Close()
    End Sub

    ''' <summary>
    ''' Same pattern for the mode combos, using X_Sql(9) and column MODE.
    ''' </summary>
    Private Sub Carica_Cmb_Mo()
        Dim X_Read As SqlCeDataReader

        Crea_Sql(9)

        cmb_Mod.Items.Clear()
        cmb_Mod_Hu.Items.Clear()

        X_Cmd = New SqlCeCommand(X_Sql(9), X_Con_Dbg)

        If (X_Con_Dbg.State = ConnectionState.Closed) Then X_Con_Dbg.Open()

        X_Read = X_Cmd.ExecuteReader

        Do While X_Read.Read
            cmb_Mod.Items.Add(X_Read.Item("MODE").ToString)
            cmb_Mod_Hu.Items.Add(X_Read.Item("MODE").ToString)
        Loop
        X_Read.Close()
    End Sub

    ''' <summary>
    ''' Shows X_Imp_Data(17) plus one in both counters. For example, "41" gives "42". CInt throws if
    ''' the stored value is not numeric.
    ''' </summary>
    Private Sub Conta_Log()
        Dim X_Cont_Log As Integer

        X_Cont_Log = CInt(X_Imp_Data(17))

        X_Cont_Log = X_Cont_Log + 1

        Lbl_Log_Num.Text = Trim(Str(X_Cont_Log))
        Lbl_Log_Num_H.Text = Trim(Str(X_Cont_Log))
    End Sub

    ''' <summary>
    ''' The name is the trimmed text, "_HUN_" or "_ATT_", X_Class_Nam, "_" and X_Year, with "/"
    ''' changed to "-". Mode 0 forces the class parts. For example, with text "AB1/P" and X_Cod_Cl
    ''' "MB", the name starts "AB1-P_HUN_MB11YN_".
    ''' </summary>
    Private Sub Nome_Log()
        Select Case X_Log_Tipe
            Case 0
                X_Cod_Ba = 1
                X_Cod_Po = 1
                X_Cod_Pr = "Y"
                X_Cod_Sp = "N"
                X_Class_Nam = X_Cod_Cl & X_Cod_Ba & X_Cod_Po & X_Cod_Pr & X_Cod_Sp
                X_Name_Log = Trim(txt_Find_L.Text) & "_" & "HUN" & "_" & X_Class_Nam + "_" & Trim(Str(X_Year))
                X_Name_Log = X_Name_Log.Replace("/", "-")
                Lbl_Lo_Nh.Text = X_Name_Log & ".log"
                Lbl_Dir_Hu.Text = X_Per_Logs & X_Name_Log & ".log"
            Case 1
                ' In mode 1 the Pr part is adjusted before joining: "F1" forces "N", and "MB"
                ' turns "Y" into "M". Other codes keep X_Cod_Pr as it is.
                If (X_Cod_Cl = "F1") Then
                    X_Cod_Pr = "N"
                End If
                If (X_Cod_Cl = "MB") Then
                    If (X_Cod_Pr = "Y") Then
                        X_Cod_Pr = "M"
                    End If
                End If

                X_Class_Nam = X_Cod_Cl & X_Cod_Ba & X_Cod_Po & X_Cod_Pr & X_Cod_Sp
                X_Name_Log = Trim(txt_Find_L.Text) & "_" & "ATT" & "_" & X_Class_Nam + "_" & Trim(Str(X_Year))
                X_Name_Log = X_Name_Log.Replace("/", "-")
                Lbl_Lo_Na.Text = X_Name_Log & ".log"
                Lbl_Dir.Text = X_Per_Logs & X_Name_Log & ".log"
            Case 2
        End Select
    End Sub

    ''' <summary>
    ''' Assumes failure first (X_Error True, X_Err_Num 1) and clears the flag only if the
    ''' Crea_Sql(1) query returns a row. Mode 0 reads EMAIL through X_Con_Dbl, and mode 1 reads
    ''' EMAIL_ATT through X_Con_Dbg.
    ''' </summary>
    Private Sub Legge_Resp()
        Dim X_Read As SqlCeDataReader
        Crea_Sql(1)

        X_Error = True
        X_Err_Num = 1

        Select Case X_Log_Tipe
            Case 0
                X_Cmd = New SqlCeCommand(X_Sql(1), X_Con_Dbl)

                If (X_Con_Dbl.State = ConnectionState.Closed) Then X_Con_Dbl.Open()

                X_Read = X_Cmd.ExecuteReader

                ' Each row overwrites X_Log_Us, so the last row wins.
                Do While X_Read.Read
                    X_Log_Us(0) = X_Read.Item("OPER").ToString
                    X_Log_Us(1) = X_Read.Item("GEN_MF").ToString
                    X_Log_Us(14) = X_Read.Item("EMAIL").ToString
                    X_Error = False
                Loop
                X_Read.Close()

                If (X_Error = False) Then
                    Lbl_Op_Re_Hu.Text = X_Log_Us(0)
                    Lbl_Gen_Re_Hu.Text = X_Log_Us(1)
                    Lbl_Ema_Re_Hu.Text = X_Log_Us(14)

                    ' On success, the find button is disabled and the text box made editable.
                    Btn_Find_R_Hu.Enabled = False
                    Txt_Find_R_Hu.ReadOnly = False
                Else
                    Exit Sub
                End If
            Case 1
                X_Cmd = New SqlCeCommand(X_Sql(1), X_Con_Dbg)

                If (X_Con_Dbg.State = ConnectionState.Closed) Then X_Con_Dbg.Open()

                X_Read = X_Cmd.ExecuteReader

                Do While X_Read.Read
                    X_Log_Us(0) = X_Read.Item("OPER").ToString
                    X_Log_Us(1) = X_Read.Item("GEN_MF").ToString
                    X_Log_Us(14) = X_Read.Item("EMAIL_ATT").ToString
                    X_Error = False
                Loop
                X_Read.Close()

                If (X_Error = False) Then
                    Lbl_Op_Re_At.Text = X_Log_Us(0)
                    Lbl_Gen_Re_At.Text = X_Log_Us(1)
                    Lbl_Ema_Re_At.Text = X_Log_Us(14)

                    Btn_Find_R_At.Enabled = False
                    Txt_Find_R_At.ReadOnly = False
                Else
                    ' On failure, X_Error and X_Err_Num stay set for the caller to report.
                    Exit Sub
                End If
            Case 2
        End Select
    End Sub
End Class

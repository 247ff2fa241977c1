' Reads a stored activator or hunter record into the shared X_Log_Us slots and the form's labels,
' checks a new log entry against lookup tables, and saves it. Each query runs by calling
' Crea_Sql(n) and then running X_Sql(n) as a SqlCeCommand on X_Con_Dbg, or on X_Con_Dbl for
' hunters. The connection is opened only when closed and is left open afterwards. The shared
' X_Error flag reports each outcome, X_Err_Num gives the reason for a failed check, and X_Log_Tipe
' (0 hunter, 1 activator, 2 SWL, set by the radio buttons) picks which group of controls is read
' and checked. Choosing a station class fills and enables the band and mode combos that the checks
' later look up.
Imports System.Data.SqlServerCe

Partial Public Class Frm_Crea_Log
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the activator record from X_Sql(0). X_Error starts True and is cleared only if the
    ''' reader returns at least one row. With several rows, each pass overwrites the slots, so the
    ''' last row's values are used.
    ''' </summary>
    Private Sub Legge_Attiv()

        Dim I As Integer
        ' Blanks slots 0 to 25 so that no value from an earlier read survives. X_Log_Us therefore
        ' needs at least 26 elements.
        For I = 0 To 25
            X_Log_Us(I) = ""
        Next
        Crea_Sql(0)
        Dim Dbc_Log_At As SqlCeDataReader
        X_Error = True


        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dbc_Log_At = X_Cmd.ExecuteReader
        While Dbc_Log_At.Read
            X_Log_Us(0) = Dbc_Log_At("OPER").ToString
            X_Log_Us(1) = Dbc_Log_At("GEN_MF").ToString
            X_Log_Us(2) = Dbc_Log_At("ID_INT").ToString
            X_Log_Us(3) = Dbc_Log_At("CODE_ATTIV").ToString
            X_Log_Us(4) = Dbc_Log_At("CODE_BAND").ToString
            X_Log_Us(5) = Dbc_Log_At("CODE_PROG").ToString
            X_Log_Us(6) = Dbc_Log_At("LOCATOR").ToString
            X_Log_Us(7) = Dbc_Log_At("CODE_ATT_DESC").ToString
            X_Log_Us(8) = Dbc_Log_At("COUNTRY").ToString
            X_Log_Us(9) = Dbc_Log_At("ABIL_ATT").ToString
            X_Log_Us(10) = Dbc_Log_At("FLAG_CODE").ToString
            X_Log_Us(11) = Dbc_Log_At("CODE_POINT").ToString
            ' Slot 12 reads CODE_PROG again, the same column as slot 5, and is later copied into
            ' X_Cod_Pr.
            X_Log_Us(12) = Dbc_Log_At("CODE_PROG").ToString
            X_Log_Us(13) = Dbc_Log_At("CODE_SPEC").ToString
            X_Log_Us(14) = Dbc_Log_At("EMAIL_ATT").ToString

            X_Error = False
        End While
        ' The reader is closed before the form uses the connection again.
        Dbc_Log_At.Close()
        If X_Error = False Then
            Lbl_Log_Ope.Text = X_Log_Us(0)
            Lbl_Gen_La.Text = X_Log_Us(1)
            Lbl_Id.Text = X_Log_Us(2)
            X_Cod_Att = X_Log_Us(3)
            X_Cod_Ba = X_Log_Us(4)
            Lbl_Prg_yn.Text = X_Log_Us(5)
            Txt_Loc_St.Text = X_Log_Us(6)

            Lbl_Cod_Fl.Text = X_Log_Us(10)
            ' The flag picture is looked up by a resource name equal to the FLAG_CODE text.
            ' ResourceManager.GetObject returns Nothing when no resource has that name, which
            ' leaves the picture empty.
            Pic_Flag_Log.Image = My.Resources.Resources.ResourceManager.GetObject(X_Log_Us(10))

            X_Cod_Po = X_Log_Us(11)
            X_Cod_Pr = X_Log_Us(12)
            X_Cod_Sp = X_Log_Us(13)
            Lbl_Ema_At.Text = X_Log_Us(14)
            Lbl_Sp_Iq_At.Text = X_Cod_Sp

        End If
        ' When no row was found, only the warning label is cleared. Otherwise the login search box
        ' and button are locked so the loaded operator cannot be swapped.
        If X_Error = True Then
            lbl_Avv_At.Text = ""   '  Messaggio

        Else
            btn_Find_L.Enabled = False
            txt_Find_L.Enabled = False

            ' The activity code picks how the responsible panel behaves. In case 1 the panel is
            ' disabled and the operator's own call, name and email are copied into the responsible
            ' fields. Cases 2 to 4 enable the panel and show the same resource message, and case 4
            ' also moves focus to the responsible search box. Cases 5 to 10 do nothing.
            Select Case X_Cod_Att
                Case 1
                    Pan_Res_A.Enabled = False
                    ' Resource names are built as "String" plus a number offset by X_Lang_Value.
                    ' With X_Lang_Value 0, Str(102) gives " 102", Trim removes the leading space,
                    ' and the key becomes "String102".
                    Lbl_Ope_Log.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(102 + X_Lang_Value)))

                    Txt_Find_R_At.Text = txt_Find_L.Text
                    Lbl_Op_Re_At.Text = Lbl_Log_Ope.Text
                    Lbl_Gen_Re_At.Text = Lbl_Gen_La.Text
                    Lbl_Ema_Re_At.Text = Lbl_Ema_At.Text

                Case 2 'Att  
                    Pan_Res_A.Enabled = True
                    Lbl_Ope_Log.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(47 + X_Lang_Value)))

                Case 3  'SWL
                    Pan_Res_A.Enabled = True
                    Lbl_Ope_Log.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(47 + X_Lang_Value)))


                Case 4  'Spec Att
                    Pan_Res_A.Enabled = True
                    Lbl_Ope_Log.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(47 + X_Lang_Value)))
                    Txt_Find_R_At.Focus()
                Case 5

                Case 6

                Case 7

                Case 8

                Case 9

                Case 10

            End Select

        End If
    End Sub
    ''' <summary>
    ''' Hunter counterpart of Legge_Attiv, reading X_Sql(0) on X_Con_Dbl. It uses different column
    ''' names (ID_HUNT, FLAG_COD, EMAIL) and also fills slot 15 from CODE_DXCC and slot 16 from
    ''' INDIR.
    ''' </summary>
    Private Sub Legge_Hunters()

        Dim I As Integer
        For I = 0 To 25
            X_Log_Us(I) = ""
        Next
        Crea_Sql(0)
        Dim Dbc_Log_Hu As SqlCeDataReader
        X_Error = True

        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dbc_Log_Hu = X_Cmd.ExecuteReader
        While Dbc_Log_Hu.Read
            X_Log_Us(0) = Dbc_Log_Hu("OPER").ToString
            X_Log_Us(1) = Dbc_Log_Hu("GEN_MF").ToString
            X_Log_Us(2) = Dbc_Log_Hu("ID_HUNT").ToString
            X_Log_Us(3) = Dbc_Log_Hu("CODE_ATTIV").ToString

            X_Log_Us(6) = Dbc_Log_Hu("LOCATOR").ToString

            X_Log_Us(8) = Dbc_Log_Hu("COUNTRY").ToString

            X_Log_Us(10) = Dbc_Log_Hu("FLAG_COD").ToString

            X_Log_Us(14) = Dbc_Log_Hu("EMAIL").ToString
            X_Log_Us(15) = Dbc_Log_Hu("CODE_DXCC").ToString
            X_Log_Us(16) = Dbc_Log_Hu("INDIR").ToString

            X_Error = False
        End While
        Dbc_Log_Hu.Close()
        ' Same outcome as Legge_Attiv with the test reversed: no row leaves X_Error True and only
        ' clears the warning label.
        If X_Error = True Then
            lbl_Avv_At.Text = ""   '  Messaggio

        Else
            Lbl_Log_Ope_H.Text = X_Log_Us(0)
            Lbl_Gen_Lh.Text = X_Log_Us(1)
            Lbl_Id_H.Text = X_Log_Us(2)
            X_Cod_Att = X_Log_Us(3)

            ' Slot 5 is never filled by this read, so Lbl_Prg_H receives the empty string left by
            ' the clearing loop.
            Lbl_Prg_H.Text = X_Log_Us(5)
            Txt_Loc_St_Hu.Text = X_Log_Us(6)

            Lbl_Cod_Fl.Text = X_Log_Us(10)
            Pic_Flag_Log.Image = My.Resources.Resources.ResourceManager.GetObject(X_Log_Us(10))

            Lbl_Ema_Hu.Text = X_Log_Us(14)

            btn_Find_L.Enabled = False
            txt_Find_L.Enabled = False


        End If
    End Sub
    ''' <summary>
    ''' Saves the log. Assegna_New runs first, then X_Sql(4), X_Sql(5) and X_Sql(12) are run in that
    ''' order as non-queries on X_Con_Dbg, each built by Crea_Sql just before it is used.
    ''' </summary>
    Private Sub Salva_Log()
        Assegna_New()

        Crea_Sql(4)
        X_Cmd = New SqlCeCommand(X_Sql(4), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()
        Crea_Sql(5)
        X_Cmd = New SqlCeCommand(X_Sql(5), X_Con_Dbg)  'LOG 
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()
        Crea_Sql(12)
        X_Cmd = New SqlCeCommand(X_Sql(12), X_Con_Dbg)  'SCELTA BAND
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()
        ' The log number is copied into X_Imp_Data(17) after the three statements have run and
        ' before the Cabrillo export is called.
        X_Imp_Data(17) = Lbl_Log_Num.Text

        ' Esporta tutto come cabrillo
        Frm_Exp_Log.Esporta_Cabrillo(2)
        Scrive_Int(X_Per_Logs, "log")
    End Sub
    ''' <summary>
    ''' Uses the flag the opposite way from the other readers: X_Error starts False and becomes True
    ''' when X_Sql(13) returns any row, so True here means a match exists.
    ''' </summary>
    Private Sub Controllo_Att_Cacc()
        Crea_Sql(13)
        Dim Dbc_Att As SqlCeDataReader
        X_Error = False

        X_Cmd = New SqlCeCommand(X_Sql(13), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dbc_Att = X_Cmd.ExecuteReader
        While Dbc_Att.Read
            X_Error = True
        End While
        Dbc_Att.Close()
    End Sub
    ''' <summary>
    ''' Runs the checks in stages and stops at the first failure, leaving X_Error True and X_Err_Num
    ''' at 1 (X_Sql(6) returned a row), 2 (operator call too short), 3 (unknown station class), 4
    ''' (responsible call too short), 10 (unknown band) or 11 (unknown mode). If every check passes,
    ''' X_Error ends False and X_Err_Num stays 0.
    ''' </summary>
    Private Sub Controllo_Errori_Log()
        '  Controllare i valori inseriti
        X_Error = False
        X_Err_Num = 0
        Crea_Sql(6)
        Dim Dbc_Controllo As SqlCeDataReader

        X_Cmd = New SqlCeCommand(X_Sql(6), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dbc_Controllo = X_Cmd.ExecuteReader
        While Dbc_Controllo.Read
            X_Error = True
            X_Err_Num = 1
        End While
        ' Any row returned by X_Sql(6) counts as error 1, and none of the field checks run.
        If X_Error = True Then Exit Sub


        Select Case X_Log_Tipe
            Case 0 'hun
                ' Calls shorter than two characters fail. For example, "K" is rejected and "K1"
                ' passes.
                If Lbl_Log_Ope_H.Text.Length < 2 Then
                    X_Error = True
                    X_Err_Num = 2
                    Exit Sub

                End If
            Case 1 'Att  
                If Lbl_Log_Ope.Text.Length < 2 Then
                    X_Error = True
                    X_Err_Num = 2
                    Exit Sub
                End If
            Case 2 'SWL
        End Select


        ' Controllo campi

        X_Error = True
        ' Controlla Categoria stazione
        Dim X_Sql_Class As String = ""
        ' X_Error was set True just above, and only a matching TAB_CLASS_MODE row clears it. The
        ' trimmed class text is passed as the @MODE_CL parameter, not joined into the SQL string.
        Dim X_Par_Class As String = ""
        Dim Dbc_Cat_Sta As SqlCeDataReader
        Select Case X_Log_Tipe
            Case 0 'hun
                X_Sql_Class = "SELECT * FROM TAB_CLASS_MODE WHERE MODE_CL = @MODE_CL"
                X_Par_Class = Trim(Cmb_Tip_Clh.Text)
            Case 1 'Att  
                X_Sql_Class = "SELECT * FROM TAB_CLASS_MODE WHERE MODE_CL = @MODE_CL"
                X_Par_Class = Trim(Cmb_Tip_Cl.Text)
            Case 2 'SWL
        End Select


        X_Cmd = New SqlCeCommand(X_Sql_Class, X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@MODE_CL", X_Par_Class)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dbc_Cat_Sta = X_Cmd.ExecuteReader
        While Dbc_Cat_Sta.Read
            X_Error = False
        End While

        ' Error 3 is set without Exit Sub. Skipping the Else block has the same effect, so the
        ' band and mode checks do not run.
        If X_Error = True Then
            X_Err_Num = 3
        Else

            Select Case X_Log_Tipe
                Case 0 'hun
                    If Pan_Res_H.Visible = True Then
                        ' This check runs only once Btn_Respo_Click has made the panel visible. It
                        ' accepts three characters, for example "AB1", while the search buttons
                        ' need at least four before they look anything up.
                        If Txt_Find_R_Hu.TextLength < 3 Then
                            X_Error = True
                            X_Err_Num = 4
                            Exit Sub
                        End If
                    End If

                Case 1 'Att  
                    If Pan_Res_A.Visible = True Then
                        If Txt_Find_R_At.TextLength < 3 Then
                            X_Error = True
                            X_Err_Num = 4
                            Exit Sub
                        End If
                    End If
                Case 2 'SWL
            End Select

            ' controllo codice banda
            Select Case X_Log_Tipe
                ' Each band check resets X_Error to True, so only a TAB_BAND row whose BANDA
                ' equals the combo text clears it. The hunter branch reads cmb_Band_Hu and the
                ' activator branch reads cmb_Band.
                Case 0 'hun
                    X_Error = True
                    Dim X_Sql_Band As String = "SELECT * FROM TAB_BAND WHERE BANDA = @BANDA"

                    Dim Dbc_Ban As SqlCeDataReader
                    X_Cmd = New SqlCeCommand(X_Sql_Band, X_Con_Dbg)
                    X_Cmd.Parameters.AddWithValue("@BANDA", cmb_Band_Hu.Text)
                    If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
                    Dbc_Ban = X_Cmd.ExecuteReader
                    While Dbc_Ban.Read
                        X_Error = False
                    End While

                    If X_Error = True Then
                        X_Err_Num = 10
                        Exit Sub
                    End If

                Case 1 'Att  
                    X_Error = True
                    Dim X_Sql_Band As String = "SELECT * FROM TAB_BAND WHERE BANDA = @BANDA"

                    Dim Dbc_Ban As SqlCeDataReader
                    X_Cmd = New SqlCeCommand(X_Sql_Band, X_Con_Dbg)
                    X_Cmd.Parameters.AddWithValue("@BANDA", cmb_Band.Text)
                    If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
                    Dbc_Ban = X_Cmd.ExecuteReader
                    While Dbc_Ban.Read
                        X_Error = False
                    End While

                    If X_Error = True Then
                        X_Err_Num = 10
                        Exit Sub
                    End If

                Case 2 'SWL
            End Select

            ' controllo Mode
            Select Case X_Log_Tipe
                ' Same pattern for the mode against TAB_MODE, with failure code 11. It is reached
                ' only when the class and band checks passed.
                Case 0 'hun
                    X_Error = True
                    Dim X_Sql_Mode As String = "SELECT * FROM TAB_MODE WHERE MODE = @MODE"

                    Dim Dbc_Mod As SqlCeDataReader
                    X_Cmd = New SqlCeCommand(X_Sql_Mode, X_Con_Dbg)
                    X_Cmd.Parameters.AddWithValue("@MODE", cmb_Mod_Hu.Text)
                    If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
                    Dbc_Mod = X_Cmd.ExecuteReader
                    While Dbc_Mod.Read
                        X_Error = False
                    End While
                    If X_Error = True Then
                        X_Err_Num = 11
                        Exit Sub
                    End If

                Case 1 'Att 
                    X_Error = True
                    Dim X_Sql_Mode As String = "SELECT * FROM TAB_MODE WHERE MODE = @MODE"

                    Dim Dbc_Mod As SqlCeDataReader
                    X_Cmd = New SqlCeCommand(X_Sql_Mode, X_Con_Dbg)
                    X_Cmd.Parameters.AddWithValue("@MODE", cmb_Mod.Text)
                    If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
                    Dbc_Mod = X_Cmd.ExecuteReader
                    While Dbc_Mod.Read
                        X_Error = False
                    End While
                    If X_Error = True Then
                        X_Err_Num = 11
                        Exit Sub
                    End If

                Case 2 'SWL
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Uppercases each key, then lets through only A to Z, 0 to 9, and Backspace when the box is
    ''' not empty. Enter runs the search only when the box already holds more than four characters:
    ''' with "AB12" Enter is dropped, with "AB123" it searches. Every other key, including a
    ''' Backspace on an empty box, is replaced with Chr(0).
    ''' </summary>
    Private Sub Txt_Find_R_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Find_R_Hu.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim I As Short = Asc(e.KeyChar)
        If I = 8 And Txt_Find_R_Hu.TextLength > 0 Then
            e.KeyChar = Chr(I)

        ElseIf I = 13 And Txt_Find_R_Hu.TextLength > 4 Then
            Call Btn_Find_R_Hu_Click(sender, e)

        ElseIf I > 64 And I < 91 Then
            e.KeyChar = Chr(I)

        ElseIf I > 47 And I < 58 Then ' numerico
            e.KeyChar = Chr(I)

        Else
            I = 0
            e.KeyChar = Chr(I)
        End If

    End Sub

    ''' <summary>
    ''' Keeps X_Resp_Cer equal to the trimmed box text on every edit, the same value
    ''' Btn_Find_R_Hu_Click sets before calling Legge_Resp.
    ''' </summary>
    Private Sub Txt_Find_R_Hu_TextChanged(sender As Object, e As EventArgs) Handles Txt_Find_R_Hu.TextChanged
        X_Resp_Cer = Trim(Txt_Find_R_Hu.Text)

    End Sub

    ''' <summary>
    ''' Every typed key is replaced with Chr(0), so the class can only be changed by choosing a list
    ''' item.
    ''' </summary>
    Private Sub Cmb_Tip_Cl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb_Tip_Cl.KeyPress
        Dim I As Short = Asc(e.KeyChar)
        I = 0
        e.KeyChar = Chr(I)
    End Sub

    ''' <summary>
    ''' On a class choice, reads X_Sql(3) and shows the class description and the PRG_YNM value,
    ''' keeping the last row if several match. Only on a match does it restyle the warning label,
    ''' call Assegna_Stringhe and Nome_Log, refill the band and mode combos, enable them and move
    ''' focus to the band.
    ''' </summary>
    Private Sub Cmb_Tip_Cl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Tip_Cl.SelectedIndexChanged
        Crea_Sql(3)
        X_Error = True
        Dim Dbc_Clas_St As SqlCeDataReader
        X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dbc_Clas_St = X_Cmd.ExecuteReader
        While Dbc_Clas_St.Read
            Lbl_Sect_Desc.Text = Dbc_Clas_St("DESC_CL").ToString
            X_Cod_Cl = Dbc_Clas_St("COD_CLASS").ToString
            Lbl_Prg_yn.Text = Dbc_Clas_St("PRG_YNM").ToString
            X_Error = False
        End While
        ' X_Cod_Pr is taken from the label before the no-match exit, so when no row matched it
        ' keeps whatever the label already showed.
        X_Cod_Pr = Trim(Lbl_Prg_yn.Text)
        If X_Error = True Then Exit Sub
        lbl_Avv_At.BackColor = Color.White
        lbl_Avv_At.ForeColor = Color.Blue

        ' assegnazioni
        Assegna_Stringhe()


        Nome_Log()

        Carica_Cmb_BA()
        cmb_Band.Enabled = True
        Carica_Cmb_Mo()
        cmb_Mod.Enabled = True
        cmb_Band.Focus()
    End Sub

    ''' <summary>
    ''' Typed keys are blocked here too, so the band comes only from the list filled by
    ''' Carica_Cmb_BA.
    ''' </summary>
    Private Sub cmb_Band_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Band.KeyPress
        Dim I As Short = Asc(e.KeyChar)
        I = 0
        e.KeyChar = Chr(I)
    End Sub

    Private Sub cmb_Band_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Band.SelectedIndexChanged
        ' The mode combo is already enabled by the class choice, so this only matters if something
        ' disabled it in between.
        cmb_Mod.Enabled = True

    End Sub

    Private Sub cmb_Mod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Mod.KeyPress
        Dim I As Short = Asc(e.KeyChar)
        I = 0
        e.KeyChar = Chr(I)
    End Sub

    Private Sub cmb_Mod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Mod.SelectedIndexChanged
    End Sub


    ''' <summary>
    ''' Clears the hunter's responsible fields and re-enables the search so a different responsible
    ''' call can be entered, then calls Nome_Log and moves focus to the search box.
    ''' </summary>
    Private Sub Btn_Camb_Hu_Click(sender As Object, e As EventArgs) Handles Btn_Camb_Hu.Click
        Btn_Find_R_Hu.Enabled = True
        Txt_Find_R_Hu.Text = ""
        Lbl_Op_Re_Hu.Text = ""
        Lbl_Gen_Re_Hu.Text = ""
        Lbl_Ema_Re_Hu.Text = ""
        Nome_Log()
        Txt_Find_R_Hu.Focus()

    End Sub

    Private Sub Rdb_Att_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Att.CheckedChanged
        ' CheckedChanged fires both for the radio button being unchecked and for the one being
        ' checked. The Checked test makes only the newly selected button act. The activator branch
        ' also hides Pan_Stsp, which the hunter branch does not.
        If Rdb_Att.Checked = True Then
            X_Log_Tipe = 1
            Pan_Stsp.Visible = False
            Call Btn_Cont_Click(sender, e)
            Nome_Log()
            txt_Find_L.Focus()
        End If
    End Sub
    Private Sub Rdb_Hun_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Hun.CheckedChanged
        If Rdb_Hun.Checked = True Then
            X_Log_Tipe = 0
            Call Btn_Cont_Click(sender, e)
            Nome_Log()
            txt_Find_L.Focus()
        End If

    End Sub
    ''' <summary>
    ''' SWL only records the type. No panel is set up, and the SWL branches in Controllo_Errori_Log
    ''' are empty.
    ''' </summary>
    Private Sub Rdb_Swl_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Swl.CheckedChanged
        If Rdb_Swl.Checked = True Then
            X_Log_Tipe = 2
        End If

    End Sub


    Private Sub Chb_Check_Hu_CheckedChanged(sender As Object, e As EventArgs) Handles Chb_Check_Hu.CheckedChanged

        ' The hunter and activator check boxes both write the same "Y"/"N" flag X_Ceck_Log, so the
        ' box toggled last decides its value.
        If Chb_Check_Hu.Checked = True Then
            X_Ceck_Log = "Y"
            Chb_Check_Hu.BackColor = Color.Salmon
        Else
            X_Ceck_Log = "N"
            Chb_Check_Hu.BackColor = Color.Transparent
        End If

    End Sub

    Private Sub Chb_Cart_Hu_CheckedChanged(sender As Object, e As EventArgs) Handles Chb_Cart_Hu.CheckedChanged
        ' Sets the "Y"/"N" flag X_Cart_Diff_Log and turns the box red while it is checked.
        If Chb_Cart_Hu.Checked = True Then
            X_Cart_Diff_Log = "Y"
            Chb_Cart_Hu.BackColor = Color.Red
        Else
            X_Cart_Diff_Log = "N"
            Chb_Cart_Hu.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub Chb_Check_At_CheckedChanged(sender As Object, e As EventArgs) Handles Chb_Check_At.CheckedChanged

        If Chb_Check_At.Checked = True Then
            X_Ceck_Log = "Y"
            Chb_Check_At.BackColor = Color.Salmon
        Else
            X_Ceck_Log = "N"
            Chb_Check_At.BackColor = Color.Transparent
        End If


    End Sub

    ' Hunters locazioni

    Private Sub Cmb_Tip_Clh_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Tip_Clh.SelectedIndexChanged
        ' Hunter version of the class choice. It runs the same X_Sql(3) query but fills
        ' Lbl_Sect_Desc_H and Lbl_Prg_H and enables cmb_Band_Hu and cmb_Mod_Hu, while still
        ' styling the shared lbl_Avv_At.
        Crea_Sql(3)
        X_Error = True
        Dim Dbc_Clas_Hu As SqlCeDataReader
        X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dbc_Clas_Hu = X_Cmd.ExecuteReader
        While Dbc_Clas_Hu.Read
            Lbl_Sect_Desc_H.Text = Dbc_Clas_Hu("DESC_CL").ToString
            X_Cod_Cl = Dbc_Clas_Hu("COD_CLASS").ToString
            Lbl_Prg_H.Text = Dbc_Clas_Hu("PRG_YNM").ToString
            X_Error = False
        End While
        X_Cod_Pr = Trim(Lbl_Prg_H.Text)
        If X_Error = True Then Exit Sub
        lbl_Avv_At.BackColor = Color.White
        lbl_Avv_At.ForeColor = Color.Blue

        ' assegnazioni
        Assegna_Stringhe()


        Nome_Log()


        Carica_Cmb_BA()
        cmb_Band_Hu.Enabled = True
        Carica_Cmb_Mo()
        cmb_Mod_Hu.Enabled = True
        cmb_Band_Hu.Focus()

    End Sub

    ''' <summary>
    ''' Same key filter as the hunter box: uppercase letters and digits, Backspace only when there
    ''' is text, and Enter searches only with more than four characters.
    ''' </summary>
    Private Sub Txt_Find_R_At_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Find_R_At.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim I As Short = Asc(e.KeyChar)
        If I = 8 And Txt_Find_R_At.TextLength > 0 Then
            e.KeyChar = Chr(I)

        ElseIf I = 13 And Txt_Find_R_At.TextLength > 4 Then
            Call Btn_Find_R_At_Click(sender, e)

        ElseIf I > 64 And I < 91 Then
            e.KeyChar = Chr(I)

        ElseIf I > 47 And I < 58 Then ' numerico
            e.KeyChar = Chr(I)

        Else
            e.KeyChar = Chr(0)
        End If

    End Sub

    Private Sub Txt_Find_R_At_TextChanged(sender As Object, e As EventArgs) Handles Txt_Find_R_At.TextChanged

    End Sub

    ''' <summary>
    ''' Needs at least four characters. Before Legge_Resp runs, the warning label shows a four-part
    ''' message built from resources 188 and 195 on one line, then 189 and 190 on separate lines.
    ''' With X_Lang_Value 0 these are "String188", "String195", "String189" and "String190". If the
    ''' lookup fails the text becomes resource 292, and unlike the hunter search the colours stay
    ''' white and blue.
    ''' </summary>
    Private Sub Btn_Find_R_At_Click(sender As Object, e As EventArgs) Handles Btn_Find_R_At.Click
        If Txt_Find_R_At.TextLength < 4 Then Exit Sub
        lbl_Avv_At.BackColor = Color.White
        lbl_Avv_At.ForeColor = Color.Blue

        Dim X_Tx As String = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(188 + X_Lang_Value))) +
            " " + My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(195 + X_Lang_Value))) +
            Environment.NewLine + My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(189 + X_Lang_Value))) +
            Environment.NewLine + My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(190 + X_Lang_Value)))


        lbl_Avv_At.Text = X_Tx
        ' The search reads X_Resp_Cer, which for the activator box is set only here because its
        ' TextChanged handler is empty.
        X_Resp_Cer = Trim(Txt_Find_R_At.Text)

        Legge_Resp()
        If X_Error = True Then lbl_Avv_At.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(292 + X_Lang_Value)))

    End Sub

    Private Sub Btn_Camb_At_Click(sender As Object, e As EventArgs) Handles Btn_Camb_At.Click
        Btn_Find_R_At.Enabled = True
        Txt_Find_R_At.Text = ""
        Lbl_Op_Re_At.Text = ""
        Lbl_Gen_Re_At.Text = ""
        Lbl_Ema_Re_At.Text = ""
        Nome_Log()
        Txt_Find_R_At.Focus()
    End Sub

    Private Sub Btn_Mod_R_At_Click(sender As Object, e As EventArgs) Handles Btn_Mod_R_At.Click
        ' Hides this form while Frm_Pers_Dat is shown modally with the searched call. When the
        ' dialog closes, the search runs again so the panel reflects any edits.
        Me.Visible = False
        Frm_Pers_Dat.txt_Rice.Text = Txt_Find_R_At.Text
        Frm_Pers_Dat.ShowDialog()
        Me.Visible = True

        Btn_Find_R_At_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Same four-character minimum as the activator search. A failed lookup shows resource 292 in
    ''' red on yellow, and a successful one restores white and blue and calls Assegna_Stringhe.
    ''' </summary>
    Private Sub Btn_Find_R_Hu_Click(sender As Object, e As EventArgs) Handles Btn_Find_R_Hu.Click
        If Txt_Find_R_Hu.TextLength < 4 Then Exit Sub
        X_Resp_Cer = Trim(Txt_Find_R_Hu.Text)
        Legge_Resp()
        If X_Error = True Then
            lbl_Avv_At.BackColor = Color.Yellow
            lbl_Avv_At.ForeColor = Color.Red
            lbl_Avv_At.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(292 + X_Lang_Value)))
        Else
            lbl_Avv_At.BackColor = Color.White
            lbl_Avv_At.ForeColor = Color.Blue
            Assegna_Stringhe()
        End If

    End Sub

    Private Sub Btn_Respo_Click(sender As Object, e As EventArgs) Handles Btn_Respo.Click

        ' The button is disabled after the first click, so the responsible panel is opened only
        ' once. Both the hunter and activator branches resize lbl_Avv_Hu to 226 by 86, and for SWL
        ' only the disabling happens.
        Btn_Respo.Enabled = False

        Select Case X_Log_Tipe
            Case 0
                Pan_Res_H.Visible = True
                lbl_Avv_Hu.Size = New Size(226, 86)
            Case 1
                Pan_Res_A.Visible = True
                lbl_Avv_Hu.Size = New Size(226, 86)
            Case 2

        End Select


    End Sub

End Class

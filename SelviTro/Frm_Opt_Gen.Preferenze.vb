' Loads and saves this form's general options in a SQL Server Compact database reached through the
' shared X_Con_Dbg connection, and puts translated captions on its controls. Each database step
' builds its statement with Crea_Sql(n), runs the text left in X_Sql(n) through X_Cmd, and opens
' the connection first only when it is closed. Stored preferences arrive as strings in X_Pref_Us,
' go out to the controls and global flags, and are copied into X_New_Pref. On save the controls
' are read back into X_New_Pref and written in up to two passes, then read again with Legge_Prefer
' so the form and flags match what was stored. Legge_Impost fills X_Imp_Data from the same query
' and derives the special-day, link and minimum-point values from it.
Imports System.Text
Imports System.Timers
Imports System.Data.SqlServerCe

Partial Public Class Frm_Opt_Gen
    Inherits System.Windows.Forms.Form

#Region "General sub"

    ' ==========================================================================================
    '   Procedure per Assegnare alle Stringhe della form lingua + frase (risorse OM_Gen_Lang)
    '   La chiave e' "String" + numero frase + valore lingua:
    '   0 Italiano, 1000 Inglese, 2000 Francese, 3000 Spagnolo, 4000 Tedesco
    ' ==========================================================================================
    Private Sub Assegna_Stringhe()  ' 
        ' With X_Lang_Value 1000 and phrase 25, Str gives " 1025" with a leading sign space, Trim
        ' removes it, and the key becomes "String1025". X_Lang_Value must already hold the chosen
        ' offset when this runs, or every caption comes out in the previous language.
        Me.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(25 + X_Lang_Value)))

        lbl_Tit_O.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(25 + X_Lang_Value)))
        Lbl_Lang.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(12 + X_Lang_Value)))
        lbl_Mod_P.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(32 + X_Lang_Value)))
        lbl_Ban_P.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(31 + X_Lang_Value)))
        lbl_Comm.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(75 + X_Lang_Value)))
        lbl_Avv_Op.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        Lbl_Abi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(218 + X_Lang_Value)))
        ' Two phrases are joined by a carriage return so the warning label shows them on two
        ' lines.
        Lbl_Avv_Q.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(278 + X_Lang_Value))) & Chr(13) & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(360 + X_Lang_Value)))
        Rdb_Ita.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(13 + X_Lang_Value)))
        Rdb_Eng.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(14 + X_Lang_Value)))
        Rdb_Fra.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(18 + X_Lang_Value)))
        Rdb_Esp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(19 + X_Lang_Value)))
        Rdb_Ted.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(181 + X_Lang_Value)))

        Chk_Call.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(213 + X_Lang_Value)))
        chk_Nomi_El.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(212 + X_Lang_Value)))
        Chk_Qso.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(214 + X_Lang_Value)))
        Chk_Back.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(215 + X_Lang_Value)))
        chk_Color.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(23 + X_Lang_Value)))

        Chb_Int.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(20 + X_Lang_Value)))
        Chb_Qrz_YN.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(216 + X_Lang_Value)))
        Chb_Ham_YN.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(217 + X_Lang_Value)))

        Btn_Exit.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))
        Btn_Save.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(16 + X_Lang_Value)))
        Btn_Clear.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(29 + X_Lang_Value)))
        ' The three panel buttons reuse the title phrase (25) and add a space and the panel
        ' number.
        Btn_Pan1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(25 + X_Lang_Value))) & " 1"
        Btn_Pan3.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(25 + X_Lang_Value))) & " 3"
        Btn_Pan2.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(25 + X_Lang_Value))) & " 2"
        Btn_Def.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(264 + X_Lang_Value)))
    End Sub

    ' ==============================================================    
    '     Procedura di lettura Pos_Form per Pannello principale
    '
    ' ==============================================================    
    Private Sub Legge_Pos()
        Dim Rd_Imp As SqlCeDataReader
        Dim XOk As Boolean = True

        ' The loop keeps POS_X and POS_Y from the last row. If the query returns no rows,
        ' X_Pos_Form_X and X_Pos_Form_Y keep what they held before, and the form moves there.
        Crea_Sql(10)
        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)

        ' The connection is opened only when it is closed, so an open shared connection is reused
        ' and is left open afterwards.
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        Rd_Imp = X_Cmd.ExecuteReader
        ' Finally closes the reader even when CInt throws on non-numeric text, so no open reader
        ' is left on the shared connection.
        Try
            While Rd_Imp.Read
                X_Pos_Form_X = CInt(Rd_Imp("POS_X").ToString)
                X_Pos_Form_Y = CInt(Rd_Imp("POS_Y").ToString)
            End While
        Finally
            Rd_Imp.Close()
        End Try

        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)

    End Sub
    ' ==============================================================    
    '    Salvataggio della posizione del PannelloOp
    '
    ' ==============================================================    
    Private Sub Salva_Pos()
        ' No values are passed here; whatever position is written comes entirely from the
        ' statement that Crea_Sql(11) builds.
        Crea_Sql(11)
        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        X_Cmd.ExecuteNonQuery()

    End Sub

    ' ==============================================================
    '     Lettura delle impostazioni del Contest
    ' ==============================================================
    Public Sub Legge_Impost()
        Dim Rd_Imp As SqlCeDataReader

        ' Uses the same statement as Legge_Prefer; contest settings and user preferences are
        ' columns of the rows it returns.
        Crea_Sql(0)
        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        Rd_Imp = X_Cmd.ExecuteReader
        ' X_Imp_Data slots follow the column order below, and Assegna_Imp reads slots 8, 9, 10,
        ' 11, 14, 26 and 27 by number, so the two must change together.
        While Rd_Imp.Read
            X_Imp_Data(0) = Rd_Imp("RST_SSB").ToString
            X_Imp_Data(1) = Rd_Imp("RST_DIG").ToString
            X_Imp_Data(2) = Rd_Imp("EMAIL_INFO").ToString
            X_Imp_Data(3) = Rd_Imp("EMAIL_PROG_INF").ToString
            X_Imp_Data(4) = Rd_Imp("WEB_PAGE").ToString
            X_Imp_Data(5) = Rd_Imp("WEB_PRG").ToString
            X_Imp_Data(6) = Rd_Imp("WEB_REG").ToString
            X_Imp_Data(7) = Rd_Imp("WEB_SEND_LOG").ToString
            X_Imp_Data(8) = Rd_Imp("SPECIAL_DAY_YN").ToString
            X_Imp_Data(9) = Rd_Imp("DATE_COD_SP_DAY").ToString
            X_Imp_Data(10) = Rd_Imp("QRZ_LINK").ToString
            X_Imp_Data(11) = Rd_Imp("HAMQTH_LINK").ToString
            X_Imp_Data(12) = Rd_Imp("TIME_INIT").ToString
            X_Imp_Data(13) = Rd_Imp("TIME_OUT").ToString
            X_Imp_Data(14) = Rd_Imp("SYSAREX_YEAR").ToString
            X_Imp_Data(15) = Rd_Imp("DAY_INI").ToString
            X_Imp_Data(16) = Rd_Imp("DAY_END").ToString
            X_Imp_Data(17) = Rd_Imp("LOG_NEW_NUM").ToString
            X_Imp_Data(18) = Rd_Imp("DATE_INI").ToString
            X_Imp_Data(19) = Rd_Imp("DATE_OUT").ToString

            X_Imp_Data(20) = Rd_Imp("WEB_AGG").ToString
            X_Imp_Data(21) = Rd_Imp("WEB_DOWN").ToString
            X_Imp_Data(22) = Rd_Imp("AGG_DB_NAME").ToString
            X_Imp_Data(23) = Rd_Imp("AGG_BOOK_NAME").ToString
            X_Imp_Data(24) = Rd_Imp("AGG_FI_YE").ToString
            X_Imp_Data(25) = Rd_Imp("AGG_FIL_SOFT").ToString

            X_Imp_Data(26) = Rd_Imp("AW_MIN_P_IT").ToString
            X_Imp_Data(27) = Rd_Imp("AW_MIN_P_EST").ToString

            ' Called once per row, so with several rows the derived values come from the last one;
            ' with no rows they are left untouched.
            Assegna_Imp()
        End While
        Rd_Imp.Close()
    End Sub
    ' ==============================================================
    '    Lettura Preferenze Generali 
    ' ==============================================================
    Public Sub Legge_Prefer()
        Dim Rd_Pref As SqlCeDataReader

        Crea_Sql(0)
        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        Rd_Pref = X_Cmd.ExecuteReader
        While Rd_Pref.Read

            ' Every slot holds the column as text. Flag columns are later treated as on only when
            ' they are exactly "Y", so any other text, including empty, means off.
            X_Pref_Us(0) = Rd_Pref("LANGUAGE_VALUE").ToString
            X_Pref_Us(1) = Rd_Pref("COLOR").ToString
            X_Pref_Us(2) = Rd_Pref("RST_SSB").ToString
            X_Pref_Us(3) = Rd_Pref("RST_DIG").ToString
            X_Pref_Us(4) = Rd_Pref("BAND_PREF").ToString
            X_Pref_Us(5) = Rd_Pref("MODE_PREF").ToString
            X_Pref_Us(6) = Rd_Pref("SUGG_NOMI_SN").ToString
            X_Pref_Us(7) = Rd_Pref("CALL_SUGG").ToString
            X_Pref_Us(8) = Rd_Pref("VEDI_QSO").ToString
            X_Pref_Us(9) = Rd_Pref("AW_COMMENT").ToString
            X_Pref_Us(10) = Rd_Pref("BACK_AUTO").ToString
            X_Pref_Us(11) = Rd_Pref("USE_INTERN").ToString
            X_Pref_Us(12) = Rd_Pref("QRZ_YN").ToString
            X_Pref_Us(13) = Rd_Pref("QRZ_LOGIN").ToString
            X_Pref_Us(14) = Rd_Pref("QRZ_PWD").ToString
            X_Pref_Us(15) = Rd_Pref("HAMQTH_YN").ToString
            X_Pref_Us(16) = Rd_Pref("HAMQTH_LOGIN").ToString
            X_Pref_Us(17) = Rd_Pref("HAMQTH_PWD").ToString
            X_Pref_Us(18) = Rd_Pref("PER_BACK").ToString
            ' Slot 19 is never filled by this read, and PER_EXP goes to slot 21 and PER_DOWN to
            ' slot 22. Keep these indexes in step with Assegna_Old_Pref_2 and Assegna_New_Pref,
            ' which address the folders by slot number.
            X_Pref_Us(20) = Rd_Pref("PER_LOG").ToString
            X_Pref_Us(21) = Rd_Pref("PER_EXP").ToString
            X_Pref_Us(22) = Rd_Pref("PER_DOWN").ToString
            X_Pref_Us(23) = Rd_Pref("SUGG_CA_IN").ToString
            X_Pref_Us(24) = Rd_Pref("SUGG_NA_IN").ToString

        End While
        Rd_Pref.Close()

        ' Order matters: the first part sets the language, colour and panel-1 fields and copies
        ' slots 0 to 10, and the second handles slots 11 to 24.
        Assegna_Old_Pref_1()

        Assegna_Old_Pref_2()

    End Sub
    ' =======================================
    '     Assegna i flag  
    ' =======================================
    Private Sub Assegna_Imp()
        ' The special day is on only for an exact "Y". In that case DATE_COD_SP_DAY must hold
        ' integer text, because CInt throws on empty or non-numeric text.
        If X_Imp_Data(8) = "Y" Then
            X_Spec_Day = True
            X_Spec_Day_Cod = CInt(X_Imp_Data(9))
        Else
            X_Spec_Day = False : X_Spec_Day_Cod = 0
            X_Spec_Day_Cod = 0
        End If
        X_Q_Url = X_Imp_Data(10)
        X_H_Url = X_Imp_Data(11)

        '-----------------------------------
        '    SYSAREX_YEAR
        X_Agg_First = CInt(X_Imp_Data(14))

        ' ----------------------------------------
        '    PUNTEGGI MINIMI VAR
        X_Min_Point(0) = CInt(X_Imp_Data(26))
        ' Like SYSAREX_YEAR above, slots 26 and 27 are converted without a check, so those columns
        ' must always hold integer text or the whole read fails.
        X_Min_Point(1) = CInt(X_Imp_Data(27))

    End Sub
    ' ==================================================
    '    Assegna le preferenze del
    '    Pannelllo Impostazione Generale  al Vettore 
    ' ==================================================
    Private Sub Assegna_New_Pref()
        ' Rebuilds the save buffer from the form. Language and colour come from the globals
        ' X_Lang_Value and X_Color, not from the radio buttons or checkbox, so a change made only
        ' to those controls is not saved.
        X_New_Pref(0) = X_Lang_Value.ToString
        If X_Color = True Then
            X_New_Pref(1) = "Y"
        Else
            X_New_Pref(1) = "N"
        End If
        ' Free-text fields are trimmed, so leading or trailing spaces typed by the user are never
        ' stored.
        X_New_Pref(2) = Trim(Txt_Pref_F.Text)
        X_New_Pref(3) = Trim(Txt_Pref_D.Text)
        X_New_Pref(4) = Trim(cmb_Ban_P.Text)
        X_New_Pref(5) = Trim(cmb_Mod_P.Text)
        If chk_Nomi_El.Checked = True Then
            X_New_Pref(6) = "Y"
        Else
            X_New_Pref(6) = "N"
        End If
        If Chk_Call.Checked = True Then
            X_New_Pref(7) = "Y"
        Else
            X_New_Pref(7) = "N"
        End If
        If Chk_Qso.Checked = True Then
            X_New_Pref(8) = "Y"
        Else
            X_New_Pref(8) = "N"
        End If

        X_New_Pref(9) = Trim(txt_Comm.Text)

        If Chk_Back.Checked = True Then
            X_New_Pref(10) = "Y"
        Else
            X_New_Pref(10) = "N"
        End If
        If Chb_Int.Checked = True Then
            X_New_Pref(11) = "Y"
        Else
            X_New_Pref(11) = "N"
        End If

        If Chb_Qrz_YN.Checked = True Then
            X_New_Pref(12) = "Y"
        Else
            X_New_Pref(12) = "N"
        End If
        ' Login and password fields are stored exactly as typed, without Trim.
        X_New_Pref(13) = txt_Qr_Login.Text
        X_New_Pref(14) = txt_Qr_Pwd.Text
        If Chb_Ham_YN.Checked = True Then
            X_New_Pref(15) = "Y"
        Else
            X_New_Pref(15) = "N"
        End If
        X_New_Pref(16) = txt_Hamq_Login.Text
        X_New_Pref(17) = txt_Hamq_Pwd.Text

        ' An empty folder label falls back to a subfolder of the startup path ending in a
        ' backslash. Slot 19 is not set here, so it keeps the value Assegna_Old_Pref_2 copied in.
        If Lbl_Dir_B.Text = "" Then
            X_New_Pref(18) = Application.StartupPath & "\Backup\"
        Else
            X_New_Pref(18) = Lbl_Dir_B.Text
        End If

        If Lbl_Dir_L.Text = "" Then
            X_New_Pref(20) = Application.StartupPath & "\Logs\"
        Else
            X_New_Pref(20) = Lbl_Dir_L.Text
        End If
        If Lbl_Dir_Ei.Text = "" Then
            X_New_Pref(21) = Application.StartupPath & "\Exp_Imp\"
        Else
            X_New_Pref(21) = Lbl_Dir_Ei.Text
        End If

        If Lbl_Dir_D.Text = "" Then
            X_New_Pref(22) = Application.StartupPath & "\Download\"
        Else
            X_New_Pref(22) = Lbl_Dir_D.Text
        End If

        X_New_Pref(23) = Txt_Ca_In.Text  ' Call_Sug_Ini
        X_New_Pref(24) = Txt_No_In.Text  ' Nom_Sug_Ini

    End Sub

    ' =======================================
    '     Assegna i flag al menu 
    ' =======================================
    Private Sub Assegna_Old_Pref_1()

        ' CInt throws if LANGUAGE_VALUE is not numeric text. Only 0, 1000, 2000, 3000 and 4000
        ' check a button. Any other value leaves the radio buttons as they were, but it is still
        ' kept in X_Lang_Value and used as the caption offset.
        X_Lang_Value = CInt(X_Pref_Us(0))

        Select Case X_Lang_Value
            Case = 0
                Rdb_Ita.Checked = True
            Case = 1000
                Rdb_Eng.Checked = True
            Case = 2000
                Rdb_Fra.Checked = True
            Case = 3000
                Rdb_Esp.Checked = True
            Case = 4000
                Rdb_Ted.Checked = True
        End Select
        Assegna_Flag()

        ' Each flag sets both the global and its control, so the form opens showing the stored
        ' state.
        If X_Pref_Us(1) = "Y" Then
            X_Color = True
            chk_Color.Checked = True
        Else
            X_Color = False
            chk_Color.Checked = False
        End If

        Txt_Pref_F.Text = X_Pref_Us(2)
        Txt_Pref_D.Text = X_Pref_Us(3)

        cmb_Ban_P.Text = X_Pref_Us(4)
        cmb_Mod_P.Text = X_Pref_Us(5)

        If X_Pref_Us(6) = "Y" Then
            X_Sugg_Ope = True
            chk_Nomi_El.Checked = True
        Else
            X_Sugg_Ope = False
            chk_Nomi_El.Checked = False
        End If

        If X_Pref_Us(7) = "Y" Then
            X_Sugg_Call = True
            Chk_Call.Checked = True
        Else
            X_Sugg_Call = False
            Chk_Call.Checked = False
        End If

        If X_Pref_Us(8) = "Y" Then
            X_View_Qso = True
            Chk_Qso.Checked = True
        Else
            X_View_Qso = False
            Chk_Qso.Checked = False
        End If
        txt_Comm.Text = X_Pref_Us(9)
        If X_Pref_Us(10) = "Y" Then
            X_Back_Auto = True
            Chk_Back.Checked = True
        Else
            X_Back_Auto = False
            Chk_Back.Checked = False
        End If

        ' Makes slots 0 to 10 of X_New_Pref equal to the stored values until Assegna_New_Pref
        ' rebuilds them on save.
        For i As Integer = 0 To 10
            X_New_Pref(i) = X_Pref_Us(i)
        Next

    End Sub

    ' =======================================
    '     Assegna i flag al menu nuovo
    ' =======================================
    Private Sub Assegna_Old_Pref_2()

        If X_Pref_Us(11) = "Y" Then
            X_Int_Use = True
            Chb_Int.Checked = True
        Else
            X_Int_Use = False
            Chb_Int.Checked = False
        End If


        If X_Pref_Us(12) = "Y" Then
            X_Qrz_Use = True
            Chb_Qrz_YN.Checked = True
        Else
            X_Qrz_Use = False
            Chb_Qrz_YN.Checked = False
        End If

        ' Each line fills a textbox and its matching global in one statement; the password is held
        ' as plain text in both.
        txt_Qr_Login.Text = X_Pref_Us(13) : X_Qrz_User = X_Pref_Us(13)
        txt_Qr_Pwd.Text = X_Pref_Us(14) : X_Qrz_Pwd = X_Pref_Us(14)

        If X_Pref_Us(15) = "Y" Then
            X_Ham_Use = True
            Chb_Ham_YN.Checked = True
        Else
            X_Ham_Use = False
            Chb_Ham_YN.Checked = False
        End If

        txt_Hamq_Login.Text = X_Pref_Us(16) : X_HamQ_User = X_Pref_Us(16)
        txt_Hamq_Pwd.Text = X_Pref_Us(17) : X_HamQ_Pwd = X_Pref_Us(17)

        ' ------------------ 

        X_Per_Back = X_Pref_Us(18) : Lbl_Dir_B.Text = X_Pref_Us(18)
        ' The folder labels also serve as storage, since Assegna_New_Pref reads them back.
        ' Clearing a label makes the next save use the default folder.
        X_Per_Logs = X_Pref_Us(20) : Lbl_Dir_L.Text = X_Pref_Us(20)
        X_Per_Expo = X_Pref_Us(21) : Lbl_Dir_Ei.Text = X_Pref_Us(21)
        X_Per_Down = X_Pref_Us(22) : Lbl_Dir_D.Text = X_Pref_Us(22)

        Txt_Ca_In.Text = X_Pref_Us(23)  ' CallSignSug_Ini
        Txt_No_In.Text = X_Pref_Us(24)  ' NomeSug_Ini

        ' The range includes slot 19, so whatever X_Pref_Us holds there is carried into X_New_Pref
        ' and saved unchanged.
        For i As Integer = 11 To 24
            X_New_Pref(i) = X_Pref_Us(i)  ' Assegna al Temporaneo per Salvataggio
        Next
    End Sub
    ' =============================================================
    '    Carica il Combo Mod e Band del Pannello delle opzioni 1
    ' =============================================================
    Private Sub Carica_Cmb()
        Dim Rdr_Mod_P As SqlCeDataReader
        Dim Rdr_Band_P As SqlCeDataReader

        ' Each list is cleared before it is filled, so repeated calls do not duplicate entries.
        cmb_Mod_P.Items.Clear()
        Crea_Sql(3)
        X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        Rdr_Mod_P = X_Cmd.ExecuteReader
        While Rdr_Mod_P.Read
            cmb_Mod_P.Items.Add(Rdr_Mod_P("MODE").ToString)
        End While
        ' Each reader is closed before the next command is built, so only one reader is open on
        ' the shared connection at a time.
        Rdr_Mod_P.Close()

        cmb_Ban_P.Items.Clear()
        Crea_Sql(2)
        X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        Rdr_Band_P = X_Cmd.ExecuteReader
        While Rdr_Band_P.Read
            cmb_Ban_P.Items.Add(Rdr_Band_P("BANDA").ToString)
        End While
        Rdr_Band_P.Close()

    End Sub

    ' ==========================================================================================================================
    '     Procedure di Click Exit
    ' ==========================================================================================================================
    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        ' X_Esci is set before Close, so it already holds True while the form's closing events
        ' run.
        X_Esci = True
        Me.Close()
    End Sub

    ' ==========================================================================================================================
    '     Procedure di Save
    ' ==========================================================================================================================
    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        Dim i As Integer
        ' ------------------------------------------
        '    Assegna le preferenze al Temporaneo
        '
        Assegna_New_Pref()  ' Assegna al Temporaneo per Salvataggio
        ' ----------------------------------------------------------------------------       
        '     Salva le preferenze in X_Sav_Num = 1 e X_Sav_Num = 2 quindi in 2 passi

        For i = 0 To 1
            Select Case (i)
                Case 0
                    ' Whether anything is written depends on X_Save and X_Sav_Num as they stand
                    ' after Controllo_Save. Only True together with 1 runs statement 5 in this
                    ' pass.
                    Controllo_Save()
                    If X_Save = True And X_Sav_Num = 1 Then
                        Crea_Sql(5)
                        X_Cmd = New SqlCeCommand(X_Sql(5), X_Con_Dbg)

                        If X_Con_Dbg.State = ConnectionState.Closed Then
                            X_Con_Dbg.Open()
                        End If
                        X_Cmd.ExecuteNonQuery()
                        ' X_Backup is raised after either write. If neither pass writes, it keeps
                        ' its previous value.
                        X_Backup = True
                        ' Panel 1 is stored, so the second pass looks only at panels 2 and 3.
                        For k As Integer = 0 To 10
                            X_Pref_Us(k) = X_New_Pref(k)
                        Next
                    End If
                Case 1
                    ' Called again because X_Pref_Us slots 0 to 10 may have just changed. This
                    ' pass writes statement 6 only when X_Save is True and X_Sav_Num is 2.
                    Controllo_Save()
                    If X_Save = True And X_Sav_Num = 2 Then
                        Crea_Sql(6)
                        X_Cmd = New SqlCeCommand(X_Sql(6), X_Con_Dbg)

                        If X_Con_Dbg.State = ConnectionState.Closed Then
                            X_Con_Dbg.Open()
                        End If
                        X_Cmd.ExecuteNonQuery()

                        X_Backup = True
                    End If


            End Select

        Next
        ' ----------------------------------------------------------------------------       
        '     Ripristina le preferenze e Rifa l'ini da caricare al restart
        Legge_Prefer()
        ' Legge_Prefer reloads X_Pref_Us, the controls and the flags from the database, so
        ' Scrive_Dat_Ini runs on the stored values. Edits to a panel that was not written are
        ' discarded from the form at this point.
        Scrive_Dat_Ini()

    End Sub


#End Region

End Class

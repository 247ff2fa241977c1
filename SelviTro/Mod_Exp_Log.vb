' Exports one QSO log to a text file in two calls that must run in order with the same path and
' name. Scrive_Int first calls Legge_Elenco_Log, which loads the ELEN_LOG row and some environment
' details into X_Dat_Str. Scrive_Int then creates the file and writes the labelled header between
' "INT" and "LOG". Scrive_Qso then appends one "<"-separated line per QSO from LOG_HUN or LOG_ATT,
' followed by "END_LOG", and drives the progress bar on Frm_Exp_Log. Both calls share the
' connection, the command, the SQL string and the X_Line buffer.
Imports System.Data.SqlServerCe

Module Mod_Exp_Log
    ''' <summary>
    ''' A single connection is shared by both routines and opened only when it is closed.
    ''' Legge_Elenco_Log closes it, and Scrive_Qso leaves it open.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Holds 51 slots, 0 to 50. Scrive_Int uses slots 0 to 39 as header lines, and Scrive_Qso
    ''' reuses all of them for the fields of one QSO.
    ''' </summary>
    Dim X_Line(50) As String
    ''' <summary>
    ''' Raw header values, slots 0 to 38, filled by Legge_Elenco_Log. Scrive_Qso declares a local
    ''' string of the same name, which hides this array there.
    ''' </summary>
    Dim X_Dat_Str(50) As String
    Dim X_sSql As String
    Dim X_Cmd As SqlCeCommand

    Private Sub Legge_Elenco_Log()
        ' Modulo per la lettura dei dati generali di Sessione, e di tutti i QSO della Sessione.
        ' La lettura dei QSO, viene effettuata nel Modulo seguente, (Scrive_Qso)
        ' in funzione del numerodi righe, e passato da qui.

        Dim X_dr As SqlCeDataReader
        Dim X_Ln_N As Integer = 0
        Dim X_In_Uso As Boolean = False
        Dim X_Siste As String = ""

        ' Lettura Log Elenco

        Select Case X_Log_Tipe
            ' The first header line is chosen by X_Log_Tipe. For type 2, slot 0 keeps whatever an
            ' earlier call left in it.
            Case 0      ' HUB
                X_Dat_Str(0) = "Export from SYSAREX Award - Cacciatore"
            Case 1      ' HUT
                X_Dat_Str(0) = "Export from SYSAREX Award - Attivatore"
            Case 2

        End Select

        ' Selects only the in-use log that matches the shared call sign, log number and year.
        X_sSql = "SELECT * FROM ELEN_LOG "
        X_sSql = X_sSql & "WHERE CALL_LOG = @CALL_LOG "
        X_sSql = X_sSql & "AND LOG_IN_USO = 'Y' "
        X_sSql = X_sSql & "AND LOG_NUM = @LOG_NUM "
        X_sSql = X_sSql & "AND LOG_YEAR = @LOG_YEAR"

        ' esegue il comando
        X_Cmd = New SqlCeCommand(X_sSql, X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@CALL_LOG", X_Call_Use)
        X_Cmd.Parameters.AddWithValue("@LOG_NUM", X_Log_Num_Use)
        X_Cmd.Parameters.AddWithValue("@LOG_YEAR", X_Year_Use)

        ' verifica se connettersi
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        '  esegue query
        X_dr = X_Cmd.ExecuteReader()

        ' If more than one row matches, the last one wins. If none match, slots 1 to 33 keep the
        ' values from any earlier export, because the array lives at module level.
        While X_dr.Read()
            ' Legge e memorizza

            X_Dat_Str(1) = X_dr("LOG_IN_USO").ToString()
            X_Dat_Str(2) = X_dr("CALL_LOG").ToString()
            X_Dat_Str(3) = X_dr("CALL_RESP").ToString()
            X_Dat_Str(4) = X_dr("OPER_LOG").ToString()
            X_Dat_Str(5) = X_dr("OPER_RES").ToString()
            X_Dat_Str(6) = X_dr("LOG_COD_TIP").ToString()
            X_Dat_Str(7) = X_dr("LOG_NUM").ToString()
            X_Dat_Str(8) = X_dr("LOG_YEAR").ToString()
            X_Dat_Str(9) = X_dr("LOG_CART").ToString()
            X_Dat_Str(10) = X_dr("LOG_GEN").ToString()
            X_Dat_Str(11) = X_dr("LOG_PROG").ToString()
            X_Dat_Str(12) = X_dr("LOG_SCORE").ToString()
            X_Dat_Str(13) = X_dr("LOG_CLASS_TIP").ToString()
            X_Dat_Str(14) = X_dr("LOG_CLASS_DESC").ToString()
            X_Dat_Str(15) = X_dr("LOG_NAME").ToString()
            X_Dat_Str(16) = X_dr("LOG_DESC_CALL").ToString()
            X_Dat_Str(17) = X_dr("CODE_POINT").ToString()
            X_Dat_Str(18) = X_dr("CODE_BAND").ToString()
            X_Dat_Str(19) = X_dr("LOG_STROKE").ToString()
            X_Dat_Str(20) = X_dr("LOG_COUNTRY").ToString()
            X_Dat_Str(21) = X_dr("LOG_FLAG").ToString()
            X_Dat_Str(22) = X_dr("PROG_YN").ToString()
            X_Dat_Str(23) = X_dr("LOG_RES_GEN").ToString()
            X_Dat_Str(24) = X_dr("CODE_PROG").ToString()
            X_Dat_Str(25) = X_dr("STAZ_SPEC").ToString()
            X_Dat_Str(26) = X_dr("NOTE_LOG").ToString()
            X_Dat_Str(27) = X_dr("CHECK_LOG").ToString()
            X_Dat_Str(28) = X_dr("LOG_CLASS_CODE").ToString()
            X_Dat_Str(29) = X_dr("BAND_PREF").ToString()
            X_Dat_Str(30) = X_dr("MODE_PREF").ToString()
            X_Dat_Str(31) = X_dr("EMAIL").ToString()
            X_Dat_Str(32) = X_dr("LOCATOR_USE").ToString()
            X_Dat_Str(33) = X_dr("EMAIL_RESP").ToString()

        End While

        ' Scrive_Qso reopens the connection through its own state check.
        X_Con_Dbg.Close()

        ' Riempio Zona Operatore
        ' Verifica se il Sistema è a 32 o 64 BIT
        X_In_Uso = False
        ' X_Siste is a string, so it ends up holding the text "64" or "32".
        X_In_Uso = Environment.Is64BitOperatingSystem
        If X_In_Uso = True Then
            X_Siste = 64
        Else
            X_Siste = 32
        End If

        X_Dat_Str(34) = X_Reg_User & " " & X_Reg_Ope
        ' Dat d'uso  
        X_Dat_Str(35) = My.User.Name
        X_Dat_Str(36) = "S.O. Ver. " & Str(X_Siste) & " Bit  "
        X_Dat_Str(37) = My.Application.Info.Version.Major & "." _
                & My.Application.Info.Version.Minor & "." _
                & My.Application.Info.Version.MinorRevision & " " _
                & "Build " & My.Application.Info.Version.Build

        ' X_Dat_Str(38) contiene "X_Agg_Num", aggiornamento Ver. 
        X_Dat_Str(38) = X_Agg_Num
    End Sub

    ''' <summary>
    ''' Writes the header section and creates or overwrites the target file. Call it before
    ''' Scrive_Qso, which only appends to the file.
    ''' </summary>
    Public Sub Scrive_Int(ByVal X_Sp As String, ByVal X_Sn As String)
        ' Scrittura testata Dati generali log di QSO
        ' - X_Sp Path
        ' - X_Sn Nome file log

        Dim X_Spat As String = ""
        Dim X_Ln As Integer = 0
        Dim X_Ln_N As Integer = 0
        Dim X_Log As System.IO.StreamWriter
        Dim X_Lun_Str As Integer = 0

        Call Legge_Elenco_Log()

        ' Naming rules, using an X_Log_Name_Use of "Log_12.txt" as an example. An empty name gives
        ' "Log_12.exp", "log" gives "Log_12.log", and any other name such as "pippo" gives
        ' "pippo.exp". Substring throws if X_Log_Name_Use is shorter than four characters.
        If X_Sn = "" Then
            X_Sn = X_Log_Name_Use.Substring(0, Len(X_Log_Name_Use) - 4) & ".exp"
        ElseIf X_Sn = "log" Then
            X_Sn = X_Log_Name_Use.Substring(0, Len(X_Log_Name_Use) - 4) & ".log"
        Else
            X_Sn = X_Sn & ".exp"
        End If
        Dim X_Ext As String = ""
        ' The full path is fixed here, so the later edits to X_Sn do not change which file is
        ' written.
        X_Spat = X_Sp & X_Sn
        X_Ln = 0
        X_Lun_Str = 0
        X_Lun_Str = InStr(X_Sn, ".", CompareMethod.Text) - 1
        X_Sn = Replace(X_Sn, "/", "-")

        ' Riempimento Array Dati Int: 

        X_Line(0) = X_Dat_Str(0)

        ' Each line k from 1 to 38 is a label followed by X_Dat_Str(k), so the labels must stay
        ' index-aligned with the fields read in Legge_Elenco_Log.
        X_Line(1) = "Log in Uso   :" & X_Dat_Str(1)
        X_Line(2) = "Call Log     :" & X_Dat_Str(2)
        X_Line(3) = "Call Respon. :" & X_Dat_Str(3)
        X_Line(4) = "Operatore    :" & X_Dat_Str(4)
        X_Line(5) = "Operatore Res.:" & X_Dat_Str(5)

        X_Line(6) = "Log Tipo      :" & X_Dat_Str(6)
        X_Line(7) = "Log Numero    :" & X_Dat_Str(7)
        X_Line(8) = "Log anno      :" & X_Dat_Str(8)
        X_Line(9) = "Log Cartaceo :" & X_Dat_Str(9)
        X_Line(10) = "Gen. operatore :" & X_Dat_Str(10)
        X_Line(11) = "Log Progressivo :" & X_Dat_Str(11)
        X_Line(12) = "Score Raggiunto :" & X_Dat_Str(12)
        X_Line(13) = "Tipo Classifica:" & X_Dat_Str(13)
        X_Line(14) = "Desc. Classif.    :" & X_Dat_Str(14)
        X_Line(15) = "Nome Log   :" & X_Dat_Str(15)
        X_Line(16) = "Tipo Operatore:" & X_Dat_Str(16)
        X_Line(17) = "Codice Punti:" & X_Dat_Str(17)
        X_Line(18) = "Codice Bande:" & X_Dat_Str(18)
        X_Line(19) = "Log Stroke :" & X_Dat_Str(19)
        X_Line(20) = "Log Country       :" & X_Dat_Str(20)
        X_Line(21) = "Log Flag:" & X_Dat_Str(21)
        X_Line(22) = "Progress. Y N  :" & X_Dat_Str(22)
        X_Line(23) = "Gen. Oper.Res. :" & X_Dat_Str(23)
        X_Line(24) = "Progress. Code  :" & X_Dat_Str(24)
        X_Line(25) = "Staz. Speciale   :" & X_Dat_Str(25)
        X_Line(26) = "Note Log   :" & X_Dat_Str(26)
        X_Line(27) = "Check Log   :" & X_Dat_Str(27)
        X_Line(28) = "Codice Class. :" & X_Dat_Str(28)
        X_Line(29) = "Banda Prefer.    :" & X_Dat_Str(29)
        X_Line(30) = "Mode Prefer.  :" & X_Dat_Str(30)
        X_Line(31) = "Email Staz   :" & X_Dat_Str(31)
        X_Line(32) = "Locator User :" & X_Dat_Str(32)
        X_Line(33) = "Email Resp   :" & X_Dat_Str(33)
        X_Line(34) = "Utente    :" & X_Dat_Str(34)
        X_Line(35) = "Nome      :" & X_Dat_Str(35)
        X_Line(36) = "S.O. Ver. :" & X_Dat_Str(36)
        X_Line(37) = "Versione  :" & X_Dat_Str(37)
        X_Line(38) = "Aggiorn.  :" & X_Dat_Str(38)

        ' X_Ln = 39 makes the loop below write 40 lines, 0 to 39.
        X_Line(39) = "Data Exp. :" & X_Data_Utc & " " & X_Time_Code
        X_Ln = 39

        ' Scrittura File Utente

        X_Log = System.IO.File.CreateText(X_Spat)

        ' File layout: "INT", then the 40 header lines, then "LOG". Scrive_Qso then appends the
        ' QSO records and finally "END_LOG".
        X_Log.WriteLine("INT")
        For X_Ln_N = 0 To X_Ln
            X_Log.WriteLine(X_Line(X_Ln_N))
        Next
        X_Log.WriteLine("LOG")
        X_Log.Close()

        ' The bar maximum is the LOG_PROG count plus 3, so "120" gives 123. CInt throws if that
        ' field is empty or not numeric, for example when no ELEN_LOG row matched.
        Frm_Exp_Log.Pgb_Stato.Maximum = CInt(X_Dat_Str(11)) + 3

        ' Qui scrive la testa dei dati del log.
    End Sub

    ''' <summary>
    ''' Appends the QSO records to the file that Scrive_Int created. It must receive the same X_Sp
    ''' and X_Sn so it resolves to the same path.
    ''' </summary>
    Public Sub Scrive_Qso(ByVal X_Sp As String, ByVal X_Sn As String)
        ' Scrittura dati dei QSO in funzione dell'elenco log presente
        '  all'interno della tabella ELEN_LOG
        ' - X_Sp Path
        ' - X_Sn Nome file log
        Dim X_Spat As String = ""
        Dim X_Ln As Integer = 0
        Dim X_Ln_N As Integer = 0
        Dim X_Lun_Str As Integer = 0
        Dim X_Dat_Str As String = ""
        Dim X_Dat_Qso As String = ""
        Dim X_Pg As Integer = 0
        Dim X_dr As SqlCeDataReader

        X_Pg = 1


        ' Uses the same naming rules as Scrive_Int, so both routines target one file.
        If X_Sn = "" Then
            X_Sn = X_Log_Name_Use.Substring(0, Len(X_Log_Name_Use) - 4) & ".exp"
        ElseIf X_Sn = "log" Then
            X_Sn = X_Log_Name_Use.Substring(0, Len(X_Log_Name_Use) - 4) & ".log"
        Else
            X_Sn = X_Sn & ".exp"
        End If

        X_Spat = X_Sp & X_Sn

        ' Clears the header text that Scrive_Int left in the shared buffer.
        For X_Ln_N = 0 To 50
            X_Line(X_Ln_N) = ""
        Next

        ' Selezione Tabella seconda del tipo di HUB/HUT

        Select Case X_Log_Tipe
            ' The table is chosen by log type, and the assignment replaces the whole previous SQL
            ' string before the WHERE clause is appended.
            Case 0      ' HUB
                X_sSql = "SELECT * FROM LOG_HUN "
            Case 1      ' HUT
                X_sSql = "SELECT * FROM LOG_ATT "
            Case 2

        End Select
        X_sSql = X_sSql & "WHERE LOG_NUM = @LOG_NUM "
        X_sSql = X_sSql & "AND LOG_QSO_YEAR = @LOG_QSO_YEAR "
        X_sSql = X_sSql & "AND LOG_CALL_USE = @LOG_CALL_USE "
        ' Ordering by progressive number writes the records in QSO order and makes the progress
        ' bar advance steadily.
        X_sSql = X_sSql & "ORDER BY LOG_QSO_PROG"

        ' esegue il comando
        X_Cmd = New SqlCeCommand(X_sSql, X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@LOG_NUM", X_Log_Num_Use)
        X_Cmd.Parameters.AddWithValue("@LOG_QSO_YEAR", X_Year_Use)
        X_Cmd.Parameters.AddWithValue("@LOG_CALL_USE", X_Call_Use)

        ' verifica se connettersi
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        '  esegue query
        X_dr = X_Cmd.ExecuteReader()

        ' Each row fills X_Line(0) to X_Line(50). The export line layout depends on this exact
        ' column order.
        While X_dr.Read()
            ' Legge singolo record

            X_Line(0) = X_dr("LOG_QSO_CALL").ToString()
            X_Line(1) = X_dr("LOG_QSO_OPER").ToString()
            X_Line(2) = X_dr("LOG_QSO_QTH").ToString()
            X_Line(3) = X_dr("LOG_QSO_GEN").ToString()
            X_Line(4) = X_dr("LOG_DATE").ToString()
            X_Line(5) = X_dr("LOG_T_IN").ToString()
            X_Line(6) = X_dr("LOG_T_OU").ToString()
            X_Line(7) = X_dr("LOG_BAND").ToString()
            X_Line(8) = X_dr("LOG_MODE").ToString()
            X_Line(9) = X_dr("LOG_CLASS").ToString()
            X_Line(10) = X_dr("LOG_QSO_PROG").ToString()
            X_Line(11) = X_dr("LOG_NUM").ToString()
            X_Line(12) = X_dr("LOG_TYPE").ToString()
            X_Line(13) = X_dr("LOG_QSO_COMM").ToString()
            X_Line(14) = X_dr("LOG_QSO_LOCAT").ToString()
            X_Line(15) = X_dr("LOG_QSO_JOLLY").ToString()
            X_Line(16) = X_dr("LOG_QSO_SPECIAL_DAY").ToString()
            X_Line(17) = X_dr("LOG_QSO_ANN").ToString()
            X_Line(18) = X_dr("LOG_QSO_POINT").ToString()
            X_Line(19) = X_dr("LOG_CALL_USE").ToString()
            X_Line(20) = X_dr("LOG_OPER_USE").ToString()
            X_Line(21) = X_dr("LOG_GEN_USE").ToString()
            X_Line(22) = X_dr("LOG_COUNTRY_USE").ToString()
            X_Line(23) = X_dr("LOG_COUNTRY_QSO").ToString()
            X_Line(24) = X_dr("LOG_QSO_QRG").ToString()
            X_Line(25) = X_dr("LOG_QSO_NOTE").ToString()
            X_Line(26) = X_dr("LOG_QSO_FLAG").ToString()
            X_Line(27) = X_dr("LOG_QSO_PROG_SEND").ToString()
            X_Line(28) = X_dr("LOG_QSO_YEAR").ToString()
            X_Line(29) = X_dr("LOG_CALL_RESP").ToString()
            X_Line(30) = X_dr("LOG_OPE_RESP").ToString()
            X_Line(31) = X_dr("LOG_GEN_RESP").ToString()
            X_Line(32) = X_dr("LOG_QSO_RST_TX").ToString()
            X_Line(33) = X_dr("LOG_QSO_RST_RX").ToString()
            X_Line(34) = X_dr("LOG_CODE_CLASS").ToString()
            X_Line(35) = X_dr("LOG_DAY_CODE").ToString()
            X_Line(36) = X_dr("LOG_STATE").ToString()
            X_Line(37) = X_dr("LOG_CITY").ToString()
            X_Line(38) = X_dr("NOTE_MOD").ToString()
            X_Line(39) = X_dr("LOG_QSO_CAP").ToString()
            X_Line(40) = X_dr("LOG_PREFIX").ToString()
            X_Line(41) = X_dr("LOG_REGION").ToString()
            X_Line(42) = X_dr("LOG_QRB").ToString()
            X_Line(43) = X_dr("LOG_CQ_ZONE").ToString()
            X_Line(44) = X_dr("LOG_ITU_ZONE").ToString()
            X_Line(45) = X_dr("MY_LOCATOR").ToString()
            X_Line(46) = X_dr("LOG_COD_DXCC").ToString()
            X_Line(47) = X_dr("LOG_QSO_PV_RE_SIG").ToString()
            X_Line(48) = X_dr("LOG_QSO_EMA").ToString()
            X_Line(49) = X_dr("LOG_T_COD_IN").ToString()
            X_Line(50) = X_dr("LOG_T_COD_OU").ToString()

            ' Ora compone la riga del Qso completa

            For X_Ln_N = 0 To 50
                ' Every field, including the last, is followed by "<", so a record looks like
                ' "A<B<...<Z<" with 51 fields.
                X_Dat_Str = X_Dat_Str & X_Line(X_Ln_N) & "<"
            Next

            ' Spedizione Log
            Using ooo As System.IO.StreamWriter = System.IO.File.AppendText(X_Spat)
                ooo.WriteLine(X_Dat_Str)
            End Using

            ' The accumulator is reset so the next record does not carry over this one.
            X_Dat_Str = ""

            ' *********
            X_Pg = X_Pg + 1

            ' Aggiornamento progress bar
            Frm_Exp_Log.Pgb_Stato.Value = X_Line(10)
            ' DoEvents lets the form repaint between rows. The 30 ms sleep below means 100 QSOs
            ' take at least three seconds.
            Application.DoEvents()
            Frm_Exp_Log.Lbl_Qso_N.Text = X_Line(10)
            Application.DoEvents()
            System.Threading.Thread.Sleep(30)

        End While

        ' scrive stringa fine dati.

        Using ooo As System.IO.StreamWriter = System.IO.File.AppendText(X_Spat)
            ' The terminator is written even when the query returned no rows.
            ooo.WriteLine("END_LOG")
        End Using

    End Sub
End Module

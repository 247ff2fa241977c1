' Exports the log in use to an ADIF or a Cabrillo file. Esporta_Adif builds a file name from the
' export mode and the log type, then passes it to Mod_Intes_Log for the header and to
' Scrive_Record_Adif for the records. Esporta_Cabrillo stores the target path in the shared
' X_Percorso. Scrive_Intest_Cabri then creates that file and writes the header, and
' Scrive_Record_Cabri appends one QSO line per database row plus END-OF-LOG. The header must be
' written first, because File.CreateText empties the file. Lbl_Avvi_2 later opens the same
' X_Percorso.
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.IO


Partial Public Class Frm_Exp_Log
    Inherits System.Windows.Forms.Form
    '**************************************************************************************************************************

    '**************************************************************************************************************************

    '**************************************************************************************************************************

    'Metodi Esportazione ADIF ------------------------------------------------------------------------------------------------
    Private Sub Esporta_Adif(ByVal X_Sc As Integer)
        Dim X_Operatore As String
        Dim X_Call As String
        Dim X_Call_Adif As String
        Dim X_Log_Av As String()
        ReDim X_Log_Av(10)
        Dim X_Per_A As String

        X_Operatore = X_Ope_Use
        X_Call = X_Call_Use
        X_Per_A = ""
        ' A slash in the callsign becomes a hyphen so the call can be used in a file name.
        X_Call_Adif = X_Call.Replace("/", "-")

        ' Mode 6 gives suffixes starting with G and mode 7 suffixes starting with C. The letter H
        ' is added for log type 0 and A for type 1. With log type 2 or any other mode, X_Per_A
        ' stays empty, and the calls below still receive it.
        Select Case X_Expo_Value
            Case 6
                X_Operatore = X_Operatore & "_" & X_Time_Code
                Select Case X_Log_Tipe
                    Case 0
                        X_Per_A = X_Per_Expo & X_Call_Adif & "_" & X_Operatore & "_GH.adi"
                    Case 1
                        X_Per_A = X_Per_Expo & X_Call_Adif & "_" & X_Operatore & "_GA.adi"
                    Case 2
                End Select
            Case 7
                X_Operatore = X_Operatore & "_" & X_Time_Code
                Select Case X_Log_Tipe
                    Case 0
                        X_Per_A = X_Per_Expo & X_Call_Adif & "_" & X_Operatore & "_CH.adi"
                    Case 1
                        X_Per_A = X_Per_Expo & X_Call_Adif & "_" & X_Operatore & "_CA.adi"
                    Case 2
                End Select
        End Select

        ' The header is written before the records. Scrive_Record_Adif receives 1 for mode 6 and 2
        ' for mode 7.
        Mod_Intes_Log.Intest_Log(1, X_Per_A)

        Select Case X_Expo_Value
            Case 6
                Scrive_Record_Adif(1, X_Per_A)
            Case 7
                Scrive_Record_Adif(2, X_Per_A)
        End Select

    End Sub
    'Fine modulo Esportazione ADIF -------------------------------------------------------------------------------------------

    'Modulo Esportazione Cabrillo --------------------------------------------------------------------------------------------
    Public Sub Esporta_Cabrillo(ByVal X_Sc As Integer)
        Frm_Main.Legge_Log_In_Uso()
        ' The log's QSO count, for the header's X-QSO and the progress bar, whichever form exports.
        Lbl_Qso_N.Text = (X_Prog_Use - 1).ToString
        Dim X_Operatore As String
        Dim X_Call As String
        Dim X_Call_Cabri As String
        Dim X_Log_Av As String()
        ReDim X_Log_Av(10)
        X_Operatore = X_Ope_Use
        X_Call = X_Call_Use
        ' The same slash-to-hyphen change is made here, for the Cabrillo file name.
        X_Call_Cabri = X_Call.Replace("/", "-")

        'Determino il nome dell'archivio ---------------------------------------------------------------------------------------
        Select Case X_Log_Tipe

            ' The log number is appended to the operator, e.g. log 3 gives
            ' "<call>_<operator>_3_CH.cab". X_Sc 1 puts the file in X_Per_Expo and X_Sc 2 in
            ' X_Per_Logs. X_File_Cab keeps the name without the folder.
            Case 0
                X_Operatore = X_Operatore & "_" & X_Log_Num_Use

                If X_Sc = 1 Then
                    X_Percorso = X_Per_Expo & X_Call_Cabri & "_" & X_Operatore & "_CH.cab"
                    X_File_Cab = X_Call_Cabri & "_" & X_Operatore & "_CH.cab"
                End If

                If X_Sc = 2 Then
                    X_Percorso = X_Per_Logs & X_Call_Cabri & "_" & X_Operatore & "_CH.cab"
                    X_File_Cab = X_Call_Cabri & "_" & X_Operatore & "_CH.cab"
                End If

            Case 1

                X_Operatore = X_Operatore & "_" & X_Log_Num_Use

                If X_Sc = 1 Then
                    X_Percorso = X_Per_Expo & X_Call_Cabri & "_" & X_Operatore & "_CA.cab"
                    X_File_Cab = X_Call_Cabri & "_" & X_Operatore & "_CA.cab"
                End If

                If X_Sc = 2 Then
                    X_Percorso = X_Per_Logs & X_Call_Cabri & "_" & X_Operatore & "_CA.cab"
                    X_File_Cab = X_Call_Cabri & "_" & X_Operatore & "_CA.cab"
                End If

            ' Log type 2, or an X_Sc other than 1 or 2, assigns nothing, so X_Percorso and
            ' X_File_Cab keep whatever values they held before this call.
            Case 2
                If X_Sc = 1 Then
                    'Personale
                Else
                    'A Contest
                End If


        End Select
        '-----------------------------------------------------------------------------------------------------------------------

        'Apro il file e scrivo l'Header ---------------------------------------------------------------------------------------
        Clipboard.Clear()
        ' The full path is placed on the clipboard. Clipboard.SetText raises an exception if the
        ' path is empty.
        Clipboard.SetText(X_Percorso)
        ' The header must come before the records: the header call creates or overwrites the file,
        ' and the records call only appends to it.
        Scrive_Intest_Cabri()
        '----------------------------------------------------------------------------------------------------------------------

        'Scrive i record ------------------------------------------------------------------------------------------------------

        Scrive_Record_Cabri()

    End Sub


    ''' <summary>
    ''' Writes the twenty Cabrillo header lines into a new file at X_Percorso. The header mixes
    ''' shared log values with text typed into the form.
    ''' </summary>
    Private Sub Scrive_Intest_Cabri()
        Frm_Main.Legge_Log_In_Uso()
        Dim X_pre_Cat As String

        X_pre_Cat = "0"


        ' The array has 21 slots, indexes 0 to 20.
        Dim X_S_Linea(20) As String
        X_S_Linea(0) = "START-OF-LOG: 3.0"
        X_S_Linea(1) = "CREATED-BY: C.O.T.A. Award - "
        X_S_Linea(2) = "CONTEST: " & X_Title
        X_S_Linea(3) = "CALLSIGN: " & X_Call_Use & " / " & Txt_Call_Resp.Text
        X_S_Linea(4) = "NAME: " & X_Ope_Use & " / " & X_Ope_Resp
        X_S_Linea(5) = "ADDRESS: "
        X_S_Linea(6) = "ADDRESS-POSTALCODE: "
        X_S_Linea(7) = "ADDRESS-CITY: "
        X_S_Linea(8) = "ADDRESS-STATE-PROVINCE: "
        X_S_Linea(9) = "ADDRESS-COUNTRY: " & X_Country_Use
        X_S_Linea(10) = "CATEGORY-OPERATOR: SINGLE-OP"


        ' Maps the log's mode code to a Cabrillo CATEGORY-MODE value. Both "DIGITALE" and "FT" map
        ' to DIGIT. Any code not listed leaves the initial "0" in place.
        Select Case X_Cod_Use
            Case "FONIA"
                X_pre_Cat = "PH"
            Case "CW"
                X_pre_Cat = "CW"
            Case "MIX-A"
                X_pre_Cat = "MIXED"
            Case "DIGITALE"
                X_pre_Cat = "DIGIT"
            Case "FT"
                X_pre_Cat = "DIGIT"

        End Select

        X_S_Linea(11) = "CATEGORY-MODE: " & X_pre_Cat
        X_S_Linea(12) = "CATEGORY-BAND:  All"
        X_S_Linea(13) = "X-POINT: " & X_Pun_Cod_Use
        ' X-QSO uses the label text set by Esporta_Cabrillo, so this method must run after that
        ' assignment and before the record loop overwrites the label.
        X_S_Linea(14) = "X-QSO: " & Lbl_Qso_N.Text
        X_S_Linea(15) = "CLAIMED-SCORE: " & X_Score_Log.ToString
        X_S_Linea(16) = "EMAIL: " & Trim(Txt_Ema_Cab.Text)

        X_S_Linea(17) = "SOAPBOX: Log Name: " & X_Log_Name_Use
        X_S_Linea(18) = "SOAPBOX: Comment " & Trim(Rtb_Comm.Text)
        X_S_Linea(19) = "SOAPBOX: Fields Qrg-Band-Mode-Date-Time-User-Rst-Prg-Call-Rst-Code"

        ' File.CreateText replaces any existing file at this path, so repeating an export starts
        ' the file from scratch.
        Dim sw As StreamWriter = File.CreateText(X_Percorso)

        Dim X_Indice As Integer


        'Scrivo le righe di intestazione--------------------------------------------------------------------------------------------------------------------------
        For X_Indice = 0 To 19
            ' The loop writes indexes 0 to 19 only, so slot 20 is never written.
            sw.WriteLine(X_S_Linea(X_Indice))
        Next

        ' A line holding a single space separates the header from the QSO lines.
        sw.WriteLine(" ")

        sw.Close()


    End Sub
    ''' <summary>
    ''' Reads the QSOs with query 2 and appends one tab-separated Cabrillo line per row to the file
    ''' the header started. It then closes the file with END-OF-LOG and reports the result in
    ''' Lbl_Avvi_1.
    ''' </summary>
    Private Sub Scrive_Record_Cabri()

        Dim X_Cicli As Integer

        Dim X_Rigo_Appo As String()

        ReDim X_Rigo_Appo(18)

        Dim Rd As SqlCeDataReader
        Dim X_Az As String()

        Dim sw As StreamWriter = File.AppendText(X_Percorso)

        Dim X_Riga_Da_Scrive As String

        ReDim X_Az(3)


        X_Cicli = 1

        ' The bar's maximum is the QSO count plus 3. Pgb_Stato.Value is set to the row counter, so
        ' it stays in range only while the reader returns no more than that many rows.
        Pgb_Stato.Maximum = CInt(Lbl_Qso_N.Text) + 3

        X_Rigo_Appo(0) = "QSO: " & Chr(9) 'Traccia la riga 1 che è un dato fisso


        '---------------------------------------------------------------------------------------------------------'

        Crea_Sql(2)
        ' Crea_Sql(2) fills X_Sql(2) with the query. The shared connection is opened only if it is
        ' closed and is left open afterwards.
        X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbg)


        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Rd = X_Cmd.ExecuteReader()


        Do While Rd.Read()

            'La seconda riga è la frequenza e banda in uso
            X_Rigo_Appo(1) = Rd("LOG_BAND").ToString & Chr(9)

            'Genero le righe Data e ora ora
            X_Rigo_Appo(2) = Rd("LOG_DATE").ToString
            ' The tab is appended before the colons are removed further down, so the time still
            ' ends with its separator.
            X_Rigo_Appo(3) = Rd("LOG_T_IN").ToString & Chr(9)

            X_Rigo_Appo(4) = Rd("LOG_CALL_USE").ToString & Chr(9)

            X_Rigo_Appo(5) = Rd("LOG_QSO_CALL").ToString

            X_Rigo_Appo(6) = Rd("LOG_QSO_OPER").ToString & Chr(9)

            'Riga 7
            X_Rigo_Appo(7) = Rd("LOG_QSO_RST_TX").ToString & Chr(9)

            'Modo di Trasmissione in uso
            X_Rigo_Appo(8) = Rd("LOG_MODE").ToString & Chr(9)

            'Riga 9
            Select Case X_Log_Tipe
                ' Log type 0 writes the sent serial (LOG_QSO_PROG_SEND) and type 1 writes
                ' LOG_QSO_PROG. Type 2 leaves slot 9 as it was on the previous row, or as Nothing
                ' on the first row, which concatenates as an empty string.
                Case 0
                    X_Rigo_Appo(9) = Rd("LOG_QSO_PROG_SEND").ToString & Chr(9)
                Case 1
                    X_Rigo_Appo(9) = Rd("LOG_QSO_PROG").ToString & Chr(9)
                Case 2
            End Select

            X_Rigo_Appo(10) = Rd("LOG_QSO_POINT").ToString & Chr(9)


            'Riga 11
            X_Rigo_Appo(11) = Rd("LOG_QSO_PROG").ToString & Chr(9)

            'Riga 12
            X_Rigo_Appo(12) = Rd("LOG_QSO_RST_RX").ToString & Chr(9)

            'Frequenza di trasmissione impiegata
            X_Rigo_Appo(13) = Rd("LOG_QSO_QRG").ToString & Chr(9)

            'Riga 14
            X_Rigo_Appo(14) = Rd("LOG_QSO_NOTE").ToString & Chr(9)

            X_Rigo_Appo(15) = Rd("LOG_QSO_ANN").ToString


            X_Rigo_Appo(2) = X_Rigo_Appo(2).Replace("/", "")
            ' The date must have eight digits once the slashes are removed. dd/MM/yyyy becomes
            ' ddMMyyyy and is then rebuilt as yyyy-MM-dd. A shorter value makes Substring throw.
            X_Az(0) = X_Rigo_Appo(2).Substring(4, 4) & "-"
            X_Az(1) = X_Rigo_Appo(2).Substring(2, 2) & "-"
            X_Az(2) = X_Rigo_Appo(2).Substring(0, 2)
            X_Rigo_Appo(2) = X_Az(0) & X_Az(1) & X_Az(2) & Chr(9)


            'Modifica Ora del QSO
            X_Rigo_Appo(3) = X_Rigo_Appo(3).Replace(":", "")

            'Scrittura dei record ----------------------------------------------------

            X_Riga_Da_Scrive = X_Rigo_Appo(0)
            ' Field order on each line is QSO:, frequency, band, mode, date, time, own call, RST
            ' sent, serial, worked call, RST received, and a final 0.
            X_Riga_Da_Scrive += X_Rigo_Appo(13)
            X_Riga_Da_Scrive += X_Rigo_Appo(1)
            X_Riga_Da_Scrive += X_Rigo_Appo(8)
            X_Riga_Da_Scrive += X_Rigo_Appo(2)
            X_Riga_Da_Scrive += X_Rigo_Appo(3)
            X_Riga_Da_Scrive += X_Rigo_Appo(4)
            X_Riga_Da_Scrive += X_Rigo_Appo(7)
            X_Riga_Da_Scrive += X_Rigo_Appo(9)


            ' Any value other than "N", including a DBNull that ToString turns into "", marks the
            ' worked call with "-DELETE".
            If X_Rigo_Appo(15) = "N" Then
                X_Riga_Da_Scrive += X_Rigo_Appo(5) & Chr(9)
            Else
                X_Riga_Da_Scrive += X_Rigo_Appo(5) & "-DELETE" & Chr(9)
            End If


            X_Riga_Da_Scrive += X_Rigo_Appo(12)
            ' The closing "0" has no trailing tab, so each line ends on that field.
            X_Riga_Da_Scrive += "0"

            sw.WriteLine(X_Riga_Da_Scrive)
            X_Riga_Da_Scrive = ""

            Pgb_Stato.Value = X_Cicli
            Application.DoEvents()
            ' Str puts a leading space before a positive number, e.g. 12 becomes " 12". The label
            ' therefore shows the count of lines written, and the message below uses that text.
            Lbl_Qso_N.Text = Str(X_Cicli)
            Application.DoEvents()

            X_Cicli = X_Cicli + 1


        Loop

        ' The terminator is written only after the reader has run out of rows.
        sw.WriteLine("END-OF-LOG:")

        sw.Close()

        ' Resource keys are built by adding X_Lang_Value to a base number. With X_Lang_Value 0 the
        ' first key is "String84". Trim removes the space that Str adds.
        Lbl_Avvi_1.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(84 + X_Lang_Value)))
        Lbl_Avvi_1.Text = Lbl_Avvi_1.Text & vbCr & My.Resources.ResourceManager.GetString("String" & Trim(Str(89 + X_Lang_Value)))
        Lbl_Avvi_1.Text = Lbl_Avvi_1.Text & vbCr & My.Resources.ResourceManager.GetString("String" & Trim(Str(90 + X_Lang_Value))) & " " & Lbl_Qso_N.Text
        Lbl_Avvi_1.Text = Lbl_Avvi_1.Text & vbCr & X_Percorso

    End Sub
    'Fine modulo Esportazione Cabrillo ---------------------------------------------------------------------------------------

    Private Sub Lbl_Avvi_2_Click(sender As System.Object, e As System.EventArgs) Handles Lbl_Avvi_2.Click
        ' Process.Start opens the exported file with the program associated with its extension.
        System.Diagnostics.Process.Start(Trim(X_Percorso))
    End Sub

End Class
'**************************************************************************************************************************

' Exports the whole log from a SQL Server Compact database to an ADIF text file, and handles the
' two buttons that choose which ADIF fields a custom export writes. Scrive_Record_Adif reads every
' row of the query that Crea_Sql(2) builds and copies the columns into the shared X_Str_Lin array.
' It then turns the date and times into compact form and builds one record per row, either from a
' fixed field set (X_Sc = 1) or from the fields switched on in X_Adi_Camp (X_Sc = 2), appending
' each record as one line to the target file. Btn_Sel_Click swaps to the field-selection panel and
' locks export. Btn_Conf_Click unlocks export again once at least one of the first 27 flags is
' set, and it sets X_Adi_Cust.
Imports System.Data.SqlServerCe
Imports System.IO

Partial Public Class Frm_Exp_Log
    Inherits System.Windows.Forms.Form


    ''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Leggo tutto il Log e lo salvo in formato ADIF  '
    ''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Scrive_Record_Adif(ByVal X_Sc As Integer, ByVal X_Percorso As String)

        ' Row counter starting at 1, used only for the progress bar and the counter label after
        ' each row.
        Dim X_Qso_N As Integer
        Dim Read_X As SqlCeDataReader
        Dim X_App As String

        ' Each field is written as prefix, character count, ">" and value, so the call "IK0ABC"
        ' becomes "<CALL:6>IK0ABC". Only indices 0 to 33 are filled, and some names appear at two
        ' indices (RST_SENT at 12 and 16, FREQ at 7 and 21, QSO_ANN at 17 and 33). Before changing
        ' a tag, check which index each writer below actually uses.
        Dim X_Adif_Tag(40) As String
        Dim X_Conta As Integer
        Dim X_App_Notes As String

        Dim X_Str() As String
        Dim X_Tempo2 As String


        X_App = ""

        X_Qso_N = 1
        X_Adif_Tag(0) = "<CALL:"
        X_Adif_Tag(1) = "<NAME:"
        X_Adif_Tag(2) = "<QSO_DATE:"
        X_Adif_Tag(3) = "<TIME_ON:"
        X_Adif_Tag(4) = "<TIME_OFF:"
        X_Adif_Tag(5) = "<MODE:"
        X_Adif_Tag(6) = "<BAND:"
        X_Adif_Tag(7) = "<FREQ:"
        X_Adif_Tag(8) = "<ADDRESS:"
        X_Adif_Tag(9) = "<QTH:"
        X_Adif_Tag(10) = "<COUNTRY:"
        X_Adif_Tag(11) = "<COMMENT:"
        X_Adif_Tag(12) = "<RST_SENT:"
        X_Adif_Tag(13) = "<OPERATOR:"
        X_Adif_Tag(14) = "<NOTES:"

        X_Adif_Tag(15) = "<GEN_QS:"
        X_Adif_Tag(16) = "<RST_SENT:"
        X_Adif_Tag(17) = "<QSO_ANN:"
        X_Adif_Tag(18) = "<STATION_CALLSIGN:"


        X_Adif_Tag(19) = "<RST_RCVD:"
        X_Adif_Tag(20) = "<DXCC:"
        X_Adif_Tag(21) = "<FREQ:"
        X_Adif_Tag(22) = "<GRIDSQUARE:"
        X_Adif_Tag(23) = "<CLASS:"
        X_Adif_Tag(24) = "<STX:"
        X_Adif_Tag(25) = "<PFX:"

        X_Adif_Tag(26) = "<POINT_QSO:"

        X_Adif_Tag(27) = "<MY_GRIDSQUARE:"
        X_Adif_Tag(28) = "<CQZ:"
        X_Adif_Tag(29) = "<ITUZ:"
        X_Adif_Tag(30) = "<REGION:"
        X_Adif_Tag(31) = "<DISTANCE:"

        X_Adif_Tag(32) = "<GEN_AT:"
        X_Adif_Tag(33) = "<QSO_ANN:"

        ' Crea_Sql(2) must fill X_Sql(2) before the command is built; X_Cmd is a form-level field
        ' and is replaced on every export.
        Call Crea_Sql(2)
        X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbg)

        ' The connection is opened only when closed, so one that is already open is reused as is.
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Read_X = X_Cmd.ExecuteReader


        ' Each row read produces at most one ADIF line, and always one progress step.
        Do While Read_X.Read


            ' Columns go into fixed X_Str_Lin slots, and the record builders below refer only to
            ' these slot numbers. Slot 48 is not filled here. Every slot listed is overwritten on
            ' each row, so no value carries over from the previous contact.
            X_Str_Lin(1) = Read_X("LOG_QSO_CALL").ToString
            X_Str_Lin(2) = Read_X("LOG_QSO_OPER").ToString
            X_Str_Lin(3) = Read_X("LOG_QSO_QTH").ToString      ' Provincia-Regione-Stato
            X_Str_Lin(4) = Read_X("LOG_QSO_GEN").ToString
            X_Str_Lin(5) = Read_X("LOG_DATE").ToString         ' Data
            X_Str_Lin(6) = Read_X("LOG_T_IN").ToString         ' Ora inizio
            X_Str_Lin(7) = Read_X("LOG_T_OU").ToString         ' Ora fine
            X_Str_Lin(8) = Read_X("LOG_BAND").ToString          ' Banda
            X_Str_Lin(9) = Read_X("LOG_MODE").ToString         ' Mode
            X_Str_Lin(10) = Read_X("LOG_CLASS").ToString       ' Classe
            X_Str_Lin(11) = Read_X("LOG_QSO_PROG").ToString
            X_Str_Lin(12) = Read_X("LOG_NUM").ToString         ' Nunr.QSO
            X_Str_Lin(13) = Read_X("LOG_TYPE").ToString
            X_Str_Lin(14) = Read_X("LOG_QSO_COMM").ToString
            X_Str_Lin(15) = Read_X("LOG_QSO_LOCAT").ToString   ' Grid Square
            X_Str_Lin(16) = Read_X("LOG_QSO_JOLLY").ToString   ' Call Jolly
            X_Str_Lin(17) = Read_X("LOG_QSO_SPECIAL_DAY").ToString   '  Sped.Day
            X_Str_Lin(18) = Read_X("LOG_QSO_ANN").ToString
            X_Str_Lin(19) = Read_X("LOG_QSO_POINT").ToString
            X_Str_Lin(20) = Read_X("LOG_CALL_USE").ToString    ' STATION_CALLSIGN
            X_Str_Lin(21) = Read_X("LOG_OPER_USE").ToString    ' OPERATOR
            X_Str_Lin(22) = Read_X("LOG_GEN_USE").ToString
            X_Str_Lin(23) = Read_X("LOG_COUNTRY_USE").ToString
            X_Str_Lin(24) = Read_X("LOG_COUNTRY_QSO").ToString
            X_Str_Lin(25) = Read_X("LOG_QSO_QRG").ToString
            X_Str_Lin(26) = Read_X("LOG_QSO_NOTE").ToString   ' Note
            X_Str_Lin(27) = Read_X("LOG_QSO_FLAG").ToString
            X_Str_Lin(28) = Read_X("LOG_QSO_PROG_SEND").ToString
            X_Str_Lin(29) = Read_X("LOG_QSO_YEAR").ToString
            X_Str_Lin(30) = Read_X("LOG_CALL_RESP").ToString
            X_Str_Lin(31) = Read_X("LOG_OPE_RESP").ToString
            X_Str_Lin(32) = Read_X("LOG_GEN_RESP").ToString
            X_Str_Lin(33) = Read_X("LOG_QSO_RST_TX").ToString
            X_Str_Lin(34) = Read_X("LOG_QSO_RST_RX").ToString
            X_Str_Lin(35) = Read_X("LOG_CODE_CLASS").ToString
            X_Str_Lin(36) = Read_X("LOG_DAY_CODE").ToString
            X_Str_Lin(37) = Read_X("LOG_STATE").ToString
            X_Str_Lin(38) = Read_X("LOG_CITY").ToString    ' Città
            X_Str_Lin(39) = Read_X("NOTE_MOD").ToString
            X_Str_Lin(40) = Read_X("LOG_QSO_CAP").ToString
            X_Str_Lin(41) = Read_X("LOG_PREFIX").ToString
            X_Str_Lin(42) = Read_X("LOG_REGION").ToString
            X_Str_Lin(43) = Read_X("LOG_QRB").ToString
            X_Str_Lin(44) = Read_X("LOG_CQ_ZONE").ToString
            X_Str_Lin(45) = Read_X("LOG_ITU_ZONE").ToString
            X_Str_Lin(46) = Read_X("MY_LOCATOR").ToString      ' Maidendhead
            X_Str_Lin(47) = Read_X("LOG_COD_DXCC").ToString
            X_Str_Lin(49) = Read_X("LOG_QSO_PV_RE_SIG").ToString


            ' The date must have three "/"-separated parts and is rebuilt last part first, so
            ' "25/12/2023" becomes "20231225". With fewer than three parts, X_Str(2) raises
            ' IndexOutOfRangeException and the export stops.
            X_Str = Split(X_Str_Lin(5), "/")
            X_Str_Lin(5) = X_Str(2) & X_Str(1) & X_Str(0)

            ' Colons are dropped, so "14:30" becomes "1430". Any seconds stay in the value:
            ' "14:30:05" becomes "143005".
            X_Str_Lin(6) = X_Str_Lin(6).Replace(":", "")

            X_Str_Lin(7) = X_Str_Lin(7).Replace(":", "")

            ' X_Sc 1 writes a fixed field set and 2 writes the user-selected set. Any other value
            ' writes nothing for the row, but the progress still advances.
            Select Case X_Sc

                Case 1
                    ' Trim turns the Integer from Len into a string with no leading space, so the
                    ' count sits right after the colon.
                    X_App = X_Adif_Tag(0) & Trim(Len(X_Str_Lin(1))) & ">" & X_Str_Lin(1)  ' CALL Lenght di Call
                    X_App = X_App & X_Adif_Tag(1) & Trim(Len(X_Str_Lin(2))) & ">" & X_Str_Lin(2)  ' NAME Operatore
                    X_App = X_App & X_Adif_Tag(2) & Trim(Len(X_Str_Lin(5))) & ">" & X_Str_Lin(5)  ' DATE  Data_in_LOG
                    X_App = X_App & X_Adif_Tag(3) & Trim(Len(X_Str_Lin(6))) & ">" & X_Str_Lin(6)
                    X_App = X_App & X_Adif_Tag(6) & Trim(Len(X_Str_Lin(8))) & ">" & X_Str_Lin(8)
                    X_App = X_App & X_Adif_Tag(5) & Trim(Len(X_Str_Lin(9))) & ">" & X_Str_Lin(9)

                    ' The ADDRESS tag carries the LOG_QSO_QTH value, and COUNTRY carries
                    ' LOG_COUNTRY_QSO.
                    X_App = X_App & X_Adif_Tag(8) & Trim(Len(X_Str_Lin(3))) & ">" & X_Str_Lin(3)
                    X_App = X_App & X_Adif_Tag(10) & Trim(Len(X_Str_Lin(24))) & ">" & X_Str_Lin(24)

                    ' When X_Spec_Call_Use is set, STATION_CALLSIGN and OPERATOR come from the
                    ' _RESP columns; otherwise they come from the _USE columns.
                    If X_Spec_Call_Use Then
                        X_App = X_App & X_Adif_Tag(18) & Trim(Len(X_Str_Lin(30))) & ">" & X_Str_Lin(30)
                        X_App = X_App & X_Adif_Tag(13) & Trim(Len(X_Str_Lin(31))) & ">" & X_Str_Lin(31)
                    Else
                        X_App = X_App & X_Adif_Tag(18) & Trim(Len(X_Str_Lin(20))) & ">" & X_Str_Lin(20)
                        X_App = X_App & X_Adif_Tag(13) & Trim(Len(X_Str_Lin(21))) & ">" & X_Str_Lin(21)
                    End If

                    X_App = X_App & X_Adif_Tag(12) & Trim(Len(X_Str_Lin(33))) & ">" & X_Str_Lin(33)

                    ' The resource name is "String" plus 34 + X_Lang_Value, so language value 1
                    ' reads "String35". The text gets a space on each side, and those spaces count
                    ' toward the COMMENT length.
                    X_App_Notes = " " & My.Resources.Resources.ResourceManager.GetString("String" & Trim$(Str$(34 + X_Lang_Value))) & " "

                    X_Tempo2 = ""
                    ' X_Log_Tipe picks the number after the label: 0 uses LOG_QSO_PROG_SEND, 1
                    ' uses LOG_QSO_PROG, and 2 writes no COMMENT. The count is the sum of the
                    ' three parts, so a 5-character comment, a 6-character padded label and a
                    ' 3-digit number give "<COMMENT:14>".
                    Select Case X_Log_Tipe
                        Case 0
                            X_Tempo2 = Trim$(Str$(Len(X_Str_Lin(14)) + Len(X_Str_Lin(28)) + Len(X_App_Notes)))
                            X_App = X_App & X_Adif_Tag(11) & X_Tempo2 & ">" & X_Str_Lin(14) & X_App_Notes & X_Str_Lin(28)
                        Case 1
                            X_Tempo2 = Trim$(Str$(Len(X_Str_Lin(14)) + Len(X_Str_Lin(11)) + Len(X_App_Notes)))
                            X_App = X_App & X_Adif_Tag(11) & X_Tempo2 & ">" & X_Str_Lin(14) & X_App_Notes & X_Str_Lin(11)
                        Case 2
                    End Select


                    ' <EOR> closes the record, and WriteLine puts each record on its own line.
                    X_App = X_App & "<EOR>"

                    ' File.AppendText creates the file if it is missing and otherwise adds to its
                    ' end, so earlier content stays. The writer is opened and closed once per
                    ' record.
                    Using sw As StreamWriter = File.AppendText(X_Percorso)
                        sw.WriteLine(X_App)
                    End Using
                Case 2


                    X_App_Notes = " " & My.Resources.Resources.ResourceManager.GetString("String" & Trim$(Str$(34 + X_Lang_Value))) & " "

                    Dim X_Note1, X_Note2, X_Note3, X_Note4 As String
                    Dim X_Note5() As String
                    Dim X_Tempo As Integer

                    ' X_Note3 is the length used for NOTES when flag 16 appends the label and
                    ' progressive number to the note text.
                    X_Note1 = Trim$(Str$(Len(X_Str_Lin(14)) + Len(X_Str_Lin(11)) + Len(X_App_Notes)))
                    X_Note2 = Trim$(Str$(Len(X_Str_Lin(14))))
                    X_Note3 = Trim$(Str$(Len(X_Str_Lin(26)) + Len(X_Str_Lin(11)) + Len(X_App_Notes)))


                    X_App = X_Adif_Tag(0) & Trim(Len(X_Str_Lin(1))) & ">" & X_Str_Lin(1)  ' CALL Lenght di Call
                    X_App = X_App & X_Adif_Tag(1) & Trim(Len(X_Str_Lin(2))) & ">" & X_Str_Lin(2)  ' NAME Operatore
                    X_App = X_App & X_Adif_Tag(2) & Trim(Len(X_Str_Lin(5))) & ">" & X_Str_Lin(5)  ' DATE  Data_in_LOG
                    X_App = X_App & X_Adif_Tag(3) & Trim(Len(X_Str_Lin(6))) & ">" & X_Str_Lin(6)
                    ' From here each optional field is written only when its X_Adi_Camp flag is
                    ' set. Flag 2 adds TIME_OFF, 1 ADDRESS and 3 CLASS.
                    If X_Adi_Camp(2) Then X_App = X_App & X_Adif_Tag(4) & Trim(Len(X_Str_Lin(7))) & ">" & X_Str_Lin(7)
                    X_App = X_App & X_Adif_Tag(6) & Trim(Len(X_Str_Lin(8))) & ">" & X_Str_Lin(8)
                    X_App = X_App & X_Adif_Tag(5) & Trim(Len(X_Str_Lin(9))) & ">" & X_Str_Lin(9)


                    If X_Adi_Camp(1) Then X_App = X_App & X_Adif_Tag(8) & Trim(Len(X_Str_Lin(3))) & ">" & X_Str_Lin(3)

                    If X_Adi_Camp(3) Then X_App = X_App & X_Adif_Tag(23) & Trim(Len(X_Str_Lin(10))) & ">" & X_Str_Lin(10)
                    ' COMMENT joins the comment text with up to three suffixes. Each suffix is
                    ' empty when its flag (15, 17 or 18) is off, so the summed length always
                    ' matches the joined text. For example, "TNX" (3) plus " Jolly Y" (8) gives
                    ' "<COMMENT:11>TNX Jolly Y".
                    If X_Adi_Camp(4) Then
                        ReDim X_Note5(3)


                        If X_Adi_Camp(15) Then
                            X_Note5(1) = X_App_Notes & X_Str_Lin(11)
                        Else
                            X_Note5(1) = ""
                        End If

                        If X_Adi_Camp(17) Then
                            ' Only an exact "Y" in the column adds the suffix; any other value,
                            ' including lowercase, adds nothing.
                            If X_Str_Lin(16) = "Y" Then
                                X_Note5(2) = " Jolly Y"
                            Else
                                X_Note5(2) = ""
                            End If
                        Else
                            X_Note5(2) = ""
                        End If

                        If X_Adi_Camp(18) Then
                            If X_Str_Lin(17) = "Y" Then
                                X_Note5(3) = " Sp.D. Y"
                            Else
                                X_Note5(3) = ""
                            End If
                        Else
                            X_Note5(3) = ""
                        End If


                        X_Tempo = Len(X_Str_Lin(14)) + Len(X_Note5(1)) + Len(X_Note5(2)) + Len(X_Note5(3))
                        X_App = X_App & X_Adif_Tag(11) & Trim(Str$(X_Tempo)) & ">" & X_Str_Lin(14) & X_Note5(1) & X_Note5(2) & X_Note5(3)
                    End If


                    ' Flags 5 to 9 add RST_RCVD, COUNTRY, DXCC, FREQ and GRIDSQUARE. FREQ takes
                    ' LOG_QSO_QRG through tag index 21.
                    If X_Adi_Camp(5) Then X_App = X_App & X_Adif_Tag(19) & Trim(Len(X_Str_Lin(34))) & ">" & X_Str_Lin(34)
                    If X_Adi_Camp(6) Then X_App = X_App & X_Adif_Tag(10) & Trim(Len(X_Str_Lin(24))) & ">" & X_Str_Lin(24)
                    If X_Adi_Camp(7) Then X_App = X_App & X_Adif_Tag(20) & Trim(Len(X_Str_Lin(47))) & ">" & X_Str_Lin(47)
                    If X_Adi_Camp(8) Then X_App = X_App & X_Adif_Tag(21) & Trim(Len(X_Str_Lin(25))) & ">" & X_Str_Lin(25)
                    If X_Adi_Camp(9) Then X_App = X_App & X_Adif_Tag(22) & Trim(Len(X_Str_Lin(15))) & ">" & X_Str_Lin(15)

                    If X_Adi_Camp(10) Then

                    End If
                    ' QTH takes LOG_CITY, REGION takes LOG_QSO_PV_RE_SIG, DISTANCE takes LOG_QRB
                    ' and STX takes LOG_QSO_PROG.
                    If X_Adi_Camp(11) Then X_App = X_App & X_Adif_Tag(9) & Trim(Len(X_Str_Lin(38))) & ">" & X_Str_Lin(38)
                    If X_Adi_Camp(12) Then X_App = X_App & X_Adif_Tag(30) & Trim(Len(X_Str_Lin(49))) & ">" & X_Str_Lin(49)
                    If X_Adi_Camp(13) Then X_App = X_App & X_Adif_Tag(31) & Trim(Len(X_Str_Lin(43))) & ">" & X_Str_Lin(43)
                    If X_Adi_Camp(14) Then X_App = X_App & X_Adif_Tag(24) & Trim(Len(X_Str_Lin(11))) & ">" & X_Str_Lin(11)
                    If X_Adi_Camp(15) Then
                    End If
                    If X_Adi_Camp(16) Then
                    End If
                    If X_Adi_Camp(17) Then


                    End If
                    If X_Adi_Camp(18) Then


                    End If

                    ' Flags 19 to 23 add PFX, POINT_QSO, GEN_QS, MY_GRIDSQUARE and GEN_AT, each
                    ' from its own X_Str_Lin slot.
                    If X_Adi_Camp(19) Then X_App = X_App & X_Adif_Tag(25) & Trim(Len(X_Str_Lin(41))) & ">" & X_Str_Lin(41)
                    If X_Adi_Camp(20) Then X_App = X_App & X_Adif_Tag(26) & Trim(Len(X_Str_Lin(19))) & ">" & X_Str_Lin(19)
                    If X_Adi_Camp(21) Then X_App = X_App & X_Adif_Tag(15) & Trim(Len(X_Str_Lin(4))) & ">" & X_Str_Lin(4)
                    If X_Adi_Camp(22) Then X_App = X_App & X_Adif_Tag(27) & Trim(Len(X_Str_Lin(46))) & ">" & X_Str_Lin(46)
                    If X_Adi_Camp(23) Then X_App = X_App & X_Adif_Tag(32) & Trim(Len(X_Str_Lin(22))) & ">" & X_Str_Lin(22)

                    ' With flag 16, NOTES also gets the padded label and LOG_QSO_PROG, and its
                    ' count is X_Note3. Otherwise only the note text is written.
                    If X_Adi_Camp(24) Then
                        If X_Adi_Camp(16) Then
                            X_App = X_App & X_Adif_Tag(14) & X_Note3 & ">" & X_Str_Lin(26) & X_App_Notes & X_Str_Lin(11)
                        Else
                            X_App = X_App & X_Adif_Tag(14) & Trim(Len(X_Str_Lin(26))) & ">" & X_Str_Lin(26)
                        End If
                    End If
                    ' Flags 25 to 27 add CQZ, ITUZ and QSO_ANN.
                    If X_Adi_Camp(25) Then X_App = X_App & X_Adif_Tag(28) & Trim(Len(X_Str_Lin(44))) & ">" & X_Str_Lin(44)
                    If X_Adi_Camp(26) Then X_App = X_App & X_Adif_Tag(29) & Trim(Len(X_Str_Lin(45))) & ">" & X_Str_Lin(45)
                    If X_Adi_Camp(27) Then X_App = X_App & X_Adif_Tag(33) & Trim(Len(X_Str_Lin(18))) & ">" & X_Str_Lin(18)

                    If X_Adi_Camp(28) Then
                    End If
                    If X_Adi_Camp(29) Then


                    End If
                    If X_Adi_Camp(30) Then

                    End If

                    ' Station callsign and operator use the same rule as the fixed set. They are
                    ' written whatever the flags say, always last before <EOR>.
                    If X_Spec_Call_Use Then
                        X_App = X_App & X_Adif_Tag(18) & Trim(Len(X_Str_Lin(30))) & ">" & X_Str_Lin(30)
                        X_App = X_App & X_Adif_Tag(13) & Trim(Len(X_Str_Lin(31))) & ">" & X_Str_Lin(31)
                    Else
                        X_App = X_App & X_Adif_Tag(18) & Trim(Len(X_Str_Lin(20))) & ">" & X_Str_Lin(20)
                        X_App = X_App & X_Adif_Tag(13) & Trim(Len(X_Str_Lin(21))) & ">" & X_Str_Lin(21)
                    End If


                    X_App = X_App & "<EOR>"

                    Using sw As StreamWriter = File.AppendText(X_Percorso)

                        sw.WriteLine(X_App)
                    End Using
            End Select


            ' DoEvents lets the form repaint and react during the loop, which otherwise blocks the
            ' UI thread.
            Application.DoEvents()
            X_App = ""
            ' The row count must not exceed Pgb_Stato.Maximum, since a ProgressBar throws
            ' ArgumentOutOfRangeException for a value above it.
            Pgb_Stato.Value = X_Qso_N
            ' The 50 ms pause is taken per row, so 1000 contacts add at least 50 seconds to the
            ' export.
            System.Threading.Thread.Sleep(50)
            ' Str$ puts a leading space before a positive number, so the label shows " 12".
            Lbl_Qso_N.Text = Str$(X_Qso_N)
            Application.DoEvents()
            X_Qso_N = X_Qso_N + 1
        Loop


    End Sub


    ''' <summary>
    ''' Shows the field-selection panel and hides the export panel and progress bar. Export and path
    ''' buttons stay disabled until Btn_Conf_Click finds a selected field.
    ''' </summary>
    Private Sub Btn_Sel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Sel.Click

        Pan_Adi_C.Visible = False
        Pan_Sel_Adi.Visible = True
        Pgb_Stato.Visible = False
        btn_Exp.Enabled = False
        btn_Perc.Enabled = False

    End Sub

    Private Sub Btn_Conf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Conf.Click

        Dim X_Cont As Integer

        ' Only flags 0 to 26 are checked, so selecting only flags 27 or higher does not count as a
        ' choice here.
        For X_Cont = 0 To 26
            If X_Adi_Camp(X_Cont) = True Then
                ' X_Adi_Cust is only set to True in this handler, never cleared, so a True left
                ' from an earlier confirmation stays even if every flag is now off.
                X_Adi_Cust = True
                Exit For
            End If
        Next

        ' With no flag found, the panels and buttons stay as Btn_Sel_Click left them, so export
        ' remains disabled.
        If Not X_Adi_Cust Then

        Else
            Pan_Adi_C.Visible = True
            Pan_Sel_Adi.Visible = False

            Pgb_Stato.Visible = True
            btn_Perc.Enabled = True
            btn_Exp.Enabled = True
        End If


    End Sub

End Class

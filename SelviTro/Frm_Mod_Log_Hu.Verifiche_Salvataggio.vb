' Supports the form that edits one hunter log entry. It highlights the chosen minute and second in
' two time grids, checks for a duplicate contact, and marks which of 36 edited fields changed. It
' also checks the received serial, loads the activity's details into the form, and saves the edit.
' Each query runs the text that Crea_Sql(n) leaves in X_Sql(n) through the shared X_Cmd_C on
' X_Con_Dbg, which is opened only when it is found closed. X_Code_Prog_Use is set by Legge_Attiv
' and read by Controllo_Errori_Qso, so Legge_Attiv must run first.
Imports System.Data.SqlServerCe

Partial Public Class Frm_Mod_Log_Hu
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Resets all 60 cells of Dgv_Time_M (columns 0 to 4, rows 0 to 11) to white, then paints cyan
    ''' each cell whose text equals X_Minut as a two-digit string. Every cell needs a value, because
    ''' ToString is called on each one.
    ''' </summary>
    Sub Colora_Dgv_M()

        Dim X_Minut_S As String
        Dim X_Ind_c, X_Ind_r As Integer
        Dim X_Col_Bac As Color

        For X_Ind_c = 0 To 4

            For X_Ind_r = 0 To 11

                Dgv_Time_M.Rows(X_Ind_r).Cells(X_Ind_c).Style.BackColor = Color.White

            Next

        Next


        ' Str puts a leading space before a non-negative number and Trim removes it. Padding then
        ' turns 7 into "07", so it matches the grid text.
        X_Minut_S = Trim(Str(X_Minut))

        If X_Minut_S.Length = 1 Then

            X_Minut_S = "0" & X_Minut_S

        End If

        For X_Ind_c = 0 To 4

            For X_Ind_r = 0 To 11


                If Dgv_Time_M(X_Ind_c, X_Ind_r).Value.ToString = X_Minut_S Then

                    Dgv_Time_M.Rows(X_Ind_r).Cells(X_Ind_c).Style.BackColor = Color.Cyan

                End If


            Next

        Next


    End Sub

    ''' <summary>
    ''' Same steps as Colora_Dgv_M, applied to Dgv_Time_S and X_Second.
    ''' </summary>
    Sub Colora_Dgv_S()

        Dim X_Secon As String
        Dim X_Ind_c, X_Ind_r As Integer
        Dim X_Col_Bac As Color

        For X_Ind_c = 0 To 4

            For X_Ind_r = 0 To 11

                Dgv_Time_S.Rows(X_Ind_r).Cells(X_Ind_c).Style.BackColor = Color.White

            Next

        Next


        X_Secon = Trim(Str(X_Second))

        If X_Secon.Length = 1 Then

            X_Secon = "0" & X_Secon

        End If

        For X_Ind_c = 0 To 4

            For X_Ind_r = 0 To 11


                If Dgv_Time_S(X_Ind_c, X_Ind_r).Value.ToString = X_Secon Then

                    Dgv_Time_S.Rows(X_Ind_r).Cells(X_Ind_c).Style.BackColor = Color.Cyan

                End If


            Next

        Next


    End Sub

    ''' <summary>
    ''' Runs X_Sql(19) and treats any returned row as a duplicate, setting error 1. If no row comes
    ''' back, X_Error and X_Dupe stay False.
    ''' </summary>
    Sub Controllo_Log()

        X_Error = False
        X_Dupe = False


        Crea_Sql(19)
        X_Cmd_C = New SqlCeCommand(X_Sql(19), X_Con_Dbg)

        Dim X_Reader As Data.SqlServerCe.SqlCeDataReader

        If X_Con_Dbg.State = ConnectionState.Closed Then

            X_Con_Dbg.Open()

        End If

        X_Reader = X_Cmd_C.ExecuteReader

        While X_Reader.Read

            X_Error = True
            X_Err_Num = 1

            ' With several rows, X_Log_Num_Err keeps the LOG_QSO_PROG of the last row read.
            X_Log_Num_Err = CInt((X_Reader("LOG_QSO_PROG").ToString))

            X_Dupe = True


        End While

        X_Reader.Close()

    End Sub


    ''' <summary>
    ''' Marks in X_Sav each of the indexes 0 to 35 where X_Old_Mod and X_New_Mod differ. X_Save_Gen
    ''' is only ever set True here and never reset, so a True from an earlier call remains.
    ''' </summary>
    Private Sub Controllo_Save()

        Dim X_Ind_c As Integer

        For X_Ind_c = 0 To 35

            X_Sav(X_Ind_c) = False

        Next

        For X_Ind_c = 0 To 35

            If X_Old_Mod(X_Ind_c) <> X_New_Mod(X_Ind_c) Then

                X_Sav(X_Ind_c) = True
                X_Save_Gen = True


            End If

        Next

    End Sub
    ''' <summary>
    ''' When the activity uses serials (X_Code_Prog_Use "Y"), only a received serial of exactly "0"
    ''' is error 1. Any other text, including an empty one, passes.
    ''' </summary>
    Private Sub Controllo_Errori_Qso()

        X_Err_Num = 0
        X_Error = False

        If X_Code_Prog_Use = "Y" Then

            If txt_Prog_ric_Hu.Text = "0" Then

                X_Error = True
                X_Err_Num = 1


            Else

            End If

        Else

            'Qui le cose che non hanno regolamento

        End If


    End Sub

    ''' <summary>
    ''' Fills the form from the rows of X_Sql(3), so each row overwrites the previous one and the
    ''' last row wins. Lbl_Call takes the stored CALL only when X_Stroke_Num is 0; otherwise it
    ''' shows txt_Rice.
    ''' </summary>
    Private Sub Legge_Attiv()

        ' Stays True unless a row is found, so an unknown call is refused.
        X_Error = True
        Crea_Sql(3)
        X_Cmd_C = New SqlCeCommand(X_Sql(3), X_Con_Dbg)

        Dim X_Reader As Data.SqlServerCe.SqlCeDataReader

        If X_Con_Dbg.State = ConnectionState.Closed Then

            X_Con_Dbg.Open()

        End If

        X_Reader = X_Cmd_C.ExecuteReader

        ' The Finally closes the reader even when CInt throws on a non-numeric CODE_ATTIV.
        Try
        While X_Reader.Read


            X_Code_Prog_Use = X_Reader("CODE_PROG").ToString

            If X_Stroke_Num = 0 Then

                Lbl_Call.Text = X_Reader("CALL").ToString

            Else

                Lbl_Call.Text = txt_Rice.Text

            End If
            txt_FM.Text = X_Reader("GEN_MF").ToString
            txt_Oper.Text = X_Reader("OPER").ToString
            Cmb_Coun.Text = X_Reader("COUNTRY").ToString
            Lbl_Flag.Text = X_Reader("FLAG_CODE").ToString

            X_Flag = X_Reader("FLAG_CODE").ToString

            Txt_Sta.Text = X_Reader("STATE").ToString
            Txt_Locat.Text = X_Reader("LOCATOR").ToString
            Txt_Ema_M.Text = X_Reader("EMAIL_ATT").ToString
            Lbl_Cap.Text = X_Reader("CAP").ToString
            Txt_City.Text = X_Reader("CITY").ToString
            txt_Qth.Text = X_Reader("INDIR").ToString


            X_Code_Prog_Use = X_Reader("CODE_PROG").ToString

            X_Cod_Point = CInt(X_Reader("CODE_ATTIV").ToString)

            X_Error = False
            X_At_Ok = True


        End While
        Finally
            X_Reader.Close()
        End Try

        ' "N" forces the serial to "0" and locks the box. Any other value enables it, including a
        ' value left over from an earlier call when no row was read.
        If X_Code_Prog_Use = "N" Then

            txt_Prog_ric_Hu.Text = "0"
            txt_Prog_ric_Hu.Enabled = False

        Else

            txt_Prog_ric_Hu.Enabled = True

        End If


    End Sub


    ''' <summary>
    ''' The steps run in a fixed order: X_Sql(7), the score recalculation, X_Backup, X_Sql(4), then
    ''' the btn_Fin click. If any statement throws, none of the later steps run.
    ''' </summary>
    Private Sub Salva_Modifiche()

        Crea_Sql(7)

        X_Cmd_C = New SqlCeCommand(X_Sql(7), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then

            X_Con_Dbg.Open()

        End If

        X_Cmd_C.ExecuteNonQuery()

        ' The score changes only after the first statement has run without throwing. A change
        ' leaves the next serial (X_Prog_Use) as it was.

        Calcola_Score()

        X_Backup = True

        Crea_Sql(4)

        X_Cmd_C = New SqlCeCommand(X_Sql(4), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then

            X_Con_Dbg.Open()

        End If

        X_Cmd_C.ExecuteNonQuery()

        ' Runs btn_Fin's Click handler as if the user had pressed it.
        btn_Fin.PerformClick()

    End Sub

    ''' <summary>
    ''' Before any search X_Cod_Point is read here for the stored call, then the hunter points of
    ''' the mode are loaded.
    ''' </summary>
    Private Sub Carica_Point()
        Dim X_Reader As SqlCeDataReader
        Crea_Sql(12)
        X_Cmd_C = New SqlCeCommand(X_Sql(12), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader = X_Cmd_C.ExecuteReader
        While X_Reader.Read
            ' With several rows, the last one read sets X_Cod_Point.
            X_Cod_Point = CInt(X_Reader("CODE_ATTIV").ToString)
        End While
        X_Reader.Close()
        Carica_Punti()
    End Sub

    ''' <summary>
    ''' Hunter score of the log in use: the points of its contacts not annulled, into Lbl_Scor and
    ''' X_Score_Log. SUM over no rows reads as "" and counts as 0.
    ''' </summary>
    Private Sub Calcola_Score()
        Dim X_Reader As SqlCeDataReader
        Dim X_Tot As String = ""
        X_Cmd_C = New SqlCeCommand("SELECT SUM(LOG_QSO_POINT) AS X_Tot FROM LOG_HUN WHERE LOG_QSO_ANN = 'N' " &
                                   "AND LOG_NUM = @Num AND LOG_QSO_YEAR = @Year AND LOG_CALL_USE = @Call", X_Con_Dbg)
        ' The sum is limited to the log number, year and call in use.
        X_Cmd_C.Parameters.AddWithValue("@Num", X_Log_Num_Use)
        X_Cmd_C.Parameters.AddWithValue("@Year", X_Year_Use)
        X_Cmd_C.Parameters.AddWithValue("@Call", X_Call_Use)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader = X_Cmd_C.ExecuteReader
        While X_Reader.Read
            X_Tot = X_Reader("X_Tot").ToString
        End While
        X_Reader.Close()
        If X_Tot = "" Then X_Tot = "0"
        X_Score_Log = X_Tot
        Lbl_Scor.Text = X_Tot
    End Sub

    ''' <summary>
    ''' Reads three point values from X_Sql(14) and picks one by the mode in cmb_Mod_Hu: SSB uses
    ''' POINT_HU_F, CW uses POINT_HU_C, and the six listed digital modes use POINT_HU_D. Any other
    ''' mode leaves lbl_Pun_Hu unchanged. If no row is read, a listed mode gets Nothing and the
    ''' label ends up empty.
    ''' </summary>
    Private Sub Carica_Punti()

        Dim X_Reader As SqlCeDataReader
        Dim X_Pun(5) As String


        Crea_Sql(14)


        X_Cmd_C = New SqlCeCommand(X_Sql(14), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then

            X_Con_Dbg.Open()

        End If

        X_Reader = X_Cmd_C.ExecuteReader

        While X_Reader.Read

            X_Pun(0) = X_Reader("POINT_HU_F").ToString
            X_Pun(1) = X_Reader("POINT_HU_C").ToString
            X_Pun(2) = X_Reader("POINT_HU_D").ToString

        End While

        X_Reader.Close()

        Select Case cmb_Mod_Hu.Text

            Case "SSB" : lbl_Pun_Hu.Text = X_Pun(0)
            Case "CW" : lbl_Pun_Hu.Text = X_Pun(1)
            Case "RTTY", "PSK31", "PSK64", "PSK125", "FT4", "FT8" : lbl_Pun_Hu.Text = X_Pun(2)

            Case Else

        End Select

    End Sub

End Class

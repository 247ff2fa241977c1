' Handles the QSO entry buttons of the log form: saving a contact, cancelling or deleting the last
' one, editing, viewing the log, and filling operator data from callbook lookups. Btn_Ann_Click
' and Btn_Del_Last_Click only arm X_Annulla or X_Delete and leave btn_Sav enabled, so the change
' itself happens on the next btn_Sav_Click, which picks its branch from those flags. Each save
' branch runs SqlCeCommand objects through the shared X_Cmd, opening X_Con_Dbg when it is closed,
' then recounts the score, exports the Cabrillo file and writes the log files. A successful QRZ or
' HamQTH lookup sets X_Regis_Call, which makes the following save also run X_Sql(21) on X_Con_Dbl.
Imports System.Data.SqlClient
Imports Ionic.Zip
Imports System
Imports System.Threading
Imports System.Text
Imports System.Data.SqlServerCe

Partial Public Class Frm_Log_Att
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the contact in the form or, when armed, applies a pending cancel or delete; every path
    ''' that writes ends by refreshing the score and counters, exporting the Cabrillo file and
    ''' calling Scrive_Int and Scrive_Qso.
    ''' </summary>
    Private Sub btn_Sav_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btn_Sav.Click

        Dim X_Ele_Err As Integer

        ' X_Annulla is set by Btn_Ann_Click; X_Sql(19) is read right after Crea_Sql(19), so the
        ' text built for index 19 is what runs here.
        If X_Annulla Then
            Crea_Sql(19)
            X_Cmd = New SqlCeCommand(X_Sql(19), X_Con_Dbg)
            ' X_Con_Dbg is opened only when it is closed and is left open afterwards, so the same
            ' connection serves the later commands in this handler.
            If X_Con_Dbg.State = ConnectionState.Closed Then
                X_Con_Dbg.Open()
            End If
            X_Cmd.ExecuteNonQuery()

            X_Backup = True

            btn_Clea_Click(sender, e)

            Calcola_Score()
            Conta_Qso(1)

            Frm_Exp_Log.Esporta_Cabrillo(2)

            Scrive_Int(X_Per_Logs, "log")
            Scrive_Qso(X_Per_Logs, "log")

        ElseIf X_Delete Then

            ' X_Delete is set by Btn_Del_Last_Click, which arms this branch.
            Crea_Sql(18)

            X_Cmd = New SqlCeCommand(X_Sql(18), X_Con_Dbg)
            If X_Con_Dbg.State = ConnectionState.Closed Then
                X_Con_Dbg.Open()
            End If
            X_Cmd.ExecuteNonQuery()

            ' Keeps the progressive number at 1 or more: with X_Prog_Use at 1 the delete drops it
            ' to 0 and the next line puts it back to 1, while 5 simply becomes 4.
            X_Prog_Use = X_Prog_Use - 1
            If X_Prog_Use = 0 Then
                X_Prog_Use = 1
            End If

            lbl_Pro.Text = X_Prog_Use.ToString

            ' The score is counted again first, so ELEN_LOG gets the score after the delete.
            Calcola_Score()
            Crea_Sql(8)

            X_Cmd = New SqlCeCommand(X_Sql(8), X_Con_Dbg)
            If X_Con_Dbg.State = ConnectionState.Closed Then
                X_Con_Dbg.Open()
            End If
            X_Cmd.ExecuteNonQuery()

            X_Backup = True

            btn_Clea_Click(sender, e)

            Calcola_Score()
            Conta_Qso(1)

            Frm_Exp_Log.Esporta_Cabrillo(2)

            Scrive_Int(X_Per_Logs, "log")
            Scrive_Qso(X_Per_Logs, "log")

        Else

            ' Normal save path: frequency check, then date and time check, then contact checks;
            ' any failure returns before anything is written to the database.
            Controllo_Qrg()
            If X_Error Then
                lbl_Avvisa.BackColor = Color.Yellow
                lbl_Avvisa.ForeColor = Color.Red

                Select Case X_Err_Num
                    Case 1
                        ' Resource keys are "String" plus an offset number; Str puts a leading
                        ' space before positive values and Trim removes it, so with X_Lang_Value
                        ' at 0 the key is "String338".
                        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(338 + X_Lang_Value)))
                    Case 2
                        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(339 + X_Lang_Value)))
                End Select

                Cmb_Mhz.Focus()
                Exit Sub
            End If
            X_Error = False

            ' Stores the end time code; if it comes out below the start code in Lbl_Tcod_In, for
            ' example 5 against 10, it is raised to 10 so the end never precedes the start.
            Lbl_Tcod_Ou.Text = Trim(Str(Code_Time(X_Time_Utc)))

            If CInt(Lbl_Tcod_Ou.Text) < CInt(Lbl_Tcod_In.Text) Then
                Lbl_Tcod_Ou.Text = Lbl_Tcod_In.Text
            End If

            Controllo_DaTime()
            If X_Error Then
                lbl_Avvisa.BackColor = Color.Yellow
                lbl_Avvisa.ForeColor = Color.Red

                ' Each case shows a message built from two resources and sends the user to the
                ' field in error: the date picker, or the hour or minute entry through its click
                ' handler.
                Select Case X_Err_Num
                    Case 2
                        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(101 + X_Lang_Value))) & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(340 + X_Lang_Value)))
                        Dtp_Data_L.Focus()
                    Case 3
                        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(341 + X_Lang_Value))) & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(340 + X_Lang_Value)))
                        Lbl_H_L_Click(sender, e)
                    Case 4
                        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(342 + X_Lang_Value))) & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(340 + X_Lang_Value)))
                        Lbl_M_L_Click(sender, e)
                End Select

                X_Error = False
                Exit Sub
            End If

            Controllo_Errori_Qso()
            If X_Error Then
                X_Ele_Err = X_Err_Num
                Exit Sub
            End If

            Assegna_Value()
            ' X_Regis_Call is set after a successful lookup in btn_Ham_Click or btn_Qrz_Click;
            ' X_Con_Dbl is opened only for this command and closed again right after it.
            If X_Regis_Call Then
                Crea_Sql(21)
                X_Cmd = New SqlCeCommand(X_Sql(21), X_Con_Dbl)
                If X_Con_Dbl.State = ConnectionState.Closed Then
                    X_Con_Dbl.Open()
                End If
                X_Cmd.ExecuteNonQuery()
                X_Con_Dbl.Close()
            End If

            ' The insert at index 3 comes first, then the progressive number, then the score, so
            ' X_Sql(8), built after Calcola_Score, carries the updated score.
            Crea_Sql(3)

            X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbg)
            If X_Con_Dbg.State = ConnectionState.Closed Then
                X_Con_Dbg.Open()
            End If
            X_Cmd.ExecuteNonQuery()

            X_Prog_Use = X_Prog_Use + 1
            lbl_Pro.Text = X_Prog_Use.ToString

            X_Backup = True

            Calcola_Score()

            Crea_Sql(8)

            X_Cmd = New SqlCeCommand(X_Sql(8), X_Con_Dbg)
            If X_Con_Dbg.State = ConnectionState.Closed Then
                X_Con_Dbg.Open()
            End If
            X_Cmd.ExecuteNonQuery()

            ' lbl_Scor is read after Frm_Main.Legge_Log_In_Uso, so it shows X_Score_Log as that
            ' call leaves it.
            Frm_Main.Legge_Log_In_Uso()
            lbl_Scor.Text = X_Score_Log

            Frm_Exp_Log.Esporta_Cabrillo(2)

            Scrive_Int(X_Per_Logs, "log")
            Scrive_Qso(X_Per_Logs, "log")

            Show_Log()
            btn_Clea_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Calls Assegna_Old(2), then opens Frm_Mod_Log modally; ShowDialog blocks until that form
    ''' closes, so the clear, the title reset and X_Tim_Aut all come after the edit is finished.
    ''' </summary>
    Private Sub Btn_Modi_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles Btn_Modi.Click

        Assegna_Old(2)

        lbl_Titolo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(277 + X_Lang_Value))) & " By: " & txt_Rice.Text

        Frm_Mod_Log.ShowDialog()
        btn_Clea_Click(sender, e)

        lbl_Titolo.Text = "Log by : " + X_Call_Use & " " & X_Ope_Use & " " & _
                          My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(44 + X_Lang_Value)))

        X_Tim_Aut = True
    End Sub

    ''' <summary>
    ''' Only arms the cancel: the message warns the user, Btn_Modi and btn_Vedi_Q are disabled, and
    ''' btn_Sav_Click does the work when it finds X_Annulla set.
    ''' </summary>
    Private Sub Btn_Ann_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Btn_Ann.Click


        lbl_Avvisa.ForeColor = Color.Red
        lbl_Avvisa.BackColor = Color.Yellow
        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(143 + X_Lang_Value)))

        btn_Sav.Enabled = True
        Btn_Modi.Enabled = False
        btn_Vedi_Q.Enabled = False

        btn_Sav.Focus()

        X_Annulla = True
    End Sub

    ''' <summary>
    ''' Same arming pattern as Btn_Ann_Click but with X_Delete, so the next btn_Sav_Click runs
    ''' X_Sql(18) and recounts.
    ''' </summary>
    Private Sub Btn_Del_Last_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles Btn_Del_Last.Click

        lbl_Avvisa.ForeColor = Color.Red
        lbl_Avvisa.BackColor = Color.Yellow
        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(144 + X_Lang_Value)))


        X_Delete = True
        btn_Sav.Enabled = True
        Btn_Modi.Enabled = False
        btn_Vedi_Q.Enabled = False

        btn_Sav.Focus()

    End Sub

    Private Sub btn_Vedi_Q_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles btn_Vedi_Q.Click

        ' Does nothing while txt_Rice is empty.
        If txt_Rice.TextLength = 0 Then
            Exit Sub
        End If

        btn_Fin.Enabled = False
        btn_Vedi_Q.Enabled = False
        Btn_Modi.Enabled = False

        ' With X_Dupe set, Show_Log runs with X_Vedi_Qso as it already is and both flags are
        ' cleared afterwards; otherwise X_Vedi_Qso is set first so Show_Log sees it.
        If X_Dupe Then
            Show_Log()
            X_Dupe = False
            X_Vedi_Qso = False
        Else
            X_Vedi_Qso = True
            Show_Log()
        End If

        ' The controls turned off here are not turned back on in this handler; Tim_Log_W is
        ' started instead.
        Btn_Ann.Enabled = False
        Dgv_Log_A.Enabled = False
        Tim_Log_W.Enabled = True

    End Sub

    ''' <summary>
    ''' Looks up the received call on the service address in X_Imp_Data(11), logging in first when
    ''' needed, copies fields of X_QH_Str into the form, then searches TAB_OPE for the operator name
    ''' to fill txt_FM.
    ''' </summary>
    Private Sub btn_Ham_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btn_Ham.Click

        Dim X_Cmd_Read As SqlCeDataReader
        Dim St As String
        Dim X_Rsp_Len As Integer

        If txt_Rice.TextLength < 1 Then
            Exit Sub
        End If

        X_H_Url = X_Imp_Data(11)

        HAMQ_Data = New DataSet("H_Data")
        ' Tim_Rit1 is stopped during the lookup and restarted only when the lookup reports no
        ' error.
        Tim_Rit1.Enabled = False

        If X_HamQ_is_Online Then
            btn_Ham.BackColor = Color.Lime
            Legge_Call_H(X_Rice_Call)

        Else
            ' When not yet online: log in; if that fails, show the message and return without a
            ' lookup; on success, record X_Time_Code in X_Ham_Sc and start tim_A_Ham.
            Login_HamQ()
            If Not X_HamQ_is_Online Then
                lbl_Avvisa.ForeColor = Color.Red
                lbl_Avvisa.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(119 + X_Lang_Value)))

                Exit Sub
            End If

            X_Ham_Sc = X_Time_Code

            tim_A_Ham.Enabled = True

            btn_Ham.BackColor = Color.Lime
            Legge_Call_H(X_Rice_Call)
        End If

        ' These boxes are filled before the cleanup loop below, so they show the text as received;
        ' only X_QH_Str is changed by the loop.
        txt_Oper.Text = X_QH_Str(0)
        txt_Qth.Text = X_QH_Str(2) + " " + X_QH_Str(3)
        Txt_Cit.Text = X_QH_Str(4)
        Lbl_Cap.Text = X_QH_Str(5)
        Txt_Locat.Text = X_QH_Str(6)
        Cmb_Coun.Text = X_QH_Str(7)
        Lbl_Ema.Text = X_QH_Str(8)

        ' Correzzione lettere accentate
        For X_Rsp_Len = 0 To 15

            ' The loop touches indexes 0 to 15, so X_QH_Str needs at least 16 elements. Vowel and
            ' apostrophe pairs are replaced before apostrophes are doubled, so "Citta'" becomes
            ' "Città" rather than "Citta''".
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "i'", "ì")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "e'", "è")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "o'", "ò")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "u'", "ù")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "a'", "à")

            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "I'", "Ì")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "E'", "È")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "O'", "Ò")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "U'", "Ù")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "A'", "À")

            ' Spaces around an apostrophe are removed, then each apostrophe is doubled: "D'
            ' Angelo" becomes "D'Angelo" and then "D''Angelo".
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), " ' ", "'")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "' ", "'")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), " '", "'")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "'", "''")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "  ", " ")

        Next X_Rsp_Len


        St = "SELECT NOME,GEN_COD,LANG_VAL FROM TAB_OPE WHERE NOME LIKE @Nome "

        X_Cmd = New SqlCeCommand(St, X_Con_Dbg)
        ' The parameter undoes the doubling, so "D''Angelo" is passed as "D'Angelo"; because LIKE
        ' is used, any % or _ in the name act as wildcards.
        X_Cmd.Parameters.AddWithValue("@Nome", Replace(X_QH_Str(0), "''", "'") & "")
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        X_Cmd_Read = X_Cmd.ExecuteReader()

        ' If several rows match, txt_FM ends with the GEN_COD of the last one read; with no rows,
        ' txt_FM keeps its previous text.
        Do While X_Cmd_Read.Read
            txt_FM.Text = X_Cmd_Read("GEN_COD").ToString
        Loop
        X_Cmd_Read.Close()

        ' On success X_Regis_Call is armed for the next save, and btn_Fin and txt_Rice are
        ' disabled so the call cannot be edited before btn_Sav is pressed.
        If X_Err_HamQ Then
            lbl_Avvisa.ForeColor = Color.Red
            lbl_Avvisa.Text = X_Err_St_HamQ

            Tim_Rit2.Enabled = True
        Else
            lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(343 + X_Lang_Value))) & " Hamqth.com"

            X_Regis_Call = True
            btn_Fin.Enabled = False
            txt_Rice.Enabled = False
            Tim_Rit1.Enabled = True
            btn_Sav.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Same flow as btn_Ham_Click, using the service address in X_Imp_Data(10) and the QRZ login
    ''' state, timer and error fields; only operator, locator and country are copied, and the
    ''' operator name comes from X_QH_Str(1) rather than index 0.
    ''' </summary>
    Sub btn_Qrz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Qrz.Click

        Dim X_Cmd_Read As SqlCeDataReader
        Dim St As String
        Dim X_Rsp_Len As Integer

        If txt_Rice.TextLength < 1 Then
            Exit Sub
        End If

        X_Q_Url = X_Imp_Data(10)

        QRZ_Data = New DataSet("Q_Data")
        Tim_Rit1.Enabled = False

        If X_Qrz_is_Online Then

            Legge_Call_Q(X_Rice_Call)

            btn_Qrz.BackColor = Color.Lime
        Else
            Login_Qrz()
            If Not X_Qrz_is_Online Then
                lbl_Avvisa.ForeColor = Color.Red
                lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(70 + X_Lang_Value)))

                Exit Sub
            End If

            X_Qrz_Sc = X_Time_Code
            tim_A_Qrz.Enabled = True

            btn_Qrz.BackColor = Color.Lime
            Legge_Call_Q(X_Rice_Call)

        End If

        txt_Oper.Text = X_QH_Str(1)
        Txt_Locat.Text = X_QH_Str(6)
        Cmb_Coun.Text = X_QH_Str(7)

        ' Correzzione lettere accentate
        For X_Rsp_Len = 0 To 15

            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "i'", "ì")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "e'", "è")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "o'", "ò")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "u'", "ù")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "a'", "à")

            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "I'", "Ì")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "E'", "È")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "O'", "Ò")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "U'", "Ù")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "A'", "À")

            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), " ' ", "'")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "' ", "'")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), " '", "'")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "'", "''")
            X_QH_Str(X_Rsp_Len) = Replace(X_QH_Str(X_Rsp_Len), "  ", " ")

        Next X_Rsp_Len

        St = "SELECT NOME,GEN_COD,LANG_VAL FROM TAB_OPE WHERE NOME LIKE @Nome "

        X_Cmd = New SqlCeCommand(St, X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@Nome", Replace(X_QH_Str(1), "''", "'") & "")
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        X_Cmd_Read = X_Cmd.ExecuteReader()

        Do While X_Cmd_Read.Read
            txt_FM.Text = X_Cmd_Read("GEN_COD").ToString
        Loop
        X_Cmd_Read.Close()

        ' Unlike btn_Ham_Click, Tim_Rit1 restarts here whether or not the lookup reported an
        ' error.
        Tim_Rit1.Enabled = True
        If X_Err_Qrz Then
            lbl_Avvisa.ForeColor = Color.Red
            lbl_Avvisa.Text = X_Err_St_Qrz

            Tim_Rit2.Enabled = True
        Else

            lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(343 + X_Lang_Value))) & " Qrz.com"
            X_Regis_Call = True
            btn_Fin.Enabled = False
            txt_Rice.Enabled = False
            btn_Sav.Focus()

        End If

    End Sub

End Class

' Fills the logging form from the local SQL Server Compact databases and checks a new contact
' before it is saved. Each lookup runs a query on X_Con_Dbl or X_Con_Dbg, opens the connection
' only when it is closed and leaves it open. The reader's columns are copied into form controls,
' into the Frm_Ins_Log form or into shared fields. The checks report through the shared X_Error
' and X_Err_Num rather than return values, so callers must read them right after the call. Most
' routines take their SQL from X_Sql, so Crea_Sql must be called with the matching index first.
Imports System.Data
Imports System.Data.SqlServerCe
Partial Public Class Frm_Log_Att
    Inherits System.Windows.Forms.Form

#Region "Legge_Hunters"
    ''' <summary>
    ''' Dispatches on the lookup source: 0 reads the local database, 1 and 2 trigger the online
    ''' buttons only when their use flags are True, and 3 or any other value does nothing.
    ''' </summary>
    Private Sub Legge_Hunters(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0 'Call
                Legge_Call_col()
            Case 1 'Qrz
                If X_Qrz_Use = True Then
                    Legge_Qrz()
                Else

                End If
            Case 2 'HAmQth
                If X_Ham_Use = True Then
                    Legge_HAmQth()
                Else

                End If
            Case 3 'Web 

            Case Else

        End Select
    End Sub
    Private Sub Legge_Call_col()
        ' X_Error starts True and is cleared only inside the read loop, so it stays True when the
        ' query built for index 1 returns no row.
        X_Error = True
        Crea_Sql(01)
        X_Cmd = New SqlCeCommand(X_Sql(01), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If
        Dim X_Read_Coll As SqlCeDataReader = X_Cmd.ExecuteReader
        ' If several rows come back, each one overwrites the controls, so the last row wins.
        While X_Read_Coll.Read
            txt_Oper.Text = X_Read_Coll("OPER").ToString
            txt_FM.Text = X_Read_Coll("GEN_MF").ToString
            txt_Qth.Text = X_Read_Coll("INDIR").ToString
            Cmb_Coun.Text = X_Read_Coll("COUNTRY").ToString
            X_Flag = X_Read_Coll("FLAG_COD").ToString
            Txt_Locat.Text = X_Read_Coll("LOCATOR").ToString
            Txt_Cit.Text = X_Read_Coll("CITY").ToString
            Txt_Stat.Text = X_Read_Coll("STATE").ToString
            Lbl_Cap.Text = X_Read_Coll("CAP").ToString
            Lbl_Cqz.Text = X_Read_Coll("CQ_ZON").ToString
            Lbl_Itz.Text = X_Read_Coll("ITU_ZON").ToString
            Lbl_Ema.Text = X_Read_Coll("EMAIL").ToString
            Lbl_Region.Text = X_Read_Coll("REGION").ToString
            Lbl_Pvs.Text = X_Read_Coll("PROV_SIG").ToString
            Lbl_Dxcc_Cod.Text = X_Read_Coll("CODE_DXCC").ToString
            X_Error = False
        End While
        X_Read_Coll.Close()
        ' An empty region is stored as "0", so Lbl_Region never stays blank after this lookup.
        If Lbl_Region.Text.Length = 0 Then
            Lbl_Region.Text = "0"
        End If
        ' With no flag code, X_Flag falls back to the resource name that Assegna_Img also uses for
        ' the default flag pictures.
        If X_Flag = "" Then
            X_Flag = "_248"
        End If
    End Sub
    Private Sub Legge_Qrz()
        ' The button is enabled first because PerformClick raises Click only on an enabled
        ' control; the click handler does the lookup.
        btn_Qrz.Enabled = True
        btn_Qrz.PerformClick()

    End Sub
    Private Sub Legge_HAmQth()
        btn_Ham.Enabled = True
        btn_Ham.PerformClick()
    End Sub
    ''' <summary>
    ''' Looks up X_Sc as a prefix in TAB_DXCC and fills X_Coun_Dat: slot 0 NAME, 1 IT_DEF, 2 CQ_DEF,
    ''' 3 CONTIN, 4 CON_DES, 5 FLAG, 6 STATE. It then shows the country, state and flag on this form
    ''' and on Frm_Ins_Log.
    ''' </summary>
    Public Sub Legge_Country(ByVal X_Sc As String)
        X_Error = True
        X_Err_Num = 0
        ' The count is for this prefix only.
        X_Num_Cou = 0
        X_Flag = "_248"
        ' All 16 slots are cleared so values from an earlier prefix never carry over to this one.
        For X_Ep As Integer = 0 To 15
            X_Coun_Dat(X_Ep) = ""
        Next
        Dim Sql As String = ""
        Dim X_Call As String

        X_Call = Trim(X_Sc)
        ' A blank prefix is replaced by "XXX", so the query always gets a non-empty parameter.
        If X_Call = "" Then
            X_Call = "XXX"
        End If
        Sql = "SELECT DISTINCT NAME,STATE FROM TAB_DXCC WHERE PREF_ID = @PREF_ID ORDER BY NAME DESC"
        X_Cmd = New SqlCeCommand(Sql, X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@PREF_ID", X_Call)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_dtr As SqlCeDataReader = X_Cmd.ExecuteReader
        ' Rows arrive in NAME DESC order, so slots 0 and 6 end up holding the last row read, and
        ' X_Num_Cou counts the distinct NAME and STATE pairs.
        While X_dtr.Read
            X_Coun_Dat(0) = X_dtr("NAME").ToString
            X_Coun_Dat(6) = X_dtr("STATE").ToString
            X_Num_Cou += 1
            X_Error = False
        End While
        X_dtr.Close()
        ' X_Call always has a length above zero here, so a prefix with no match leaves the sub at
        ' once, with X_Error True and the controls untouched.
        If X_Error = True Then
            If X_Call.Length > 0 Then
                Exit Sub
            End If
        Else
            ' The same query runs again to fill both country combo boxes with every match, so the
            ' user can choose when several countries share the prefix.
            If X_Num_Cou > 0 Then
                Cmb_Coun.Items.Clear()
                Frm_Ins_Log.Cmb_Country.Items.Clear()
                Sql = "SELECT DISTINCT NAME,STATE FROM TAB_DXCC WHERE PREF_ID = @PREF_ID  ORDER BY NAME DESC"
                X_Cmd = New SqlCeCommand(Sql, X_Con_Dbg)
                X_Cmd.Parameters.AddWithValue("@PREF_ID", X_Call)
                If X_Con_Dbg.State = ConnectionState.Closed Then
                    X_Con_Dbg.Open()
                End If
                Dim X_dtr_L As SqlCeDataReader = X_Cmd.ExecuteReader
                While X_dtr_L.Read
                    Cmb_Coun.Items.Add(X_dtr_L("NAME").ToString)
                    Frm_Ins_Log.Cmb_Country.Items.Add(X_dtr_L("NAME").ToString)
                End While
                X_dtr_L.Close()
            End If
            ' Details are read by the chosen name; if the name has several rows, the last one read
            ' fills slots 1 to 5.
            Sql = "SELECT * FROM TAB_DXCC WHERE NAME = @NAME  ORDER BY NAME DESC"
            X_Cmd = New SqlCeCommand(Sql, X_Con_Dbg)
            X_Cmd.Parameters.AddWithValue("@NAME", X_Coun_Dat(0))
            If X_Con_Dbg.State = ConnectionState.Closed Then
                X_Con_Dbg.Open()
            End If
            Dim X_dtr1 As SqlCeDataReader = X_Cmd.ExecuteReader
            While X_dtr1.Read
                X_Coun_Dat(1) = X_dtr1("IT_DEF").ToString
                X_Coun_Dat(2) = X_dtr1("CQ_DEF").ToString
                X_Coun_Dat(3) = X_dtr1("CONTIN").ToString
                X_Coun_Dat(4) = X_dtr1("CON_DES").ToString
                X_Coun_Dat(5) = X_dtr1("FLAG").ToString
                X_Error = False
            End While
            X_dtr1.Close()

        End If
        If X_Error = False Then
            X_Flag = X_Coun_Dat(5)
            Txt_Stat.Text = X_Coun_Dat(6)
            Frm_Ins_Log.Txt_State.Text = X_Coun_Dat(6)
            Frm_Ins_Log.Txt_Flag.Text = X_Coun_Dat(5)
            Cmb_Coun.Text = X_Coun_Dat(0)
            Frm_Ins_Log.Cmb_Country.Text = X_Coun_Dat(0)
            ' The flag code is used as a resource name; ResourceManager.GetObject returns Nothing
            ' for an unknown name, which leaves the picture empty.
            Pic_Flag_Qso.Image = My.Resources.ResourceManager.GetObject(X_Flag)
            Frm_Ins_Log.Pic_Flag_Qso.Image = My.Resources.ResourceManager.GetObject(X_Flag)
        End If
        ' Example: a prefix matching two NAME and STATE pairs gives X_Num_Cou = 2. The combo is
        ' then shown, a warning appears on both forms, saving is disabled and X_Ric_Cou is set, so
        ' a country must be picked before saving.
        If X_Num_Cou > 1 Then
            Cmb_Coun.Visible = True
            ' The message is resource "String" & N, where N = 337 + X_Lang_Value; X_Lang_Value 0
            ' gives "String337". Trim is needed because Str puts a leading space before positive
            ' numbers.
            Frm_Ins_Log.lbl_Avvx.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(337 + X_Lang_Value)))
            lbl_Avvisa.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(337 + X_Lang_Value)))
            btn_Sav.Enabled = False
            X_Ric_Cou = True
            Cmb_Coun.Focus()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Mode 1 sets X_Vedi_Qso to False and mode 2 sets it to True; any other value leaves it as it
    ''' was. The totals from queries 22 and 24 are then shown in Lbl_Coll and Lbl_Ann.
    ''' </summary>
    Private Sub Conta_Qso(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 1
                X_Vedi_Qso = False
            Case 2
                X_Vedi_Qso = True
        End Select
        Crea_Sql(22)
        X_Cmd = New SqlCeCommand(X_Sql(22), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_Read_Coll_1 As SqlCeDataReader = X_Cmd.ExecuteReader
        While X_Read_Coll_1.Read
            ' Only the last row's X_Tot is kept; with no rows the label keeps its previous text.
            Lbl_Coll.Text = X_Read_Coll_1("X_Tot").ToString
        End While
        X_Read_Coll_1.Close()
        Crea_Sql(24)
        X_Cmd = New SqlCeCommand(X_Sql(24), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_Read_Coll_2 As SqlCeDataReader = X_Cmd.ExecuteReader
        While X_Read_Coll_2.Read
            Lbl_Ann.Text = X_Read_Coll_2("X_Tot").ToString
        End While
        X_Read_Coll_2.Close()
    End Sub
    ''' <summary>
    ''' Reads X_Tot from query 20 into the shared X_Score_Log and shows it in lbl_Scor.
    ''' </summary>
    Private Sub Calcola_Score()
        Crea_Sql(20)
        X_Cmd = New SqlCeCommand(X_Sql(20), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_Read_Score As SqlCeDataReader = X_Cmd.ExecuteReader
        While X_Read_Score.Read
            Mod_Variabili.X_Score_Log = X_Read_Score("X_Tot").ToString
        End While
        X_Read_Score.Close()
        ' SUM over no contacts reads as "", which counts as 0.
        If X_Score_Log = "" Then X_Score_Log = "0"
        lbl_Scor.Text = X_Score_Log
    End Sub
#End Region
#Region "Controlli_Log"
    ''' <summary>
    ''' Duplicate check: any row from query 9 sets X_Dupe and X_Err_Num 1, and X_Log_Num_Err takes
    ''' LOG_QSO_PROG from the last matching row.
    ''' </summary>
    Private Sub Controllo_Log()
        X_Error = False
        X_Dupe = False
        Crea_Sql(9)
        X_Cmd_C = New SqlCeCommand(X_Sql(9), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_dtr_c As SqlCeDataReader = X_Cmd_C.ExecuteReader

        While X_dtr_c.Read
            X_Error = True
            X_Err_Num = 1
            X_Log_Num_Err = CInt(X_dtr_c("LOG_QSO_PROG").ToString)
            X_Dupe = True
        End While
        X_dtr_c.Close()

    End Sub
    ''' <summary>
    ''' Compares the entered date and time with the row that has the highest LOG_QSO_PROG among rows
    ''' with LOG_QSO_ANN = 'N' in the current log and year. The day of year is compared first, then
    ''' the hour, minute and second of LOG_T_IN. An earlier day gives error 2, and an earlier hour,
    ''' minute or second gives 3, 4 or 5.
    ''' </summary>
    Private Sub Controllo_DaTime()
        X_Error = False
        X_Err_Num = 0
        Dim X_Dt As Date
        Dim X_Max As String = ""
        Dim X_Log_Day_Code As Integer
        Dim X_Log_T_In As String = "00:00:00"
        Dim X_Split() As String
        Dim X_Tmp_Max As String = ""
        X_Tmp_Max = ""
        X_Max = "SELECT MAX(LOG_QSO_PROG) AS X_Max FROM LOG_ATT WHERE LOG_QSO_ANN = 'N' "
        X_Max &= "AND LOG_NUM = " & X_Log_Num_Use & " AND LOG_QSO_YEAR = " & X_Year_Use
        X_Cmd_C = New SqlCeCommand(X_Max, X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_dtr As SqlCeDataReader = X_Cmd_C.ExecuteReader
        While X_dtr.Read
            X_Tmp_Max = X_dtr("X_Max").ToString
        End While
        X_dtr.Close()
        ' An empty log makes MAX read as "", so it becomes "0" and CInt below does not fail.
        If X_Tmp_Max.Length = 0 Then
            X_Tmp_Max = "0"
        End If
        X_Max = "SELECT * FROM LOG_ATT WHERE LOG_NUM = " & X_Log_Num_Use & " "
        X_Max &= "AND LOG_QSO_PROG = " & CInt(X_Tmp_Max) & " AND LOG_QSO_YEAR = " & X_Year_Use
        X_Cmd_C = New SqlCeCommand(X_Max, X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_dtr_c As SqlCeDataReader = X_Cmd_C.ExecuteReader

        While X_dtr_c.Read

            X_Log_Day_Code = X_dtr_c("LOG_DAY_CODE").ToString
            X_Log_T_In = X_dtr_c("LOG_T_IN").ToString

        End While
        X_dtr_c.Close()
        X_Split = Split(X_Log_T_In, ":")
        X_Dt = Dtp_Data_L.Text
        Lbl_Day.Text = X_Dt.DayOfYear
        ' With no earlier row, the day code is set to today and the time stays "00:00:00", so the
        ' checks pass for any non-negative entered time.
        If X_Log_Day_Code = 0 Then
            X_Log_Day_Code = X_Dt.DayOfYear
        End If
        If X_Log_Day_Code > CInt(Lbl_Day.Text) Then
            X_Error = True
            X_Err_Num = 2
        ElseIf X_Log_Day_Code = CInt(Lbl_Day.Text) Then
            ' Example: last contact 14:30:10 on day 100 and new contact 14:30:05 on day 100. The
            ' hours and minutes are equal and 10 > 5, so X_Err_Num = 5. A new contact on day 101
            ' skips every time check.
            If CInt(X_Split(0)) > CInt(Lbl_H_L.Text) Then
                X_Error = True
                X_Err_Num = 3
            Else
                If CInt(X_Split(0)) = CInt(Lbl_H_L.Text) Then
                    If CInt(X_Split(1)) > CInt(Lbl_M_L.Text) Then
                        X_Error = True
                        X_Err_Num = 4
                    End If
                End If
                If CInt(X_Split(0)) = CInt(Lbl_H_L.Text) And CInt(X_Split(1)) = CInt(Lbl_M_L.Text) Then
                    If CInt(X_Split(2)) > CInt(Lbl_S_L.Text) Then
                        X_Error = True
                        X_Err_Num = 5
                    End If
                End If
            End If
        Else
        End If
End Sub
''' <summary>
''' Any row from query 12 sets X_Error; no row leaves it False.
''' </summary>
Private Sub Controllo_Attiv()
    X_Error = False
    Crea_Sql(12)
    X_Cmd = New SqlCeCommand(X_Sql(12), X_Con_Dbg)
    If X_Con_Dbg.State = ConnectionState.Closed Then
        X_Con_Dbg.Open()
    End If
    Dim X_dtr_c As SqlCeDataReader = X_Cmd.ExecuteReader
    While X_dtr_c.Read
        X_Error = True

    End While
    X_dtr_c.Close()
End Sub
''' <summary>
''' Joins the MHz and kHz text into one number, so "14" and "200" give 14200, then checks it against
''' X_Qrg_In to X_Qrg_End. Below the range sets X_Err_Num 1 and above it sets 2. X_Err_Num is not
''' reset here, so an in-range value keeps its earlier number, and non-numeric text makes CInt
''' throw.
''' </summary>
Private Sub Controllo_Qrg()
    X_Error = False
    Dim X_Mhz As String = Cmb_Mhz.Text & Txt_Qrg_K.Text
    Dim X_Mhz_N As Double = CInt(X_Mhz)
    If X_Mhz_N < CInt(X_Qrg_In) Then
        X_Error = True
        X_Err_Num = 1
    ElseIf X_Mhz_N > CInt(X_Qrg_End) Then
        X_Error = True
        X_Err_Num = 2
    Else
    End If
End Sub

''' <summary>
''' Normalizes slots 0 to 50 of X_Log_Ins for SQL text: a vowel followed by an apostrophe becomes
''' the accented vowel, spaces around apostrophes are removed, the remaining apostrophes are doubled
''' and double spaces are halved.
''' </summary>
Private Sub Rimpiazza()
    For X_Scr As Integer = 0 To 50
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "i'", "ì")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "e'", "è")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "o'", "ò")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "u'", "ù")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "a'", "à")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "I'", "Ì")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "E'", "È")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "O'", "Ò")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "U'", "Ù")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "A'", "À")
        ' Doubling runs after every other apostrophe rule, so each remaining apostrophe is doubled
        ' exactly once. Example: "l' acqua" becomes "l'acqua", then "l''acqua", and "perche'"
        ' becomes "perchè" with nothing left to double.
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), " ' ", "'")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "' ", "'")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), " '", "'")
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "'", "''")
        ' A single pass halves each pair of spaces once, so three spaces become two, not one.
        X_Log_Ins(X_Scr) = Replace(X_Log_Ins(X_Scr), "  ", " ")
    Next
End Sub
''' <summary>
''' Only resets the shared error fields; no check runs here.
''' </summary>
Private Sub Controllo_Errori_Qso()
    X_Error = False
    X_Err_Num = 0
End Sub

#End Region
#Region "Pos"
''' <summary>
''' Moves the form to POS_X and POS_Y from query 10; with no row, X_Pos_Form_X and X_Pos_Form_Y keep
''' their previous values.
''' </summary>
Private Sub Legge_Pos()
    Dim X_Dtr As SqlCeDataReader
    Dim X_Dtr_Bool As Boolean = True

    Crea_Sql(10)
    X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)
    If X_Con_Dbg.State = ConnectionState.Closed Then
        X_Con_Dbg.Open()
    End If
    X_Dtr = X_Cmd.ExecuteReader
    While X_Dtr.Read

        X_Pos_Form_X = X_Dtr("POS_X").ToString
        X_Pos_Form_Y = X_Dtr("POS_Y").ToString

    End While
    X_Dtr.Close()
    Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)

End Sub
''' <summary>
''' Writes the form position with the statement built for index 11; nothing is read back.
''' </summary>
Private Sub Salva_Pos()
    Crea_Sql(11)
    X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)
    If X_Con_Dbg.State = ConnectionState.Closed Then
        X_Con_Dbg.Open()
    End If
    X_Cmd.ExecuteNonQuery()

End Sub
#End Region
    ''' <summary>
    ''' Sets the button icons and both flag pictures to their default resources.
    ''' </summary>
    Private Sub Assegna_Img()
        btn_fine.Image = My.Resources.Exit_07
        btn_Clea.Image = My.Resources.del_01
        btn_Sav.Image = My.Resources.Save_01
        Btn_Modi.Image = My.Resources.Scrivi_02
        Btn_Insert.Image = My.Resources.book_04
        Btn_Del_Last.Image = My.Resources.delete_04
        btn_Vedi_Q.Image = My.Resources.Find_03
        Btn_Ann.Image = My.Resources.Delete_32
        btn_Fin.Image = My.Resources.Find_01
        Pic_Flag_Att.Image = My.Resources._248
        Pic_Flag_Qso.Image = My.Resources._248
    End Sub

End Class

' Builds and runs SQL Server Compact statements for a hunt log form, and also drives its
' time-picker grids, window position and button images. Crea_Sql fills one slot of the shared
' X_Sql array from the form's controls and shared fields. Callers such as Legge_Pos and Salva_Pos
' then wrap that text in a SqlCeCommand on X_Con_Dbl, opening the connection first if it is
' closed. Legge_Pos loads X_Pos_Form_X/Y from POS_FORM and moves the form there, and Salva_Pos
' writes those same fields back. The grid handlers hide a picker grid and show Pan_Time_C again,
' whether or not a value was chosen.
Option Explicit On
Imports System.Data.SqlServerCe
Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    Private Sub Dgv_Time_H_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_H.CellContentClick

    End Sub


    ''' <summary>
    ''' Reads the grid's CurrentCell rather than the cell given by e.RowIndex and e.ColumnIndex. The
    ''' chosen value goes into the shared X_Val_S and is shown in Lbl_S_L. Then the grid is swapped
    ''' back for Pan_Time_C.
    ''' </summary>
    Private Sub Dgv_Time_S_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_S.CellClick
        X_Val_S = Dgv_Time_S.CurrentCell.Value
        Dgv_Time_S.Visible = False
        Lbl_S_L.Text = X_Val_S
        Pan_Time_C.Visible = True
    End Sub


    Private Sub Dgv_Time_S_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_S.CellContentClick

    End Sub

    ''' <summary>
    ''' Leaving the grid without clicking closes it the same way, but X_Val_S and Lbl_S_L keep their
    ''' previous values.
    ''' </summary>
    Private Sub Dgv_Time_S_LostFocus(sender As Object, e As System.EventArgs) Handles Dgv_Time_S.LostFocus
        Dgv_Time_S.Visible = False
        Pan_Time_C.Visible = True
    End Sub

    ''' <summary>
    ''' Closes the grid without changing any selected value, the same as the Dgv_Time_S handler.
    ''' </summary>
    Private Sub Dgv_Time_M_LostFocus(sender As Object, e As System.EventArgs) Handles Dgv_Time_M.LostFocus
        Dgv_Time_M.Visible = False
        Pan_Time_C.Visible = True
    End Sub

    ''' <summary>
    ''' Closes the grid without changing any selected value, the same as the Dgv_Time_S handler.
    ''' </summary>
    Private Sub Dgv_Time_H_LostFocus(sender As Object, e As System.EventArgs) Handles Dgv_Time_H.LostFocus
        Dgv_Time_H.Visible = False
        Pan_Time_C.Visible = True
    End Sub

    ''' <summary>
    ''' Writes only X_Sql(X_Sc), so every other slot keeps its earlier text. Case 2, and any number
    ''' outside 0 to 22, leaves the array unchanged. Text taken from controls or X_Log_Ins usually
    ''' has each single quote doubled, so O'NEIL becomes 'O''NEIL'. Numeric shared fields and the
    ''' X_*_Use strings are pasted in unchanged.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0
                X_Sql(0) = "SELECT LOG_QSO_PROG,LOG_QSO_CALL,LOG_QSO_OPER,LOG_QSO_GEN,"
                X_Sql(0) = X_Sql(0) & "LOG_DATE,LOG_T_IN,LOG_BAND,LOG_MODE,LOG_QSO_RST_RX,LOG_QSO_LOCAT,"
                X_Sql(0) = X_Sql(0) & "LOG_QSO_COMM,LOG_QSO_YEAR,LOG_QSO_JOLLY,LOG_QSO_POINT,"
                X_Sql(0) = X_Sql(0) & "LOG_QSO_ANN,LOG_QSO_FLAG,LOG_QSO_QRG,LOG_QSO_NOTE,"
                X_Sql(0) = X_Sql(0) & "LOG_QSO_QTH,LOG_QSO_SPECIAL_DAY,LOG_COUNTRY_QSO,"
                X_Sql(0) = X_Sql(0) & "LOG_STATE,LOG_CITY,LOG_DAY_CODE,ASC_NUM,LOG_QSO_PROG_SEND,ID_Q FROM LOG_HUN "
                ' Restricts rows to the current log number, year and operating call. While
                ' Dgv_Log_Hu_W is visible, rows are also limited to the call typed in txt_Cerc_Hu.
                X_Sql(0) = X_Sql(0) & "WHERE LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(0) = X_Sql(0) & "AND LOG_QSO_YEAR = " & X_Year & " "
                X_Sql(0) = X_Sql(0) & "AND LOG_CALL_USE = '" & X_Call_Use & "' "
                If Dgv_Log_Hu_W.Visible = True Then
                    X_Sql(0) = X_Sql(0) & "AND LOG_QSO_CALL = '" & Replace(txt_Cerc_Hu.Text, "'", "''") & "' "
                End If
            Case 1
                ' Returns only DIR_ATT rows whose call equals X_Rice and whose ABIL_ATT flag is
                ' 'Y'.
                X_Sql(1) = "SELECT * FROM DIR_ATT WHERE CALL = '" & Replace(X_Rice, "'", "''") & "' AND ABIL_ATT = 'Y'"
            Case 2

            Case 3
                X_Sql(3) = "INSERT INTO LOG_HUN ("
                X_Sql(3) = X_Sql(3) & "LOG_QSO_CALL,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_OPER,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_QTH,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_GEN,"
                X_Sql(3) = X_Sql(3) & "LOG_DATE,"
                X_Sql(3) = X_Sql(3) & "LOG_T_IN,"
                X_Sql(3) = X_Sql(3) & "LOG_T_OU,"
                X_Sql(3) = X_Sql(3) & "LOG_BAND,"
                X_Sql(3) = X_Sql(3) & "LOG_MODE,"
                X_Sql(3) = X_Sql(3) & "LOG_CLASS,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_PROG,"
                X_Sql(3) = X_Sql(3) & "LOG_NUM,"
                X_Sql(3) = X_Sql(3) & "LOG_TYPE,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_COMM,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_LOCAT,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_JOLLY,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_SPECIAL_DAY,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_ANN,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_POINT,"
                X_Sql(3) = X_Sql(3) & "LOG_CALL_USE,"
                X_Sql(3) = X_Sql(3) & "LOG_OPER_USE,"
                X_Sql(3) = X_Sql(3) & "LOG_GEN_USE,"
                X_Sql(3) = X_Sql(3) & "LOG_COUNTRY_USE,"
                X_Sql(3) = X_Sql(3) & "LOG_COUNTRY_QSO,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_QRG,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_NOTE,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_FLAG,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_PROG_SEND,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_YEAR,"
                X_Sql(3) = X_Sql(3) & "LOG_CALL_RESP,"
                X_Sql(3) = X_Sql(3) & "LOG_OPE_RESP,"
                X_Sql(3) = X_Sql(3) & "LOG_GEN_RESP,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_RST_TX,"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_RST_RX,"
                X_Sql(3) = X_Sql(3) & "ASC_NUM,"
                X_Sql(3) = X_Sql(3) & "LOG_STATE,"
                X_Sql(3) = X_Sql(3) & "LOG_CITY,"
                X_Sql(3) = X_Sql(3) & "LOG_DAY_CODE"
                ' The VALUES list must stay in the same order as the column list above. The
                ' X_Log_Ins indices are not sequential: QTH takes index 4 while GEN takes 3, and
                ' COMM takes 12 while LOCAT takes 17. Moving a column means moving its value line
                ' too.
                X_Sql(3) = X_Sql(3) & ") VALUES ("
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(1), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(2), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(4), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(3), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(5), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(6), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(7), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(8), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(9), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(10), "'", "''") & "',"
                ' CInt throws InvalidCastException if X_Log_Ins(0) is empty or not numeric. A
                ' fractional string is rounded to even, so "12.5" gives 12 and "13.5" gives 14.
                ' The same applies to indices 15, 26 and 24.
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(0)) & ","
                X_Sql(3) = X_Sql(3) & X_Log_Num_Use & ","
                ' LOG_TYPE is always stored as the literal '1' for rows inserted here.
                X_Sql(3) = X_Sql(3) & "'1',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(12), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(17), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(14), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(18), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(25), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(15)) & ","
                X_Sql(3) = X_Sql(3) & "'" & X_Call_Use & "',"
                X_Sql(3) = X_Sql(3) & "'" & X_Ope_Use & "',"
                X_Sql(3) = X_Sql(3) & "'" & X_Gen_Use & "',"
                X_Sql(3) = X_Sql(3) & "'" & X_Country_Use & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(13), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(11), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(22), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(16), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(26)) & ","
                ' X_Year is quoted here, while cases 0, 8 and 16 compare it unquoted.
                X_Sql(3) = X_Sql(3) & "'" & X_Year & "',"
                X_Sql(3) = X_Sql(3) & "'" & X_Call_Resp & "',"
                X_Sql(3) = X_Sql(3) & "'" & X_Ope_Resp & "',"
                X_Sql(3) = X_Sql(3) & "'" & X_Gen_Resp & "',"
                ' X_Log_Ins(19) fills both LOG_QSO_RST_TX and LOG_QSO_RST_RX.
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(19), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(19), "'", "''") & "',"
                ' ASC_NUM always starts at 0 for a new row.
                X_Sql(3) = X_Sql(3) & 0 & ","
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(20), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "'" & Replace(X_Log_Ins(21), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(24)) & ")"
            Case 4
                ' X_Cod_Point is compared without quotes, so it must render as a number.
                X_Sql(4) = " SELECT * FROM TAB_PUNTI WHERE ABIL = 'Y' AND CODE_ST = " & X_Cod_Point

            Case 5
                X_Sql(5) = "SELECT * FROM TAB_MODE WHERE COD_CLASS = '" & X_Cod_Use & "' AND ABI_GEN = 'Y'"
            Case 6
                X_Sql(6) = "SELECT * FROM TAB_BAND WHERE ABI_BAND = 'Y' ORDER BY BAND_MHZ"
            Case 7
                X_Sql(7) = "SELECT * FROM TAB_DXCC WHERE PREF_ID = '" & Replace(X_Flag, "'", "''") & "'"
            Case 8
                ' Case 8 sets both the progressive and the score on the log flagged LOG_IN_USO =
                ' 'Y' for this number and year. Case 16 updates only the progressive.
                X_Sql(8) = "UPDATE ELEN_LOG SET "
                X_Sql(8) = X_Sql(8) & "LOG_PROG = " & X_Prog_Use & ", "
                X_Sql(8) = X_Sql(8) & "LOG_SCORE = " & X_Score_Log & " "
                X_Sql(8) = X_Sql(8) & "WHERE LOG_IN_USO = 'Y' "
                X_Sql(8) = X_Sql(8) & "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(8) = X_Sql(8) & "AND LOG_YEAR = " & X_Year
            ' Finds a non-annulled contact with the same call, date, band, mode, class, year and
            ' log number. The date is taken as the text dtp_Data currently displays. The year is
            ' X_Year_Log rather than X_Year.
            Case 9
                X_Sql(9) = "SELECT * FROM LOG_HUN "
                X_Sql(9) = X_Sql(9) & "WHERE LOG_QSO_ANN = 'N' "
                X_Sql(9) = X_Sql(9) & "AND LOG_QSO_CALL = '" & Replace(Trim(txt_Cerc_Hu.Text), "'", "''") & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_DATE = '" & dtp_Data.Text & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_BAND = '" & Replace(cmb_Band_Hu.Text, "'", "''") & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_MODE = '" & Replace(cmb_Mod_Hu.Text, "'", "''") & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_CLASS = '" & X_Cod_Use & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_QSO_YEAR = " & X_Year_Log & " "
                X_Sql(9) = X_Sql(9) & "AND LOG_NUM = " & X_Log_Num_Use & " "
            Case 10
                X_Sql(10) = "SELECT * FROM POS_FORM "
                X_Sql(10) = X_Sql(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) = X_Sql(11) & "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) = X_Sql(11) & "POS_Y = " & X_Pos_Form_Y & " "
                X_Sql(11) = X_Sql(11) & "WHERE NUM_FORM = " & X_Form_Num & " "
            Case 12
                ' Sums points for non-annulled contacts. When X_Vedi is True, only the call in
                ' txt_Cerc_Hu is summed. A SQL SUM over zero matching rows yields NULL, not 0.
                X_Sql(12) = "SELECT SUM(LOG_QSO_POINT) AS X_TOT FROM LOG_HUN WHERE LOG_QSO_ANN = 'N' AND LOG_NUM = " & X_Log_Num_Use
                X_Sql(12) = X_Sql(12) & " AND LOG_QSO_YEAR = " & X_Year_Log & " AND LOG_CALL_USE = '" & X_Call_Use & "' "
                If X_Vedi = True Then

                    X_Sql(12) = X_Sql(12) & " AND LOG_QSO_CALL = '" & Replace(txt_Cerc_Hu.Text, "'", "''") & "' "
                End If
            Case 13
                X_Sql(13) = "SELECT * FROM TAB_BAND WHERE BANDA = '" & Replace(Trim(cmb_Band_Hu.Text), "'", "''") & "'"
            Case 14
                X_Sql(14) = " SELECT * FROM TAB_MODE WHERE MODE = '" & Replace(Trim(cmb_Mod_Hu.Text), "'", "''") & "'"
            Case 15
                X_Sql(15) = "SELECT * FROM TAB_POINT WHERE BAND_US = '" & Replace(Trim(cmb_Band_Hu.Text), "'", "''") & "'"
            Case 16
                X_Sql(16) = "UPDATE ELEN_LOG SET "
                X_Sql(16) = X_Sql(16) & "LOG_PROG = " & X_Prog_Use & " "
                X_Sql(16) = X_Sql(16) & "WHERE LOG_IN_USO = 'Y' "
                X_Sql(16) = X_Sql(16) & "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(16) = X_Sql(16) & "AND LOG_YEAR = " & X_Year
            Case 17
                ' Counts annulled contacts (LOG_QSO_ANN = 'Y'). COUNT on a column skips rows where
                ' LOG_QSO_POINT is NULL. Case 22 is the same count limited to the searched call.
                X_Sql(17) = "SELECT COUNT(LOG_QSO_POINT) AS X_TOT FROM LOG_HUN WHERE LOG_QSO_ANN = 'Y' AND LOG_NUM = " & X_Log_Num_Use
                X_Sql(17) = X_Sql(17) & " AND LOG_QSO_YEAR = " & X_Year_Log & " AND LOG_CALL_USE = '" & X_Call_Use & "' "

            Case 18
                ' CInt on Lbl_Id.Text throws if the label is empty or not numeric. The row is
                ' physically removed.
                X_Sql(18) = "DELETE LOG_HUN WHERE ID_Q = " & CInt(Lbl_Id.Text)
            Case 19
                ' Unlike case 18, the row is kept but marked annulled with zero points. It then
                ' drops out of the case 12 sum and is counted by cases 17 and 22.
                X_Sql(19) = "UPDATE LOG_HUN SET LOG_QSO_ANN = 'Y', LOG_QSO_POINT = 0 WHERE ID_Q = " & CInt(Lbl_Id.Text)
            Case 20
                ' Reads LOG_ATT, not LOG_HUN, and filters by X_Year_Use instead of X_Year_Log.
                X_Sql(20) = "SELECT SUM(LOG_QSO_POINT) AS X_Tot FROM LOG_ATT WHERE LOG_QSO_ANN = 'N' "
                X_Sql(20) = X_Sql(20) & "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(20) = X_Sql(20) & "AND LOG_QSO_YEAR = " & X_Year_Use

            Case 21
                X_Sql(21) = "SELECT * FROM TAB_POINT WHERE BAND_US = '" & Replace(Trim(cmb_Band_Hu.Text), "'", "''") & "' "
                ' Str puts a leading space before a non-negative number and Trim removes it. For
                ' example, 3 becomes " 3" and then "3", which is compared as text to SECTOR.
                X_Sql(21) = X_Sql(21) & "AND SECTOR = '" & Trim(Str(X_Pun_Cod_Use)) & "'"
            Case 22
                X_Sql(22) = "SELECT COUNT(LOG_QSO_POINT) AS X_TOT FROM LOG_HUN WHERE LOG_QSO_ANN = 'Y' AND LOG_NUM = " & X_Log_Num_Use
                X_Sql(22) = X_Sql(22) & " AND LOG_QSO_YEAR = " & X_Year_Log & " AND LOG_CALL_USE = '" & X_Call_Use & "' AND LOG_QSO_CALL = '" & Replace(txt_Cerc_Hu.Text, "'", "''") & "' "
        End Select
    End Sub

    ''' <summary>
    ''' Depends on X_Form_Num being set before the call, because case 10 filters on it.
    ''' </summary>
    Private Sub Legge_Pos()
        Dim X_Rs As SqlCeDataReader
        Dim X_Ok As Boolean
        X_Ok = True

        Call Crea_Sql(10)

        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbl)

        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If
        X_Rs = X_Cmd.ExecuteReader
        ' If several POS_FORM rows match, the last one read wins. If none match, X_Pos_Form_X/Y
        ' keep their earlier values and the form still moves to them. CInt throws if POS_X or
        ' POS_Y is NULL, since the field text is then empty.
        While X_Rs.Read = True
            X_Pos_Form_X = CInt(X_Rs.Item("POS_X").ToString())
            X_Pos_Form_Y = CInt(X_Rs.Item("POS_Y").ToString())
        End While
        ' The reader is closed before the form is moved. The connection is left open for the
        ' following calls.
        X_Rs.Close()
        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)


    End Sub
    ''' <summary>
    ''' Expects X_Pos_Form_X/Y and X_Form_Num to be set already. Because this is an UPDATE, nothing
    ''' is stored when no POS_FORM row exists for X_Form_Num.
    ''' </summary>
    Private Sub Salva_Pos()
        Crea_Sql(11)
        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If
        X_Cmd.ExecuteNonQuery()
    End Sub
    Sub Special_Day(ByVal X_Sc As Integer)
        If X_Spec_Day = True Then
            If X_Spec_Day_Cod = X_Day_Num And X_Sc = X_Year Then

            Else
            End If
        Else

        End If

    End Sub



    ''' <summary>
    ''' Loads each button and picture image from the project's resources. Pic_At and Pic_Hu both get
    ''' the same resource image.
    ''' </summary>
    Private Sub Assegna_Img()
        btn_Exit_Hu.Image = My.Resources.Resources.Exit_07
        btn_Clea_Hu.Image = My.Resources.Resources.del_01
        btn_Sav_Hu.Image = My.Resources.Resources.Save_01
        btn_Modif_Hu.Image = My.Resources.Resources.Scrivi_02
        btn_Del_Hu.Image = My.Resources.Resources.delete_04
        Btn_Ann.Image = My.Resources.Resources.del_02
        btn_Vedi_Hu.Image = My.Resources.Resources.Find_03
        btn_Find_Hu.Image = My.Resources.Resources.Find_01
        Pic_At.Image = My.Resources.Resources._248
        Pic_Hu.Image = My.Resources.Resources._248

    End Sub


End Class

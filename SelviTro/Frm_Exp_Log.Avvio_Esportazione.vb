' Drives the export screen of Frm_Exp_Log. The user picks a target folder, then btn_Exp_Click
' branches on X_Expo_Value to an Excel, ADIF, Cabrillo or Scrive_Int/Scrive_Qso export and reports
' progress in Rtb_Exp. All work runs on the UI thread, with DoEvents calls and Sleep pauses so
' each message is drawn and stays readable. State travels through shared X_ fields: the
' X_Lang_Value offset for resource keys, the folder in X_Per_Expo, the X_Error flag, and the X_Sql
' slots that Crea_Sql fills before Legge_Pos and Salva_Pos run them on X_Con_Dbg. Cabrillo takes
' two clicks: btn_Exp_Click shows a confirmation panel and returns, and Btn_Cab_Conf_Click runs
' the export and restores the controls.
Imports System.Data.SqlServerCe
Imports System.Threading
Imports Ionic.Zip
Imports System.Threading.Thread

Partial Public Class Frm_Exp_Log
    Inherits System.Windows.Forms.Form


    Private Sub btn_Perc_Click(sender As Object, e As EventArgs) Handles btn_Perc.Click
      If Fdb_Exp.ShowDialog() = DialogResult.OK Then
            Lbl_Avvi_2.Text = Fdb_Exp.SelectedPath
            ' The trailing backslash lets a file name be appended directly, so picking C:\Logs
            ' stores C:\Logs\ for the later writes. A cancelled dialog leaves the previous folder
            ' unchanged.
            X_Per_Expo = Fdb_Exp.SelectedPath & "\"
        End If
    End Sub


    Private Sub btn_Perc_MouseEnter(sender As Object, e As EventArgs) Handles btn_Perc.MouseEnter
        ' Resource keys are "String" plus a base number offset by X_Lang_Value; Trim removes the
        ' leading space Str gives positive numbers, so base 308 with an offset of 0 yields the key
        ' String308.
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(308 + X_Lang_Value)))
    End Sub

    Private Sub btn_Perc_MouseLeave(sender As Object, e As EventArgs) Handles btn_Perc.MouseLeave
        ' Restores the base-50 hint that Assegna_Stringhe also puts in this label at start-up.
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
    End Sub


    Private Sub btn_Exp_Click(sender As Object, e As EventArgs) Handles btn_Exp.Click

        ' All controls that could start a second export or close the form stay disabled until the
        ' chosen export has finished.
        btn_fine.Enabled = False
        btn_Perc.Enabled = False
        btn_Exp.Enabled = False
        Pan_Scl.Enabled = False
        ' The shared flag may still hold another form's error; only this export's may grey Pan_Scl.
        X_Error = False
        ' The bar's upper bound is set before any export runs; with X_Prog_Use = 120 the maximum
        ' becomes 123.
        Pgb_Stato.Maximum = X_Prog_Use + 3

        Select Case X_Expo_Value
            Case 1
                Pan_Exc.Visible = False
                Rtb_Exp.Visible = True
                Esporta_Excel(1)
            Case 2
                Pan_Exc.Visible = False
                Rtb_Exp.Visible = True
                Esporta_Excel(2)
            Case 3

            Case 4

            Case 5
                ' Cabrillo is not exported here. The confirmation panel is shown and the method
                ' exits, leaving the buttons disabled until Btn_Cab_Conf_Click finishes the job.
                Pan_Cab.Visible = False
                Pan_Cab_1.Visible = True
                Exit Sub

            Case 6

                Pan_Adi_G.Visible = False
                Rtb_Exp.Visible = True
                Rtb_Exp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(309 + X_Lang_Value)))
                Allinea_Text()
                ' DoEvents repaints the status text before the blocking export starts. Without it,
                ' the message would not be drawn until the export returned.
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Esporta_Adif(6)
                Rtb_Exp.AppendText(Environment.NewLine)
                Rtb_Exp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(310 + X_Lang_Value))))
                Rtb_Exp.AppendText(Environment.NewLine)
                Allinea_Text()
                Application.DoEvents()
                ' Blocks the UI thread for three seconds so the completion message stays readable
                ' before the controls come back.
                Threading.Thread.Sleep(3000)
            Case 7

                Pan_Adi_C.Visible = False
                Rtb_Exp.Visible = True
                Rtb_Exp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(309 + X_Lang_Value)))
                Allinea_Text()
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                Esporta_Adif(7)
                Rtb_Exp.AppendText(Environment.NewLine)
                Rtb_Exp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(310 + X_Lang_Value))))
                Rtb_Exp.AppendText(Environment.NewLine)
                Allinea_Text()
                Application.DoEvents()
                Threading.Thread.Sleep(3000)
            Case 8
                Rtb_Exp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(311 + X_Lang_Value))))
                Allinea_Text()
                Threading.Thread.Sleep(500)
                ' Both writers receive the same folder and export name. Scrive_Int runs before
                ' Scrive_Qso.
                Scrive_Int(X_Per_Expo, X_Expor_Name)
                Scrive_Qso(X_Per_Expo, X_Expor_Name)
                Rtb_Exp.AppendText(Environment.NewLine)
                Rtb_Exp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(310 + X_Lang_Value))) & Environment.NewLine)
                Allinea_Text()
                Threading.Thread.Sleep(3000)
        End Select

        ' When an export raised X_Error, the flag is cleared for the next run, but Pan_Scl stays
        ' disabled and the progress bar keeps its position. Only a clean run resets the bar and
        ' re-enables the panel.
        If X_Error Then
            X_Error = False
            btn_fine.Enabled = True
        Else
            btn_fine.Enabled = True
            Pgb_Stato.Value = 0
            Pan_Scl.Enabled = True
            Rdb_Azz.Checked = True
        End If

        ' Rdb_Azz is selected on both paths, whatever the outcome.
        Rdb_Azz.Checked = True


        btn_Exp.Enabled = True
        btn_fine.Enabled = True
        btn_Perc.Enabled = True

    End Sub

    ''' <summary>
    ''' Second half of the Cabrillo export started by case 5 in btn_Exp_Click. It runs
    ''' Esporta_Cabrillo, shows the completion text, pauses, and then applies the same X_Error
    ''' handling.
    ''' </summary>
    Sub Btn_Cab_Conf_Click(sender As Object, e As EventArgs) Handles Btn_Cab_Conf.Click
        Pan_Cab_1.Visible = False
        Rtb_Exp.Visible = True
        Rtb_Exp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(312 + X_Lang_Value)))
        Allinea_Text()
        Application.DoEvents()

        Esporta_Cabrillo(1)
        Application.DoEvents()

        Rtb_Exp.AppendText(Environment.NewLine)
        Rtb_Exp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(310 + X_Lang_Value))))
        Rtb_Exp.AppendText(Environment.NewLine)
        Allinea_Text()
        Application.DoEvents()
        Threading.Thread.Sleep(3000)
        Rdb_Azz.Checked = True

        ' The buttons are re-enabled before the X_Error check, so only Pan_Scl and the progress
        ' bar depend on the outcome.
        btn_Exp.Enabled = True
        btn_fine.Enabled = True
        btn_Perc.Enabled = True

        If X_Error Then
            X_Error = False
            btn_fine.Enabled = True
        Else
            btn_fine.Enabled = True
            Pgb_Stato.Value = 0
            Pan_Scl.Enabled = True
            Rdb_Azz.Checked = True
        End If
    End Sub

    Private Sub btn_Exp_MouseEnter(sender As Object, e As EventArgs) Handles btn_Exp.MouseEnter
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(253 + X_Lang_Value)))
    End Sub

    Private Sub btn_Exp_MouseLeave(sender As Object, e As EventArgs) Handles btn_Exp.MouseLeave
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
    End Sub

    Private Sub Tim_Close_Tick(sender As Object, e As EventArgs) Handles Tim_Close.Tick
    End Sub

    ''' <summary>
    ''' Writes the statement for the requested index into the matching X_Sql slot. Indexes with no
    ''' branch leave their slot as it was, so the caller must pass an index that builds the
    ''' statement it then executes.
    ''' </summary>
    Private Sub Crea_Sql(X_Sc As Integer)
        Select Case X_Sc
            Case 0
                Select Case X_Log_Tipe
                    Case 0
                        ' Chooses the table by X_Log_Tipe: 0 reads LOG_HUN and 1 reads LOG_ATT.
                        X_Sql(0) = "SELECT COUNT(*) AS X_Coun  FROM LOG_HUN"
                    Case 1
                        X_Sql(0) = "SELECT COUNT(*) AS X_Coun  FROM LOG_ATT"
                    Case 2

                End Select
            Case 1

            Case 2

                Select Case X_Log_Tipe
                    Case 0
                        X_Sql(2) = "SELECT * FROM LOG_HUN WHERE LOG_NUM = " & X_Log_Num_Use & " "
                    Case 1
                        X_Sql(2) = "SELECT * FROM LOG_ATT WHERE LOG_NUM = " & X_Log_Num_Use & " "
                    Case 2

                End Select

                ' Doubling each apostrophe keeps a callsign that contains one from ending the SQL
                ' literal early. For example, O'X becomes 'O''X'.
                X_Sql(2) = X_Sql(2) & "AND LOG_CALL_USE = '" & Replace(X_Call_Use, "'", "''") & "' "
                X_Sql(2) = X_Sql(2) & "AND LOG_QSO_YEAR = " & X_Year_Use & " "
                ' Rows come back in LOG_QSO_PROG order, limited to one log number, callsign and
                ' year.
                X_Sql(2) = X_Sql(2) & "ORDER BY LOG_QSO_PROG"

            Case 3

            Case 4

            Case 10
                X_Sql(10) = "SELECT * FROM POS_FORM "
                X_Sql(10) = X_Sql(10) & "WHERE NUM_FORM = " & X_Form_Num

            Case 11
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) = X_Sql(11) & "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) = X_Sql(11) & "POS_Y = " & X_Pos_Form_Y & ", "
                X_Sql(11) = X_Sql(11) & "FORM_NAME = '" & Me.Name & "' "
                ' Saves whatever X_Pos_Form_X and X_Pos_Form_Y hold when Crea_Sql runs, together
                ' with this form's Name.
                X_Sql(11) = X_Sql(11) & "WHERE NUM_FORM = " & X_Form_Num & " "

        End Select

    End Sub

    ''' <summary>
    ''' Reads the stored position for X_Form_Num and moves the form there. If no row matches, the
    ''' form moves to the coordinates already held in the shared fields.
    ''' </summary>
    Private Sub Legge_Pos()
        Dim X_Convert_Ok As Boolean = True

        Dim X_DR1 As SqlCeDataReader

        Crea_Sql(10)
        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)

        ' The shared connection is opened only when it is closed, and this method leaves it open
        ' afterwards. Only the reader is closed.
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_DR1 = X_Cmd.ExecuteReader()

        Do While X_DR1.Read()
            ' If several rows match, the last one wins. A NULL column gives an empty string, which
            ' CInt cannot convert, so an exception is raised.
            X_Pos_Form_X = CInt(X_DR1.Item("POS_X").ToString())
            X_Pos_Form_Y = CInt(X_DR1.Item("POS_Y").ToString())
        Loop
        X_DR1.Close()
        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)
    End Sub


    ''' <summary>
    ''' Callers must update X_Pos_Form_X and X_Pos_Form_Y before calling, because Crea_Sql(11)
    ''' copies them into the UPDATE.
    ''' </summary>
    Private Sub Salva_Pos()
        Crea_Sql(11)
        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()
    End Sub

    Private Sub Assegna_Stringhe()

        Rtb_Exp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(306 + X_Lang_Value)))
        Allinea_Text()

        lbl_Tit_L.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(253 + X_Lang_Value))) & " : " & X_Expor_Name
        Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        Lbl_Avvi_2.Text = X_Per_Expo & vbCr
        ' X_Prog_Use appears to be the next progressive number, so the label shows one less: 120
        ' displays as 119.
        Lbl_Qso_N.Text = (X_Prog_Use - 1).ToString
        Lbl_Log_N.Text = X_Log_Num_Use.ToString

        '--------------------------------------------------------------------
        If X_Spec_Call_Use Then
            ' When X_Spec_Call_Use is set, the responsible operator's email and callsign fill the
            ' Cabrillo fields; otherwise the user's own values are used.
            Txt_Ema_Cab.Text = X_Ema_Resp_Use
            Txt_Call_Resp.Text = X_Call_Resp
        Else
            Txt_Ema_Cab.Text = X_Ema_Use
            Txt_Call_Resp.Text = X_Call_Use
        End If

        ' Pattern shown to the user for the output file name. With callsign CALL and operator OP,
        ' the Excel entry reads CALL_OP_....xls.
        Dim X_Nom0 As String = X_Call_Use & "_" & X_Ope_Use & "_...."
        Dim X_Exc As String = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(300 + X_Lang_Value))) & vbLf & _
                              My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(230 + X_Lang_Value))) & vbLf & _
                              My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(313 + X_Lang_Value))) & vbLf & _
                              My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(233 + X_Lang_Value))) & vbLf & _
                              X_Nom0 & ".xls"
        Lbl_Exp_Exc.Text = X_Exc

        ' X_Ms1 and X_Ms2 are kept in shared fields rather than assigned to a label here.
        X_Ms1 = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(300 + X_Lang_Value))) & _
                My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(230 + X_Lang_Value))) & vbLf & _
                My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(313 + X_Lang_Value))) & vbLf & _
                My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(233 + X_Lang_Value))) & vbLf & _
                X_Nom0 & ".xls"
        X_Ms2 = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(300 + X_Lang_Value))) & vbLf & _
                My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(230 + X_Lang_Value))) & vbLf & _
                My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(313 + X_Lang_Value))) & vbLf & _
                My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(233 + X_Lang_Value))) & vbLf & _
                X_Nom0 & ".xls"


        Dim X_Ms3 As String = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(302 + X_Lang_Value))) & vbLf & _
                              My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(314 + X_Lang_Value))) & vbLf & _
                              My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(233 + X_Lang_Value))) & vbLf & _
                              X_Nom0 & ".cab"
        Lbl_Cab_Gen.Text = X_Ms3

        Dim X_Ms4 As String = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(303 + X_Lang_Value))) & vbLf & _
              My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(230 + X_Lang_Value))) & vbLf & _
              My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(313 + X_Lang_Value))) & vbLf & _
              My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(233 + X_Lang_Value))) & vbLf & _
              X_Nom0 & "_G.adi"
        ' The generic and custom ADIF entries differ in their suffix, _G.adi or _C.adi, and the
        ' custom one adds the base-315 text.
        Lbl_Adi_Gen.Text = X_Ms4


        Dim X_Ms5 As String = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(303 + X_Lang_Value))) & _
                              My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(315 + X_Lang_Value))) & vbLf & _
                  My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(230 + X_Lang_Value))) & vbLf & _
                  My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(313 + X_Lang_Value))) & vbLf & _
                  My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(233 + X_Lang_Value))) & vbLf & _
                  X_Nom0 & "_C.adi"
        Lbl_Adi_Cus.Text = X_Ms5


        If X_Spec_Call_Use Then
            Txt_Ema_Cab.Text = X_Ema_Resp_Use
            Txt_Call_Resp.Text = X_Call_Resp
        Else
            Txt_Ema_Cab.Text = X_Ema_Use
            Txt_Call_Resp.Text = X_Call_Use
        End If

    End Sub

    Private Sub Assegna_Img()

        btn_fine.Image = My.Resources.Resources.Exit_07
        btn_Perc.Image = My.Resources.Resources.Agg_02
        btn_Exp.Image = My.Resources.Resources.Save_01
    End Sub

    ''' <summary>
    ''' Centres the whole text and moves the caret to the end, so the newest line is scrolled into
    ''' view. It is called after every change to Rtb_Exp.
    ''' </summary>
    Private Sub Allinea_Text()
        Rtb_Exp.SelectAll()
        Rtb_Exp.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Exp.SelectionStart = Rtb_Exp.Text.Length
        Rtb_Exp.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Same centring and scrolling as Allinea_Text, applied to Rtb_Comm.
    ''' </summary>
    Private Sub Allinea_Text_Cab()
        Rtb_Comm.SelectAll()
        Rtb_Comm.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Comm.SelectionStart = Rtb_Comm.Text.Length
        Rtb_Comm.ScrollToCaret()
    End Sub

End Class

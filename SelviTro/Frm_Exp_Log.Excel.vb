' Exports logged contacts read through X_Con_Dbg into a new Excel workbook, using late-bound COM
' automation, and saves the workbook under a name built from the logged call and operator.
' Esporta_Excel takes a layout selector: 1 writes an eleven-column sheet, and 2 writes a
' fifteen-column sheet that adds frequency, points, locator and comment. Both layouts are filled
' row by row from the reader for X_Sql(2). Form-level state is shared throughout: oExcel, oBook
' and oSheet hold the automation objects, and the form's labels, progress bar and btn_fine report
' progress. After the chosen branch the workbook is saved, and X_Error records whether SaveAs
' failed.
Imports System.Data.SqlServerCe

Partial Public Class Frm_Exp_Log
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' X_Sc chooses the layout, and the two branches repeat the same steps with different columns.
    ''' X_1 keeps the Excel major version for the save step at the end.
    ''' </summary>
    Private Sub Esporta_Excel(ByVal X_Sc As Integer)
        ' X_Call and X_Ope end up holding the values of the last record read. With no records they
        ' stay empty, so the saved file name starts with an underscore.
        Dim X_Call As String = ""
        Dim X_Ope As String = ""
        Dim X_1 As Integer = 0

        If X_Sc = 1 Then
            X_Tic = 1
            Application.DoEvents()
            Rtb_Exp.AppendText(Environment.NewLine)
            ' Str puts a leading space before a positive number, so Trim is needed to build a key
            ' such as String316 when X_Lang_Value is 0. Adding X_Lang_Value offsets the resource
            ' index.
            Rtb_Exp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(316 + X_Lang_Value))) _
& Environment.NewLine)

            ' This is set before Excel is checked, so it stays true even when the early exit below
            ' is taken.
            X_Excel_Open = True

            oExcel = CreateObject("Excel.Application")

            ' Val reads the leading number of the version text, so "16.0" gives 16. Text that does
            ' not start with a digit gives 0, which the check below treats as Excel being
            ' unusable.
            X_1 = Val(oExcel.Version)

            ' On this exit the label shows the warning, btn_fine is re-enabled and Tim_Close is
            ' started. Nothing is saved and X_Error is left unchanged.
            If X_1 = 0 Then
                Lbl_Avvi_1.BackColor = Color.Yellow
                Lbl_Avvi_1.ForeColor = Color.Red
                Lbl_Avvi_1.Text = "Excel " & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(317 + X_Lang_Value)))
                btn_fine.Enabled = True
                Tim_Close.Enabled = True
                Exit Sub
            End If

            oBook = oExcel.Workbooks.Add
            oSheet = oBook.Worksheets(1)

            ' The command text is read from X_Sql(2) right after Crea_Sql(2) runs, so that call
            ' must stay first.
            Crea_Sql(2)

            X_Cmd = New System.Data.SqlServerCe.SqlCeCommand(X_Sql(2), X_Con_Dbg)

            ' The connection is opened only when it is closed, and it is closed again once the
            ' reader is done at the end of the branch.
            If X_Con_Dbg.State = ConnectionState.Closed Then
                X_Con_Dbg.Open()
            End If

            Dim X_Read As SqlCeDataReader = X_Cmd.ExecuteReader()

            ' Row 1 holds a title made from the form's current call and operator, and row 2 holds
            ' the column headings. Data starts at row 3.
            oSheet.Cells(1, 1) = "Log by: " & X_Call_Use & " " & X_Ope_Use
            oSheet.Cells(2, 1) = "Prog."
            oSheet.Cells(2, 2) = "Call"
            oSheet.Cells(2, 3) = "Oper."
            oSheet.Cells(2, 4) = "Gen."
            oSheet.Cells(2, 5) = "Data"
            oSheet.Cells(2, 6) = "Time"
            oSheet.Cells(2, 7) = "Band"
            oSheet.Cells(2, 8) = "Mode"
            oSheet.Cells(2, 9) = "Rst"
            oSheet.Cells(2, 10) = "Country."
            oSheet.Cells(2, 11) = "Ann"

            oSheet.Range("A1").EntireRow.Font.Bold = True
            oSheet.Range("A1").EntireRow.Font.Name = "Arial"
            oSheet.Range("A1").EntireRow.Font.Size = 14
            ' The same alignment value is applied to the data columns after the loop.
            oSheet.Range("A1").EntireRow.HorizontalAlignment = -4108
            ' The title cell is merged across the eleven used columns, A to K.
            oSheet.Range("A1:K1").MergeCells = True

            oSheet.Range("A2").EntireRow.Font.Bold = True
            oSheet.Range("A2").EntireRow.Font.Name = "Arial"
            oSheet.Range("A2").EntireRow.Font.Size = 10
            oSheet.Range("A2").EntireRow.HorizontalAlignment = -4108

            oSheet.Range("A1:K1").borders.LineStyle = 1
            oSheet.Range("A1:K1").borders.Weight = 2
            oSheet.Range("A2:K2").borders.LineStyle = 1
            oSheet.Range("A2:K2").borders.Weight = 2

            Dim X_Y As Integer = 3
            Dim X_Tmp As Integer
            Dim X_Color As Integer

            ' Each record fills one row. X_Y is the sheet row, so the count shown is X_Y minus the
            ' two heading rows, for example 1 for row 3.
            Do While X_Read.Read()
                oSheet.Cells(X_Y, 1) = CType(X_Read.Item("LOG_QSO_PROG"), Object).ToString
                oSheet.Cells(X_Y, 2) = CType(X_Read.Item("LOG_QSO_CALL"), Object).ToString
                oSheet.Cells(X_Y, 3) = CType(X_Read.Item("LOG_QSO_OPER"), Object).ToString
                oSheet.Cells(X_Y, 4) = CType(X_Read.Item("LOG_QSO_GEN"), Object).ToString
                oSheet.Cells(X_Y, 5) = CType(X_Read.Item("LOG_DATE"), Object).ToString
                oSheet.Cells(X_Y, 6) = CType(X_Read.Item("LOG_T_IN"), Object).ToString
                oSheet.Cells(X_Y, 7) = CType(X_Read.Item("LOG_BAND"), Object).ToString
                oSheet.Cells(X_Y, 8) = CType(X_Read.Item("LOG_MODE"), Object).ToString
                oSheet.Cells(X_Y, 9) = CType(X_Read.Item("LOG_QSO_RST_TX"), Object).ToString
                oSheet.Cells(X_Y, 10) = CType(X_Read.Item("LOG_COUNTRY_QSO"), Object).ToString

                ' The colour is set on the cell's entire row, so the whole sheet row gets it, not
                ' just columns A to K.
                If CType(X_Read.Item("LOG_QSO_ANN"), Object).ToString = "Y" Then
                    For X_Tmp = 1 To 11
                        oSheet.Cells(X_Y, X_Tmp).EntireRow.Font.color = -16776961
                    Next

                End If
                oSheet.Cells(X_Y, 11) = CType(X_Read.Item("LOG_QSO_ANN"), Object).ToString

                ' These are overwritten on every record, so after the loop they hold the last
                ' record's values, which name the saved file.
                X_Call = CType(X_Read.Item("LOG_CALL_USE"), Object).ToString
                X_Ope = CType(X_Read.Item("LOG_OPER_USE"), Object).ToString

                ' Borders are set cell by cell, so only the eleven written columns of each data
                ' row get the line.
                oSheet.Cells(X_Y, 1).borders.LineStyle = 1
                oSheet.Cells(X_Y, 1).borders.Weight = 2
                oSheet.Cells(X_Y, 2).borders.LineStyle = 1
                oSheet.Cells(X_Y, 2).borders.Weight = 2
                oSheet.Cells(X_Y, 3).borders.LineStyle = 1
                oSheet.Cells(X_Y, 3).borders.Weight = 2
                oSheet.Cells(X_Y, 4).borders.LineStyle = 1
                oSheet.Cells(X_Y, 4).borders.Weight = 2
                oSheet.Cells(X_Y, 5).borders.LineStyle = 1
                oSheet.Cells(X_Y, 5).borders.Weight = 2
                oSheet.Cells(X_Y, 6).borders.LineStyle = 1
                oSheet.Cells(X_Y, 6).borders.Weight = 2
                oSheet.Cells(X_Y, 7).borders.LineStyle = 1
                oSheet.Cells(X_Y, 7).borders.Weight = 2
                oSheet.Cells(X_Y, 8).borders.LineStyle = 1
                oSheet.Cells(X_Y, 8).borders.Weight = 2
                oSheet.Cells(X_Y, 9).borders.LineStyle = 1
                oSheet.Cells(X_Y, 9).borders.Weight = 2
                oSheet.Cells(X_Y, 10).borders.LineStyle = 1
                oSheet.Cells(X_Y, 10).borders.Weight = 2
                oSheet.Cells(X_Y, 11).borders.LineStyle = 1
                oSheet.Cells(X_Y, 11).borders.Weight = 2

                ' Letting queued messages run keeps the form redrawn during a long export. The
                ' label and progress bar update once per record.
                Application.DoEvents()
                Lbl_Qso_N.Text = Str(X_Y - 2)

                X_Y = X_Y + 1
                ' Pgb_Stato gets the next row number, so after n records it reads n + 3, before
                ' being reset to 0 at the end.
                Pgb_Stato.Value = X_Y
                Application.DoEvents()
            Loop


            ' AutoFit runs after all rows are written, so the widths fit the longest content in
            ' each column.
            For X_Tmp = 1 To 15
                oSheet.Cells(2, X_Tmp).EntireColumn.AutoFit
            Next

            For X_Color = 1 To 11
                ' Setting alignment on EntireColumn affects every row of columns 1 to 11, headings
                ' included.
                oSheet.Cells(3, X_Color).EntireColumn.HorizontalAlignment = -4108
            Next

            ' The workbook is made visible before saving, so it stays on screen even if SaveAs
            ' fails later.
            oExcel.visible = True
            oExcel.DisplayAlerts = False
            oExcel.DisplayAlerts = True
            ' The reader is closed before its connection.
            X_Read.Close()
            X_Con_Dbg.Close()
            Pgb_Stato.Value = 0
            btn_fine.Enabled = True
        End If

        ' This layout follows the same steps as layout 1, but with fifteen columns, A to O.
        If X_Sc = 2 Then
            X_Tic = 1
            Application.DoEvents()
            Rtb_Exp.AppendText(Environment.NewLine)
            Rtb_Exp.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(316 + X_Lang_Value))) _
& Environment.NewLine)

            X_Excel_Open = True

            oExcel = CreateObject("Excel.Application")

            X_1 = Val(oExcel.Version)

            If X_1 = 0 Then
                Lbl_Avvi_1.BackColor = Color.Yellow
                Lbl_Avvi_1.ForeColor = Color.Red
                Lbl_Avvi_1.Text = "Excel " & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(317 + X_Lang_Value)))
                btn_fine.Enabled = True
                Tim_Close.Enabled = True
                Exit Sub
            End If

            oBook = oExcel.Workbooks.Add
            oSheet = oBook.Worksheets(1)

            Crea_Sql(2)

            X_Cmd = New System.Data.SqlServerCe.SqlCeCommand(X_Sql(2), X_Con_Dbg)

            If X_Con_Dbg.State = ConnectionState.Closed Then
                X_Con_Dbg.Open()
            End If

            Dim X_Read As SqlCeDataReader = X_Cmd.ExecuteReader()

            oSheet.Cells(1, 1) = "Log by: " & X_Call_Use & " " & X_Ope_Use
            oSheet.Cells(2, 1) = "Prog."
            oSheet.Cells(2, 2) = "Call"
            oSheet.Cells(2, 3) = "Oper."
            oSheet.Cells(2, 4) = "Gen."
            oSheet.Cells(2, 5) = "Data"
            oSheet.Cells(2, 6) = "Time"
            oSheet.Cells(2, 7) = "Band"
            oSheet.Cells(2, 8) = "Mode"
            oSheet.Cells(2, 9) = "Rst"
            oSheet.Cells(2, 10) = "Qrg"
            oSheet.Cells(2, 11) = "Punti"
            oSheet.Cells(2, 12) = "Locator"
            oSheet.Cells(2, 13) = "Country."
            oSheet.Cells(2, 14) = "Comment"
            oSheet.Cells(2, 15) = "Ann"

            oSheet.Range("A1").EntireRow.Font.Bold = True
            oSheet.Range("A1").EntireRow.Font.Name = "Arial"
            oSheet.Range("A1").EntireRow.Font.Size = 14
            oSheet.Range("A1").EntireRow.HorizontalAlignment = -4108
            ' The title is merged over A to O so it spans all fifteen columns.
            oSheet.Range("A1:O1").MergeCells = True

            oSheet.Range("A2").EntireRow.Font.Bold = True
            oSheet.Range("A2").EntireRow.Font.Name = "Arial"
            oSheet.Range("A2").EntireRow.Font.Size = 10
            oSheet.Range("A2").EntireRow.HorizontalAlignment = -4108

            oSheet.Range("A1:O1").borders.LineStyle = 1
            oSheet.Range("A1:O1").borders.Weight = 2
            oSheet.Range("A2:O2").borders.LineStyle = 1
            oSheet.Range("A2:O2").borders.Weight = 2

            Dim X_Y As Integer = 3
            Dim X_Tmp As Integer
            Dim X_Color As Integer

            Do While X_Read.Read()
                oSheet.Cells(X_Y, 1) = CType(X_Read.Item("LOG_QSO_PROG"), Object).ToString
                oSheet.Cells(X_Y, 2) = CType(X_Read.Item("LOG_QSO_CALL"), Object).ToString
                oSheet.Cells(X_Y, 3) = CType(X_Read.Item("LOG_QSO_OPER"), Object).ToString
                oSheet.Cells(X_Y, 4) = CType(X_Read.Item("LOG_QSO_GEN"), Object).ToString
                oSheet.Cells(X_Y, 5) = CType(X_Read.Item("LOG_DATE"), Object).ToString
                oSheet.Cells(X_Y, 6) = CType(X_Read.Item("LOG_T_IN"), Object).ToString
                oSheet.Cells(X_Y, 7) = CType(X_Read.Item("LOG_BAND"), Object).ToString
                oSheet.Cells(X_Y, 8) = CType(X_Read.Item("LOG_MODE"), Object).ToString
                oSheet.Cells(X_Y, 9) = CType(X_Read.Item("LOG_QSO_RST_TX"), Object).ToString

                ' The text format "@" is applied before the value is written, so Excel keeps the
                ' frequency as typed instead of converting it to a number, which could drop
                ' trailing zeros.
                oSheet.Cells(X_Y, 10).NumberFormat = "@"
                oSheet.Cells(X_Y, 10) = CType(X_Read.Item("LOG_QSO_QRG"), Object).ToString

                oSheet.Cells(X_Y, 11) = CType(X_Read.Item("LOG_QSO_POINT"), Object).ToString
                oSheet.Cells(X_Y, 12) = CType(X_Read.Item("LOG_QSO_LOCAT"), Object).ToString
                oSheet.Cells(X_Y, 13) = CType(X_Read.Item("LOG_COUNTRY_QSO"), Object).ToString
                oSheet.Cells(X_Y, 14) = CType(X_Read.Item("LOG_QSO_COMM"), Object).ToString


                ' Rows whose LOG_QSO_ANN is Y get the same whole-row colouring as in layout 1.
                If CType(X_Read.Item("LOG_QSO_ANN"), Object).ToString = "Y" Then
                    For X_Tmp = 1 To 15
                        oSheet.Cells(X_Y, X_Tmp).EntireRow.Font.color = -16776961
                    Next

                End If
                oSheet.Cells(X_Y, 15) = CType(X_Read.Item("LOG_QSO_ANN"), Object).ToString

                X_Call = CType(X_Read.Item("LOG_CALL_USE"), Object).ToString
                X_Ope = CType(X_Read.Item("LOG_OPER_USE"), Object).ToString

                oSheet.Cells(X_Y, 1).borders.LineStyle = 1
                oSheet.Cells(X_Y, 1).borders.Weight = 2
                oSheet.Cells(X_Y, 2).borders.LineStyle = 1
                oSheet.Cells(X_Y, 2).borders.Weight = 2
                oSheet.Cells(X_Y, 3).borders.LineStyle = 1
                oSheet.Cells(X_Y, 3).borders.Weight = 2
                oSheet.Cells(X_Y, 4).borders.LineStyle = 1
                oSheet.Cells(X_Y, 4).borders.Weight = 2
                oSheet.Cells(X_Y, 5).borders.LineStyle = 1
                oSheet.Cells(X_Y, 5).borders.Weight = 2
                oSheet.Cells(X_Y, 6).borders.LineStyle = 1
                oSheet.Cells(X_Y, 6).borders.Weight = 2
                oSheet.Cells(X_Y, 7).borders.LineStyle = 1
                oSheet.Cells(X_Y, 7).borders.Weight = 2
                oSheet.Cells(X_Y, 8).borders.LineStyle = 1
                oSheet.Cells(X_Y, 8).borders.Weight = 2
                oSheet.Cells(X_Y, 9).borders.LineStyle = 1
                oSheet.Cells(X_Y, 9).borders.Weight = 2
                oSheet.Cells(X_Y, 10).borders.LineStyle = 1
                oSheet.Cells(X_Y, 10).borders.Weight = 2
                oSheet.Cells(X_Y, 11).borders.LineStyle = 1
                oSheet.Cells(X_Y, 11).borders.Weight = 2
                oSheet.Cells(X_Y, 12).borders.LineStyle = 1
                oSheet.Cells(X_Y, 12).borders.Weight = 2
                oSheet.Cells(X_Y, 13).borders.LineStyle = 1
                oSheet.Cells(X_Y, 13).borders.Weight = 2
                oSheet.Cells(X_Y, 14).borders.LineStyle = 1
                oSheet.Cells(X_Y, 14).borders.Weight = 2
                oSheet.Cells(X_Y, 15).borders.LineStyle = 1
                oSheet.Cells(X_Y, 15).borders.Weight = 2

                Application.DoEvents()
                Lbl_Qso_N.Text = Str(X_Y - 2)

                X_Y = X_Y + 1
                Pgb_Stato.Value = X_Y
                Application.DoEvents()
            Loop

            ' The columns are fitted after the loop, so the widths match all written rows.
            For X_Color = 1 To 15
                oSheet.Cells(2, X_Color).EntireColumn.AutoFit
            Next

            For X_Color = 1 To 15
                oSheet.Cells(3, X_Color).EntireColumn.HorizontalAlignment = -4108
            Next

            oExcel.visible = True
            oExcel.DisplayAlerts = False
            oExcel.DisplayAlerts = True
            X_Read.Close()
            X_Con_Dbg.Close()
            Pgb_Stato.Value = 0
            btn_fine.Enabled = True
        End If

        ' Alerts are turned off for the save, so Excel does not stop to ask, for example about
        ' replacing an existing file. They are turned back on after the Try.
        oExcel.DisplayAlerts = False

        ' This is cleared before the save, so it reflects only the outcome of this SaveAs.
        X_Error = False

        ' With X_Expo_Value 1, an operator OP becomes OP-R- followed by X_Time_Code. With 2 it
        ' gets -C- instead, and any other value leaves it unchanged.
        If X_Expo_Value = 1 Then
            X_Ope = X_Ope & "-R-" & X_Time_Code
        End If

        If X_Expo_Value = 2 Then
            X_Ope = X_Ope & "-C-" & X_Time_Code
        End If


        ' A slash would be read as a folder separator in the path, so AB/P is saved as AB-P.
        X_Call = X_Call.Replace("/", "-")

        Try
            ' Excel version 12 or later saves with .xlsx, and 11 or lower with .xls. With version
            ' text "16.0", X_1 is 16 and the .xlsx branch runs.
            If X_1 > 11 Then
                ' X_Per_Expo is joined directly to the name, so it must end with a path separator.
                ' The file is named call_operator plus the extension.
                oBook.SaveAs(X_Per_Expo & X_Call & "_" & X_Ope & ".xlsx")
            Else
                ' For X_1 of 11 or below, for example from "11.0", the older extension is used.
                oBook.SaveAs(X_Per_Expo & X_Call & "_" & X_Ope & ".xls")
            End If

        Catch ex As Exception
            ' Any SaveAs exception lands here, for example a folder that does not exist. The
            ' workbook stays open in Excel, btn_fine is re-enabled and X_Error is set true.
            Lbl_Avvi_1.BackColor = Color.Yellow
            Lbl_Avvi_1.ForeColor = Color.Red
            Lbl_Avvi_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(318 + X_Lang_Value))) & vbCr _
                & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(319 + X_Lang_Value)))
            btn_fine.Enabled = True
            X_Error = True
        End Try

        ' Alerts are restored whether or not the save succeeded.
        oExcel.DisplayAlerts = True

    End Sub

End Class

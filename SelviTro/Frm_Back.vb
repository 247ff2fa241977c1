' Backs up the application's data by zipping two database files, a Readme.txt and a Rest.ini from
' the startup folder into a timestamped archive in the folder held in X_Per_Back. The create
' button, or Load itself in automatic mode, writes the two text files first and then builds the
' zip, because the zip picks them up from disk. After that, three timers run in a chain: a timed
' progress bar, a one-tick delay, then a ten-tick countdown that closes the form. The main form's
' clock is stopped while this form is open and restarted when it closes.
Imports System.Security.Permissions
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Data.SqlServerCe
Imports System.Data
Imports Ionic.Zip
Imports OM_Gen_Lang
Public Class Frm_Back
    Private X_Con_Dbg As SqlCeConnection = New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=<db-password>")
    ''' <summary>
    ''' Closing is cancelled unless this is True, so only btn_Esci_Click (called directly or by the
    ''' countdown) can close the form.
    ''' </summary>
    Dim X_Esci As Boolean = False
    Dim X_Form_Num As Integer = 5
    Private X_Cmd As SqlCeCommand
    ''' <summary>
    ''' Tim_Prg steps this counter from 1 to 100; it is the progress bar's value and is not tied to
    ''' the zip work.
    ''' </summary>
    Private X_Prb As Integer = 1
    ''' <summary>
    ''' Countdown ticks left before the form closes itself; the bar is rescaled to 10 to match it.
    ''' </summary>
    Private X_Close As Integer = 10
    ''' <summary>
    ''' Shared base name used in Readme.txt, Rest.ini and the zip file name, so all three name the
    ''' same archive.
    ''' </summary>
    Private X_Name_Bak As String
    Private x_percorso As String
    Private X_Path As String

    ''' <summary>
    ''' Restarts the main form's clock, which Load stopped.
    ''' </summary>
    Private Sub Frm_Back_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        My.Forms.Frm_Main.Tim_Clock.Enabled = True
        My.Forms.Frm_Main.Tim_Clock.Start()
        Me.Dispose()
    End Sub

    Private Sub Frm_Back_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not X_Esci Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Frm_Back_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' Help opens only when X_Lang_Value is 0; for any other value nothing happens.
        If X_Lang_Value = 0 Then
            Apre_CHM("Backup.htm", Me)
        Else
        End If
    End Sub

    Private Sub Frm_Back_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case e.Shift And Keys.F1
                If X_Lang_Value = 0 Then
                    Apre_CHM("Indice.htm", Me)
                Else
                End If
            Case Keys.F1
                If X_Lang_Value = 0 Then
                    Apre_CHM("Backup.htm", Me)
                Else
                End If
            Case Keys.F2
                Return
            Case Keys.F3
                Return
            Case Keys.F4
                Return
            Case Keys.F5
                Return
            Case Keys.F6
                Return
            Case Keys.F7
                Return
            Case Keys.F8
                Return
            Case Keys.F10
                Return
            Case Keys.F11
                Return
            Case Keys.F12
                Return
            Case Keys.Escape

        End Select
    End Sub
    Private Sub Frm_Back_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' X_Path must be set before the automatic backup below, because Scrive_ReadMe,
        ' Scrive_Rest_Ini and Crea_Backup all build their file paths from it.
        Me.Location = New Point(X_Agg_Pos_X, X_Agg_Pos_Y)
        Prb_Back.Maximum = 100
        Prb_Back.Value = 0
        My.Forms.Frm_Main.Tim_Clock.Stop()
        My.Forms.Frm_Main.Tim_Clock.Enabled = False
        X_Path = Application.StartupPath
        If X_Back_Auto = True Then
            btn_Crea_B.Enabled = False
            btn_Esci.Enabled = False
            Btn_Ch.Enabled = False
            ' In automatic mode the backup runs here, before Assegna_Stringhe, which then replaces
            ' the text box contents with its own automatic-mode message.
            Call btn_Crea_B_Click(sender, e)

        End If

        Lbl_Perc.Text = X_Per_Back
        Assegna_Img()
        Assegna_Stringhe()
    End Sub

    Private Sub Frm_Back_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
    End Sub

    Private Sub Frm_Back_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Fills the form with a vertical yellow-to-red gradient whose height is taken from the
        ' current form height.
        If X_Color Then
            Dim color1 As Color = Color.Yellow
            Dim color2 As Color = Color.Red
            Dim colorGrad As LinearGradientBrush
            colorGrad = New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), color1, color2)
            e.Graphics.FillRectangle(colorGrad, 0, 0, Me.Width, Me.Height)
            colorGrad.Dispose()
        End If
    End Sub

    Private Sub Frm_Back_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Repaints on resize so the gradient is redrawn to the new height.
        Invalidate()
    End Sub

    Private Sub btn_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Esci.Click
        X_Esci = True

        Me.Close()
    End Sub

    Private Sub Btn_Ch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Ch.Click
        If Fdb_Back.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen path is appended to the label on a new line, and X_Per_Back becomes the
            ' folder the zip is saved into.
            Lbl_Perc.Text = Lbl_Perc.Text & vbCr & Fdb_Back.SelectedPath
            X_Per_Back = Fdb_Back.SelectedPath
        End If
    End Sub
    Private Sub btn_Crea_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Crea_B.Click
        ' The timer is started first, but its ticks are only handled once this synchronous handler
        ' returns, so the progress bar runs after the zip is written.
        Tim_Prg.Enabled = True
        btn_Crea_B.Enabled = False
        btn_Esci.Enabled = False
        Btn_Ch.Enabled = False
        Call Utc_Time.X_Utc_Now()
        ' X_Utc_Now is called just before this line, which reads X_Date_Code and X_Time_Code.
        X_Name_Bak = "Sysarex_Back_" & X_Date_Code & X_Time_Code
        ' The resource key is built as "String" plus the number; Str puts a leading space before a
        ' positive number and Trim removes it, so with X_Lang_Value 0 this reads "String263".
        Rtb_Back.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(263 + X_Lang_Value)))
        Rtb_Back.AppendText(Environment.NewLine)
        ' Both text files must exist on disk before Crea_Backup, which adds them to the archive
        ' from X_Path.
        Call Scrive_ReadMe()
        Call Scrive_Rest_Ini()
        Rtb_Back.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(258 + X_Lang_Value))))
        Rtb_Back.AppendText(Environment.NewLine)
        Rtb_Back.AppendText(X_Name_Bak)
        Rtb_Back.AppendText(Environment.NewLine)
        Rtb_Back.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(235 + X_Lang_Value))))
        Rtb_Back.AppendText(Environment.NewLine)
        Call Allinea_Text()
        Call Crea_Backup()
        Application.DoEvents()
    End Sub

    Private Sub Lbl_Perc_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Fdb_Back.ShowDialog()
    End Sub


    Private Sub Assegna_Stringhe()
        If X_Back_Auto Then
            lbl_Tit_B.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(215 + X_Lang_Value)))
        Else
            lbl_Tit_B.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(257 + X_Lang_Value)))
        End If
        If X_Back_Auto Then
            Rtb_Back.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(258 + X_Lang_Value)))
            Rtb_Back.AppendText(Environment.NewLine)
        End If
        ' Which message is shown depends on X_Backup, which Crea_Backup resets to False after a
        ' successful save.
        If Not X_Back_Auto And X_Backup Then
            Rtb_Back.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(259 + X_Lang_Value)))
            Rtb_Back.AppendText(Environment.NewLine)
            Rtb_Back.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(265 + X_Lang_Value))))
            Rtb_Back.AppendText(Environment.NewLine)
            Rtb_Back.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(260 + X_Lang_Value))))
        End If
        If Not X_Back_Auto And Not X_Backup Then
            Rtb_Back.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(260 + X_Lang_Value)))
            Rtb_Back.AppendText(Environment.NewLine)

        End If
        Call Allinea_Text()
        Lbl_Pe.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(197 + X_Lang_Value)))

    End Sub

    Private Sub Assegna_Img()
        btn_Esci.Image = My.Resources.Resources.Exit_07
        btn_Crea_B.Image = My.Resources.Resources.Backup_01
        Btn_Ch.Image = My.Resources.Resources.Scrivi_122
    End Sub
    Private Sub Scrive_Rest_Ini()
        Dim file1 As StreamWriter
        Dim X_Id As Integer
        Dim X_Str_Line(15) As String
        Dim X_Prg_Name As String
        Dim X_Dir_Inst As String

        X_Prg_Name = Application.ExecutablePath.ToString
        X_Dir_Inst = Application.StartupPath & "\"
        X_Id = 0
        ' File.CreateText overwrites any earlier Rest.ini.
        x_percorso = X_Path & "\" & "Rest.ini"
        X_Str_Line(0) = "#Restore - La Modifica di questo file può bloccare il funzionamento di RESTORE"
        X_Str_Line(1) = "#Restore - Editing this file may be blocked RESTORE operation"
        X_Str_Line(2) = "@INI"
        X_Str_Line(3) = "Nome File      >" & X_Name_Bak & ".zip"
        X_Str_Line(4) = "Applicazione   >SelviTro"
        ' Drops the last four characters of the executable path; for example,
        ' "C:\App\SelviTro.exe" becomes "C:\App\SelviTro".
        X_Str_Line(5) = "Processo       >" & X_Prg_Name.Substring(0, Len(X_Prg_Name) - 4)
        X_Str_Line(6) = "Percorso       >" & X_Per_Back
        X_Str_Line(7) = "Database Sysarex  >Sysarex_Att.sdf"
        X_Str_Line(8) = "Database Hunt  >Book1.sdf"
        X_Str_Line(9) = "File Ini       >Rest.ini"
        X_Str_Line(10) = "Lingua        >" & Trim(Str(X_Lang_Value))
        If X_Color Then
            X_Str_Line(11) = "Form Color  >Y"
        Else
            X_Str_Line(11) = "Form Color  >N"
        End If
        X_Str_Line(12) = "Back File name  >Sysarex"

        X_Str_Line(13) = "Directory Avvio >" & X_Dir_Inst
        X_Str_Line(14) = "@END_INI>"

        ' Writes indices 0 to 14, which are 15 lines; the array's last slot (index 15) is never
        ' filled.
        X_Id = 14
        file1 = File.CreateText(x_percorso)
        Dim X_i As Integer
        For X_i = 0 To X_Id
            file1.WriteLine(X_Str_Line(X_i))

        Next
        file1.Close()

    End Sub

    Private Sub Scrive_ReadMe()
        Dim X_Tempo As String
        Dim X_Id As Integer
        Dim X_Str_Line(5) As String
        X_Id = 0
        ' A second UTC refresh, so the time written here can be later than the time in the archive
        ' name.
        Call Utc_Time.X_Utc_Now()
        X_Tempo = X_Data_Utc & " - " & X_Time_Utc
        X_Str_Line(0) = "Award Sysarex"
        X_Str_Line(1) = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(261 + X_Lang_Value))) & " " & X_Tempo
        X_Str_Line(2) = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(262 + X_Lang_Value))) & " " & X_Name_Bak & ".zip"
        X_Str_Line(3) = "Backup : " & X_Per_Back
        ' Writes indices 0 to 3, which are 4 lines, out of a six-slot array.
        X_Id = 3
        Dim file1 As StreamWriter
        file1 = File.CreateText(X_Path & "\" & "Readme.txt")
        Dim X_i As Integer
        For X_i = 0 To X_Id
            file1.WriteLine(X_Str_Line(X_i))

        Next
        file1.Close()

    End Sub

    Private Sub Crea_Backup()
        ' Using disposes the archive object even if adding or saving throws.
        Using zip1 As ZipFile = New ZipFile

            zip1.AddFile(X_Path & "\" & "Sysarex_Att.sdf")
            zip1.AddFile(X_Path & "\" & "Book_1.sdf")
            zip1.AddFile(X_Path & "\" & "Readme.txt")
            zip1.AddFile(X_Path & "\" & "Rest.ini")

            zip1.Comment = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(101 + X_Lang_Value))) & " " & X_Data_Utc & " - " & X_Time_Utc
            ' The archive's full path is X_Per_Back, a backslash, then X_Name_Bak plus ".zip".
            zip1.Save(X_Per_Back & "\" & X_Name_Bak & ".zip")

        End Using
        ' This is reached only if Save returns without throwing.
        X_Backup = False
    End Sub
    Private Sub Allinea_Text()
        ' Centres every line, then puts the caret at the end and scrolls so that the newest line
        ' stays visible.
        Rtb_Back.SelectAll()
        Rtb_Back.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Back.SelectionStart = Rtb_Back.Text.Length
        Rtb_Back.ScrollToCaret()
    End Sub

    Private Sub Tim_Cl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Cl.Tick
        ' Shows the seconds remaining before the value is decremented, so the first tick shows 10
        ' and the bar drops to 9.
        Rtb_Back.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(165 + X_Lang_Value))) & " " & Trim(Str(X_Close))
        Call Allinea_Text()
        Application.DoEvents()
        X_Close -= 1
        Prb_Back.Value = X_Close
        ' On the tenth tick X_Close reaches 0, so this timer stops and the exit handler sets
        ' X_Esci and closes the form.
        If X_Close = 0 Then
            Tim_Cl.Enabled = False
            Call btn_Esci_Click(sender, e)

        End If
    End Sub

    Private Sub Tim_Rit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Rit.Tick
        ' Runs once: rescales the bar for the ten-step countdown, starts Tim_Cl and then disables
        ' itself.
        Prb_Back.Maximum = 10
        Prb_Back.Value = 10
        Tim_Cl.Enabled = True
        Tim_Rit.Enabled = False

    End Sub
    Private Sub Tim_Prg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Prg.Tick
        ' X_Prb starts at 1, so reaching 100 takes 99 ticks; only then is exit enabled and the
        ' delay timer started.
        If X_Prb = 100 Then
            Rtb_Back.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(261 + X_Lang_Value))) & " ")
            Rtb_Back.AppendText(Environment.NewLine)
            Allinea_Text()
            btn_Esci.Enabled = True
            Tim_Prg.Enabled = False
            Tim_Rit.Enabled = True
        Else
            X_Prb += 1
        End If
        Prb_Back.Value = X_Prb
    End Sub

End Class

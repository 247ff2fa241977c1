''' <summary>
''' Checks a remote version file and, when the user confirms, downloads and installs a newer build.
''' On load, Controllo_Versione fetches one line, splits it on "&lt;" and fills the shared X_Agg_Str
''' array: index 0 is the version, 1 the zip name, and 2 onward the files to replace. The zip name
''' then sets the download URL (X_Per_D) and the local target (X_Per_N). Btn_Esegui starts a chain
''' of one-shot timers: tim_Rit downloads and unzips, Tim_Rit_1 arms the countdown, and tim_Close
''' starts Agg_Gen.exe and ends the application. The form can be closed only after X_Esci is set.
''' </summary>
Public Class Frm_Soft_Cont
    Dim X_Esci As Boolean = False
    Dim X_Form_Num As Integer = 5
    Dim X_Prb As Integer = 1 'Utilizzato Per Progress
    Dim X_Close As Integer = 6
    Dim X_percorso As String
    Dim X_Path As String
    Dim X_Clos As Integer = 11
    Dim X_Per_D As String
    Dim X_Per_N As String
    Dim X_File_Name As String = ""
    Dim X_Agg_Str(10) As String
    Dim X_Line As String
    Dim X_File_Num As Integer = 0
    Dim X_Nu As Integer
    ''' <summary>
    ''' Returns 0 on success and 1 on any exception, showing the message only when X_Mod_Err is
    ''' True. The response is copied chunk by chunk into a file created or overwritten at
    ''' X_Per_File. Each chunk advances Prb_Agg through X_Nu, which resets to 1 on reaching 100, so
    ''' the bar cycles rather than showing real progress. The Finally block closes every stream,
    ''' even after a failure part way through.
    ''' </summary>
    Public Function File_Download(ByVal URL_File As String, ByVal X_Per_File As String, ByVal X_Mod_Err As Boolean) As Byte
        Dim X_Web_Resp As System.Net.HttpWebResponse = Nothing
        Dim X_Stream As System.IO.Stream = Nothing
        Dim X_File_Stream As System.IO.FileStream = Nothing
        Try
            'Veloce Ma No Login
            Dim X_Web_Req As System.Net.HttpWebRequest

            X_Web_Req = System.Net.HttpWebRequest.Create(URL_File)
            X_Web_Resp = X_Web_Req.GetResponse()
            X_Stream = X_Web_Resp.GetResponseStream

            X_File_Stream = New System.IO.FileStream(X_Per_File, System.IO.FileMode.Create)
            ' In VB the bound is the upper index, so this buffer holds 8197 bytes.
            Dim X_Buffer(8196) As Byte
            Dim X_Letti As Long = X_Stream.Read(X_Buffer, 0, X_Buffer.Length)
            Tim_Prb.Enabled = True
            Do While (X_Letti > 0)
                X_File_Stream.Write(X_Buffer, 0, X_Letti)
                X_Letti = X_Stream.Read(X_Buffer, 0, X_Buffer.Length)
                X_Nu = X_Nu + 1
                Prb_Agg.Value = X_Nu
                ' The 10 ms pause per chunk gives Tim_Prb's DoEvents ticks time to keep the form
                ' responsive during this synchronous loop.
                System.Threading.Thread.Sleep(10)
                If X_Nu = 100 Then X_Nu = 1
            Loop
            Prb_Agg.Value = 0
            Tim_Prb.Stop()
            Tim_Prb.Enabled = False
            X_Stream.Close()
            X_File_Stream.Close()
            X_Web_Req = Nothing
        Catch EX As Exception
            If X_Mod_Err Then
                MsgBox("Error :" & EX.Message)
            End If
            Return 1
        Finally
            If X_File_Stream IsNot Nothing Then X_File_Stream.Close()
            If X_Stream IsNot Nothing Then X_Stream.Close()
            If X_Web_Resp IsNot Nothing Then X_Web_Resp.Close()
        End Try
        Return 0
    End Function
    Private Sub Frm_Soft_Cont_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Blocks every close, including the title-bar button, until Btn_Esci_Click sets X_Esci.
    ''' </summary>
    Private Sub Frm_Soft_Cont_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub
    Private Sub Frm_Soft_Agg_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        If X_Lang_Value = 0 Then
            Apre_CHM("Software.htm", Me)
        Else
            'Inglese ed Altro
        End If
    End Sub
    Private Sub Frm_Soft_Cont_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        Select Case e.KeyCode
            Case Keys.F1 And e.Shift
                If X_Lang_Value = 0 Then
                    Apre_CHM("Indice.htm", Me)
                Else
                    'Inglese ed Altro
                End If

            Case Keys.F1
                If X_Lang_Value = 0 Then
                    Apre_CHM("Software.htm", Me)
                Else
                    'Inglese ed Altro
                End If
            Case Keys.F2
            Case Keys.F3
            Case Keys.F4
            Case Keys.F5
            Case Keys.F6
            Case Keys.F7
            Case Keys.F8
            Case Keys.F10
            Case Keys.F11
            Case Keys.F12

            Case Keys.Escape
        End Select
    End Sub
    ''' <summary>
    ''' Controllo_Versione has to run before the two paths below are built, because it sets
    ''' X_File_Name. Before that call, the name is still empty.
    ''' </summary>
    Private Sub Frm_Soft_Cont_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(X_Agg_Pos_X, X_Agg_Pos_Y)
        Prb_Agg.Maximum = 100
        Assegna_Stringhe()
        Allinea_Text()
        Controllo_Versione()
        Btn_Esegui.Focus()
        X_Per_D = X_Imp_Data(5) & "Agg_Ver/2022/" & X_File_Name
        X_Per_N = X_Pref_Us(22) & X_File_Name

    End Sub
    Private Sub Frm_Soft_Cont_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
    End Sub
    ''' <summary>
    ''' When X_Color is set, fills the form with a vertical yellow-to-red gradient that spans the
    ''' form's current height.
    ''' </summary>
    Private Sub Frm_Soft_Cont_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color Then
            Dim X_Col_Belg As Color = Color.Yellow
            Dim X_Col_Bass As Color = Color.Red
            Dim X_Pnd_Bk As New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_Col_Belg, X_Col_Bass)
            e.Graphics.FillRectangle(X_Pnd_Bk, 0, 0, Me.Width, Me.Height)
            X_Pnd_Bk.Dispose()
        End If
    End Sub
    Private Sub Frm_Soft_Cont_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a repaint so that the gradient is stretched to the new size.
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Disables both buttons so that the update cannot be started twice or left part way. Tim_Stop
    ''' is also switched off so that its automatic exit cannot fire during the download.
    ''' </summary>
    Private Sub Btn_Esegui_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Esegui.Click
        Btn_Esci.Enabled = False
        Btn_Esegui.Enabled = False
        Tim_Stop.Enabled = False
        Tim_Prb.Enabled = True
        ' Resource keys are "String" plus a number offset by X_Lang_Value. Str(244) gives " 244"
        ' with a leading space, which Trim removes, so with X_Lang_Value 0 the key is "String244".
        Rtb_Avvis.AppendText(Environment.NewLine & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(244 + X_Lang_Value))))
        Rtb_Avvis.AppendText(Environment.NewLine)
        Allinea_Text()
        Agg_Down()
    End Sub
    Private Sub Btn_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Esci.Click
        Frm_Main.Tim_Clock.Enabled = True
        Tim_Stop.Enabled = False

        X_Esci = True
        Me.Close()
    End Sub

#Region " -----------------       ASSEGNA STRINGHE    ------------------------------ "
    ''' <summary>
    ''' Centres all the text in the log box, then moves the caret to the end and scrolls there, so
    ''' the latest message stays visible.
    ''' </summary>
    Private Sub Allinea_Text()
        Rtb_Avvis.SelectAll()
        Rtb_Avvis.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Avvis.SelectionStart = Rtb_Avvis.Text.Length
        Rtb_Avvis.ScrollToCaret()
    End Sub
    Private Sub Assegna_Stringhe()
        Btn_Esci.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))
        Btn_Esegui.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(168 + X_Lang_Value)))
        Rtb_Avvis.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(245 + X_Lang_Value))) & Environment.NewLine
        Rtb_Avvis.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(246 + X_Lang_Value))))
    End Sub
#End Region
#Region " -----------------       AGG_DOWN    ------------------------------ "
    ''' <summary>
    ''' The download runs in the tim_Rit handler rather than directly here. This lets the click
    ''' handler return first so that the disabled buttons and appended messages are painted.
    ''' </summary>
    Private Sub Agg_Down()
        tim_Rit.Enabled = True

    End Sub
#End Region
#Region " -----------------     SCRIVE_INI    ------------------------------ "
    ''' <summary>
    ''' Writes the file names from index 2 upward, one per line, into Agg_Ini.ini in the startup
    ''' folder. File.CreateText overwrites any earlier copy.
    ''' </summary>
    Private Sub Scrive_Ini()
        Dim X_File As String = "Agg_Ini.ini"
        Dim X_Ubound As Integer = UBound(X_Agg_Str)
        X_percorso = Application.StartupPath & "\" & X_File
        Dim centro As System.IO.StreamWriter =
        System.IO.File.CreateText(X_percorso)
        For i As Integer = 2 To X_Ubound
            centro.WriteLine(X_Agg_Str(i))
        Next
        centro.Close()
    End Sub
#End Region
#Region " -----------------     FILE_UNZIP    ------------------------------ "
    ''' <summary>
    ''' First deletes each listed file that still exists in the Download folder, then extracts the
    ''' zip at X_Per_N there, overwriting silently. Any failure sets X_Error, which tim_Rit_Tick
    ''' checks to decide whether to continue.
    ''' </summary>
    Private Sub File_Unzip()
        Dim X_Path_Zip As String = Application.StartupPath & "\Download\"
        For X_Serv As Integer = 2 To X_File_Num
            If In_Cartella(X_Path_Zip, X_Path_Zip & X_Agg_Str(X_Serv)) AndAlso My.Computer.FileSystem.FileExists(X_Path_Zip & X_Agg_Str(X_Serv)) Then
                My.Computer.FileSystem.DeleteFile(X_Path_Zip & X_Agg_Str(X_Serv))
            End If
        Next
        Try
            Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(X_Per_N)
                For Each X_Entry As Ionic.Zip.ZipEntry In zip
                    ' Skips entries whose combined path resolves outside the Download folder, for
                    ' example names that contain "..\".
                    If In_Cartella(X_Path_Zip, System.IO.Path.Combine(X_Path_Zip, X_Entry.FileName)) Then
                        X_Entry.Extract(X_Path_Zip, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                    End If
                Next
            End Using
        Catch ex As Exception
            MsgBox("Error : " & ex.Message.ToString, MsgBoxStyle.Critical, My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(238 + X_Lang_Value))))
            X_Error = True
        End Try
    End Sub
    ''' <summary>
    ''' Resolves both paths to absolute form and tests a case-insensitive prefix. Appending the
    ''' separator stops a base such as "C:\Down" from matching "C:\Download\x". An empty base means
    ''' the current directory, and any path error yields False.
    ''' </summary>
    Private Function In_Cartella(ByVal X_Base As String, ByVal X_Full As String) As Boolean
        Try
            Dim X_Dir As String = System.IO.Path.GetFullPath(If(String.IsNullOrEmpty(X_Base), ".", X_Base))
            If Not X_Dir.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString) Then X_Dir &= System.IO.Path.DirectorySeparatorChar
            Return System.IO.Path.GetFullPath(X_Full).StartsWith(X_Dir, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Given "3.2&lt;Upd.zip&lt;a.dll&lt;b.exe", X_File_Num is 3 and X_File_Name is "Upd.zip". If
    ''' 3.2 is greater than X_Vers_Cont, X_Agg_Disp_S becomes True and a.dll and b.exe are written
    ''' to the ini.
    ''' </summary>
    Public Sub Controllo_Versione()
        Leggo_File_Soft()
        X_Agg_Str = Split(X_Line, "<")
        X_File_Num = UBound(X_Agg_Str)
        ' With fewer than two fields there is no zip name, so no update is reported.
        If X_File_Num < 1 Then
            X_Agg_Disp_S = False
            Exit Sub
        End If
        X_File_Name = X_Agg_Str(1)
        If X_Vers_Cont < CDbl(X_Agg_Str(0)) Then
            X_Agg_Disp_S = True 'se è True c'è aggiornamento
            Scrive_Ini() 'Scrive Ini
        Else
            X_Agg_Disp_S = False
        End If

    End Sub

    ''' <summary>
    ''' Reads only the first line of the remote .dat file into X_Line. On any error it writes a
    ''' message to the log and leaves X_Line as it was.
    ''' </summary>
    Private Sub Leggo_File_Soft()
        Dim X_Url As String
        X_Url = X_Imp_Data(5) & "Agg_Ver/2022/" & X_Imp_Data(25) & ".dat"
        Try
            Dim X_Vers_Agg As System.Net.WebRequest
            X_Vers_Agg = Net.WebRequest.Create(X_Url)
            Clipboard.Clear()
            Clipboard.SetText(X_Url)
            Dim X_Resp As System.Net.WebResponse = X_Vers_Agg.GetResponse
            Dim X_Stre As IO.Stream = X_Resp.GetResponseStream
            Dim X_Reader As New IO.StreamReader(X_Stre)

            X_Line = X_Reader.ReadLine
            X_Reader.Close()
            X_Resp.Close()
        Catch ex As Exception
            Rtb_Avvis.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(9 + X_Lang_Value))) & " Db"

        End Try
    End Sub
    Private Sub tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Close.Tick
        ' X_Close starts at 6, so the countdown shows 5 down to 0 over six ticks, and Prb_Agg,
        ' whose maximum Tim_Rit_1 sets to 6, empties with it.
        X_Close = X_Close - 1
        Lbl_Clos.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(99 + X_Lang_Value))) & " " & X_Close.ToString

        Prb_Agg.Value = X_Close
        If X_Close = 0 Then 'Esce x Riavvio Programma
            ' The timer is stopped before the restart so that it cannot fire again while the new
            ' process is starting.
            tim_Close.Enabled = False
            Try
                Me.Visible = False
                Dim newProcess As New Process
                newProcess.StartInfo = New ProcessStartInfo("Agg_Gen.exe")
                newProcess.Start()
            Catch ex As Exception
                MsgBox("Error : " & ex.Message.ToString, MsgBoxStyle.Critical)
            End Try
            End
        End If
    End Sub
    Private Sub tim_Rit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Rit.Tick
        ' Turning itself off first makes this timer fire only once per click.
        tim_Rit.Enabled = False
        Dim X_Res As Integer

        ' The download runs only if X_Per_N lies inside the folder X_Pref_Us(22). Otherwise the
        ' result is treated as a failed download.
        If In_Cartella(X_Pref_Us(22), X_Per_N) Then
            X_Res = File_Download(X_Per_D, X_Per_N, True)
        Else
            X_Res = 1
        End If
        If X_Res = 0 Then
            Rtb_Avvis.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(247 + X_Lang_Value))))
            Rtb_Avvis.AppendText(Environment.NewLine)
            Rtb_Avvis.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(241 + X_Lang_Value))))
            Allinea_Text()
            X_Error = False
            File_Unzip()
            Application.DoEvents()
            ' After a failed extraction the buttons are re-enabled so that the user can retry or
            ' exit, and the countdown is not started.
            If X_Error Then
                Btn_Esci.Enabled = True
                Btn_Esegui.Enabled = True
            Else
                Tim_Rit_1.Enabled = True
            End If
        Else
            Tim_Prb.Enabled = False
            Btn_Esci.Enabled = True
            Btn_Esegui.Enabled = True
            MsgBox("ERROR Download Zip File")

        End If
    End Sub
    Private Sub Tim_Rit_1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Rit_1.Tick
        Tim_Rit_1.Enabled = False
        ' Rescales the bar so that the countdown in tim_Close_Tick fills it from full to empty.
        Prb_Agg.Maximum = X_Close
        Prb_Agg.Value = X_Close
        'Chiude Programma e Apre Nuova Versione
        tim_Close.Enabled = True
    End Sub

    Private Sub Tim_Prb_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Prb.Tick
        ' Pumps pending window messages while the download loop blocks the UI thread.
        Application.DoEvents()
    End Sub

    Private Sub Tim_Stop_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Stop.Tick
        Tim_Stop.Enabled = False
        ' Reuses the exit button's logic, so this automatic exit also sets X_Esci and lets the
        ' form close.
        Call Btn_Esci_Click(sender, e)
    End Sub
End Class

Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.ComponentModel


Imports System.Drawing.Imaging

Imports Ionic.Zip

Public Class Frm_Soft_Agg
    ''' <summary>
    ''' FormClosing cancels every close while this is False. Only Btn_Esci_Click sets it True,
    ''' either directly or through Tim_Stop_Tick.
    ''' </summary>
    Private X_Esci As Boolean = False
    Private X_Form_Num As Integer = 5
    Private X_Prb As Integer = 1
    ''' <summary>
    ''' This is the countdown start value. Each tim_Close tick subtracts one, and Agg_Gen.exe starts
    ''' when the value reaches 0, so 6 gives six ticks. Tim_Rit_1_Tick also uses it as the progress
    ''' bar maximum.
    ''' </summary>
    Private X_Close As Integer = 6
    Private X_percorso As String
    Private X_Path As String
    Private X_Clos As Integer = 11
    ''' <summary>
    ''' X_Per_D (remote URL) and X_Per_N (local destination) are both built in Load from
    ''' X_File_Name. They are only complete once Controllo_Versione has set that name; otherwise
    ''' they end in a bare folder.
    ''' </summary>
    Private X_Per_D As String
    Private X_Per_N As String
    Private X_File_Name As String = ""
    ''' <summary>
    ''' Controllo_Versione replaces this array with the result of Split, so the declared bound of 10
    ''' does not limit it. Index 0 holds the version, 1 holds the zip name, and 2 onward hold the
    ''' file names used by Scrive_Ini and File_Unzip.
    ''' </summary>
    Private X_Agg_Str(10) As String
    Private X_Line As String
    Private X_File_Num As Integer = 0
    ''' <summary>
    ''' This counter only drives the download progress bar and keeps its value between downloads.
    ''' </summary>
    Private X_Nu As Integer

    ''' <summary>
    ''' Copies the response stream to X_Per_File chunk by chunk. It returns 0 on success and 1 on
    ''' any exception, and shows the error text only when X_Mod_Err is True.
    ''' </summary>
    Public Function File_Download(ByVal URL_File As String, ByVal X_Per_File As String, ByVal X_Mod_Err As Boolean) As Byte
        Dim wRemote As System.Net.HttpWebRequest
        Dim myWebResponse As System.Net.HttpWebResponse
        Try
            wRemote = System.Net.WebRequest.Create(URL_File)
            myWebResponse = wRemote.GetResponse()
            Using myWebResponse
            Using sChemin As Stream = myWebResponse.GetResponseStream()

            Using fsFichier As New FileStream(X_Per_File, FileMode.Create)
            Dim iByteSize As Long
            ' A VB array bound is the last index, so this buffer holds 8197 bytes per read.
            Dim btContent(8196) As Byte
            iByteSize = sChemin.Read(btContent, 0, btContent.Length)
            Tim_Prb.Enabled = True
            Do While iByteSize > 0

                fsFichier.Write(btContent, 0, iByteSize)
                iByteSize = sChemin.Read(btContent, 0, btContent.Length)
                ' The bar does not reflect file size. It advances one step per chunk and wraps: 99
                ' becomes 100 and is shown, then is reset to 1, so the value never exceeds the
                ' Maximum of 100 set in Load.
                X_Nu += 1
                Prb_Agg.Value = X_Nu
                ' The 10 ms pause is added per chunk. For example, 1 MB is about 128 chunks, which
                ' adds about 1.3 s.
                Threading.Thread.Sleep(10)
                If X_Nu = 100 Then X_Nu = 1
            Loop
            Prb_Agg.Value = 0
            Tim_Prb.Stop()
            Tim_Prb.Enabled = False
            sChemin.Close()
            fsFichier.Close()
            End Using
            End Using
            End Using

            myWebResponse = Nothing
            wRemote = Nothing

        Catch myException As Exception
            If X_Mod_Err Then MsgBox("Error :" & myException.Message)
            Return 1
        End Try
        Return 0
    End Function

    Private Sub Frm_Soft_Agg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Frm_Soft_Agg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub
    Private Sub Frm_Soft_Agg_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The help file is opened only when X_Lang_Value is 0.
        If X_Lang_Value = 0 Then Apre_CHM("Software.htm", Me)
    End Sub

    Private Sub Frm_Soft_Agg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1 And e.Shift
                If X_Lang_Value = 0 Then Apre_CHM("Indice.htm", Me)
            Case Keys.F1
                If X_Lang_Value = 0 Then Apre_CHM("Software.htm", Me)
            ' F2 to F8 and F10 to F12 are swallowed with no action, and Escape also does nothing.
            Case Keys.F2 : Exit Sub
            Case Keys.F3 : Exit Sub
            Case Keys.F4 : Exit Sub
            Case Keys.F5 : Exit Sub
            Case Keys.F6 : Exit Sub
            Case Keys.F7 : Exit Sub
            Case Keys.F8 : Exit Sub
            Case Keys.F10 : Exit Sub
            Case Keys.F11 : Exit Sub
            Case Keys.F12 : Exit Sub
            Case Keys.Escape

        End Select
    End Sub

    Private Sub Frm_Soft_Agg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Location = New System.Drawing.Point(X_Agg_Pos_X, X_Agg_Pos_Y)
        Prb_Agg.Maximum = 100

        Assegna_Stringhe()
        Allinea_Text()
        ' This must run before the two path assignments below, because it sets X_File_Name.
        Controllo_Versione()
        Btn_Esegui.Focus()
        X_Per_D = X_Imp_Data(5) & "Agg_Ver/2022/" & X_File_Name

        X_Per_N = X_Pref_Us(22) & X_File_Name
    End Sub

    Private Sub Frm_Soft_Agg_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
    End Sub
    Private Sub Frm_Soft_Agg_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color Then
            Dim X_Color_01 As Color = Color.Yellow
            Dim X_Color_02 As Color = Color.Red
            Dim X_Brush As Drawing.Drawing2D.LinearGradientBrush
            X_Brush = New Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_Color_01, X_Color_02)
            e.Graphics.FillRectangle(X_Brush, 0, 0, Me.Width, Me.Height)
            X_Brush.Dispose()
        End If
    End Sub

    Private Sub Frm_Soft_Agg_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()
    End Sub
    Public Sub Controllo_Versione()
        Leggo_File_Soft()
        X_Agg_Str = Split(X_Line, "<")
        X_File_Num = UBound(X_Agg_Str)
        ' If the download failed, X_Line is Nothing and Split returns one empty entry (UBound 0),
        ' so no update is reported.
        If X_File_Num < 1 OrElse Not IsNumeric(X_Agg_Str(0)) Then
            X_Agg_Disp_S = False
            Exit Sub
        End If
        X_File_Name = X_Agg_Str(1)
        'Cerchiamo aggiornamenti con il numero di versione
        If X_Vers_Cont < CDbl(X_Agg_Str(0)) Then
            X_Agg_Disp_S = True
            Scrive_Ini()
        Else
            X_Agg_Disp_S = False
        End If
    End Sub
    ''' <summary>
    ''' Only the first line of the remote .dat file is read. The URL is also placed on the
    ''' clipboard, replacing its contents.
    ''' </summary>
    Private Sub Leggo_File_Soft()
        Dim X_File_Soft As String

        X_File_Soft = X_Imp_Data(5) & "Agg_Ver/2022/" & X_Imp_Data(25) & ".dat"
        Try
            Dim Filereq As Net.WebRequest
            Filereq = System.Net.WebRequest.Create(X_File_Soft)
            Windows.Forms.Clipboard.Clear()
            Windows.Forms.Clipboard.SetText(X_File_Soft)
            Dim wresp As Net.WebResponse
            wresp = Filereq.GetResponse
            'Scarico
            Dim filestr As System.IO.Stream
            filestr = wresp.GetResponseStream
            Dim leggo As New System.IO.StreamReader(filestr)
            Dim text As String
            text = leggo.ReadLine
            X_Line = text
            leggo.Close()
            wresp.Close()
        Catch ex As Exception
            ' On failure X_Line keeps its previous value, and the message is shown in Rtb_Avvis.
            Rtb_Avvis.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(9 + X_Lang_Value))) & " " & "Db"
        End Try
    End Sub
    Private Sub Btn_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Esci.Click
        ' Re-enables the main form clock, stops Tim_Stop, and sets X_Esci so that the FormClosing
        ' handler lets this close proceed.
        Frm_Main.Tim_Clock.Enabled = True
        Tim_Stop.Enabled = False
        X_Esci = True
        Me.Close()
    End Sub
    Private Sub Btn_Esegui_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Esegui.Click
        ' Both buttons stay disabled until the download or unzip fails, or until the application
        ' ends.
        Btn_Esci.Enabled = False
        Btn_Esegui.Enabled = False
        Tim_Stop.Enabled = False

        Tim_Prb.Enabled = True
        Rtb_Avvis.AppendText(Environment.NewLine & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(244 + X_Lang_Value))))
        Rtb_Avvis.AppendText(Environment.NewLine)
        Allinea_Text()
        ' This only arms tim_Rit. The download starts on its tick, after this handler has
        ' returned.
        Agg_Down()
    End Sub
    Private Sub tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Close.Tick
        X_Close -= 1
        Lbl_Clos.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(99 + X_Lang_Value))) & " " & X_Close.ToString
        ' The bar counts down from X_Close to 0 against the Maximum set in Tim_Rit_1_Tick.
        Prb_Agg.Value = X_Close

        If X_Close = 0 Then
            tim_Close.Enabled = False
            Try
                Me.Visible = False
                Dim P1 As Process
                P1 = New Process
                P1.StartInfo = New ProcessStartInfo("Agg_Gen.exe")
                P1.Start()
            Catch ex As Exception
                MsgBox("Error : " & ex.Message.ToString, MsgBoxStyle.Critical)
            End Try

            End
        End If
    End Sub
    ''' <summary>
    ''' Re-centres all of the text, including newly appended lines, and scrolls to the end. Callers
    ''' run it after each append.
    ''' </summary>
    Private Sub Allinea_Text()
        Rtb_Avvis.SelectAll()
        Rtb_Avvis.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Avvis.SelectionStart = Rtb_Avvis.Text.Length
        Rtb_Avvis.ScrollToCaret()
    End Sub
    ''' <summary>
    ''' Resource names are "String" plus base + X_Lang_Value. Str puts a leading space before
    ''' positive numbers, hence Trim: base 6 with language 1 gives " 7", which becomes "String7".
    ''' </summary>
    Private Sub Assegna_Stringhe()
        Btn_Esci.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))
        Btn_Esegui.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(168 + X_Lang_Value)))
        Rtb_Avvis.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(245 + X_Lang_Value))) & Environment.NewLine
        Rtb_Avvis.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(246 + X_Lang_Value))))
    End Sub
    Private Sub Agg_Down()
        tim_Rit.Enabled = True
    End Sub

    ''' <summary>
    ''' Overwrites Agg_Ini.ini beside the executable with entries 2 onward, one per line. With only
    ''' a version and a zip name, the loop is skipped and an empty file is created.
    ''' </summary>
    Private Sub Scrive_Ini()
        Dim I As Integer
        Dim NomeFile As String = "Agg_Ini.ini"
        Dim Riga As Integer
        Dim w As StreamWriter
        Riga = UBound(X_Agg_Str)
        X_percorso = Application.StartupPath & "\" & NomeFile
        w = File.CreateText(X_percorso)
        For I = 2 To Riga
            w.WriteLine(X_Agg_Str(I))
        Next
        w.Close()
    End Sub
    ''' <summary>
    ''' Deletes any existing copy of each listed file in the Download folder, then extracts the zip
    ''' over that folder.
    ''' </summary>
    Private Sub File_Unzip()
        Dim X_Source_Folder As String = Application.StartupPath & "\Download\"
        Dim I As Integer
        Dim X_D As Boolean

        For I = 2 To X_File_Num
            X_D = My.Computer.FileSystem.FileExists(X_Source_Folder & X_Agg_Str(I))
            If X_D Then My.Computer.FileSystem.DeleteFile(X_Source_Folder & X_Agg_Str(I))
        Next

        Try
            Using File_Zip As ZipFile = ZipFile.Read(X_Per_N)
                File_Zip.ExtractAll(X_Source_Folder, ExtractExistingFileAction.OverwriteSilently)
            End Using
        Catch ex As Exception
            MsgBox("Error : " & ex.Message.ToString, MsgBoxStyle.Critical, My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(238 + X_Lang_Value))))
            ' tim_Rit_Tick reads this flag after the call to decide whether to continue to the
            ' countdown.
            X_Error = True
        End Try

    End Sub
    ''' <summary>
    ''' This timer is one-shot: it disables itself first so that it does not fire again while the
    ''' download runs.
    ''' </summary>
    Private Sub tim_Rit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Rit.Tick
        tim_Rit.Enabled = False
        Dim X_Peso_File As Integer
        Dim X_File_Down As String
        X_File_Down = X_Per_D
        ' The result is File_Download's 0/1 status, not a file size.
        X_Peso_File = File_Download(X_File_Down, X_Per_N, True)
        If X_Peso_File = 0 Then
            Rtb_Avvis.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(247 + X_Lang_Value))))
            Rtb_Avvis.AppendText(Environment.NewLine)
            Rtb_Avvis.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(241 + X_Lang_Value))))
            Allinea_Text()
            X_Error = False
            File_Unzip()
            ' Lets the appended messages repaint before the next step.
            Application.DoEvents()
            If X_Error Then
                Btn_Esci.Enabled = True
                Btn_Esegui.Enabled = True
            Else
                ' On success the sequence is tim_Rit, then Tim_Rit_1, then the tim_Close
                ' countdown, then Agg_Gen.exe.
                Tim_Rit_1.Enabled = True
            End If
        Else
            Tim_Prb.Enabled = False
            Btn_Esci.Enabled = True
            Btn_Esegui.Enabled = True
            MsgBox("ERROR Download Zip File", MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' This is one-shot. It resets the bar to count down from X_Close, then starts the per-tick
    ''' countdown.
    ''' </summary>
    Private Sub Tim_Rit_1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Rit_1.Tick
        Tim_Rit_1.Enabled = False
        Prb_Agg.Maximum = X_Close
        Prb_Agg.Value = X_Close

        tim_Close.Enabled = True
    End Sub

    Private Sub Tim_Prb_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Prb.Tick
        ' Pumps pending window messages on each tick.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' When it fires, it disables itself and runs the exit path as if Btn_Esci had been clicked.
    ''' Both button handlers disable this timer first, so it cannot close the form during an update.
    ''' </summary>
    Private Sub Tim_Stop_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Stop.Tick
        Tim_Stop.Enabled = False
        Btn_Esci_Click(sender, e)
    End Sub
End Class

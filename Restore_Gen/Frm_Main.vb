' Restores a zipped backup and then starts a program, driven by a Rest.ini file beside the
' executable. On load, the ini lines are read into X_Line, and single lines are parsed by
' position, taking the field after the first ">". These give the language offset added to every
' resource string number, the file name prefix for the open dialogs, the files to delete, and the
' program to start. Restore, then Confirm, opens a file dialog and extracts the chosen zip over
' the disk root, while tim_Prb, tim_Ok and tim_End drive the progress bar and the closing
' countdown.
Imports System.IO
Imports Ionic.Zip

Public Class Frm_Main
    Dim X_Name_Bak As String
    Dim X_Path As String = Application.StartupPath
    Dim X_Nome_Restore As String
    ''' <summary>
    ''' Progress counter that tim_Prb advances from 1 to 100 and then resets to 0.
    ''' </summary>
    Dim X_Tic As Integer = 1
    ''' <summary>
    ''' Ticks left in the tim_End countdown; the label shows 10 down to 1, and the launch happens on
    ''' the following tick.
    ''' </summary>
    Dim X_Tik As Integer = 10
    ''' <summary>
    ''' FormClosing cancels every close while this is False; only btn_Close and tim_End set it True.
    ''' </summary>
    Dim X_Esci As Boolean
    Dim X_Start_New As Boolean = True
    ''' <summary>
    ''' Holds ini lines at indexes 0 to 15, so a Rest.ini longer than 16 lines overflows the array
    ''' while it is being read.
    ''' </summary>
    Dim X_Line(15) As String
    Dim X_Color As Boolean = False
    ''' <summary>
    ''' Offset added to every resource number; with 0, number 203 reads the resource "String203".
    ''' </summary>
    Dim X_Lang_Val As Integer = 0
    Dim X_Last_Back As String
    Dim X_Ofd(2) As String

#Region "Form"
    Private Sub Frm_Main_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    ''' <summary>
    ''' Blocks the window's own close box and any other close until X_Esci has been set.
    ''' </summary>
    Private Sub Frm_Main_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Frm_Main_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    End Sub

    ''' <summary>
    ''' Legge_Restor_Ini must run first, because it sets X_Lang_Val, which Assegna_Stringhe uses to
    ''' pick its texts.
    ''' </summary>
    Private Sub Frm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Legge_Restor_Ini()
        ''img x buton
        Assegna_img()
        Assegna_Stringhe()
        btn_Restore.Focus()
    End Sub

    Private Sub Frm_Main_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
    End Sub

    ''' <summary>
    ''' Paints a vertical gradient over the whole form, yellow at the top and red at the bottom,
    ''' whatever X_Color holds.
    ''' </summary>
    Private Sub Frm_Main_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If X_Color Then

        End If
        Dim col_1 As Color = Color.Yellow
        Dim col_2 As Color = Color.Red
        Dim X1 As New System.Drawing.Drawing2D.LinearGradientBrush( _
            New Point(0, 0), _
            New Point(0, Me.Height), _
            col_1, col_2)

        e.Graphics.FillRectangle(X1, 0, 0, Me.Width, Me.Height)
        X1.Dispose()
    End Sub

    Private Sub Frm_Main_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
    End Sub

#End Region

#Region "Bottoni"
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub Btn_Selec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Selec.Click
        Sceglie_File()
    End Sub

    ''' <summary>
    ''' File_Restore runs to completion here, dialog and extraction included, before the countdown
    ''' is armed; tim_End is enabled directly, so the countdown runs alongside tim_Prb.
    ''' </summary>
    Private Sub btn_Confirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Confirm.Click
        Dim X_250_Alias As String = ""
        Dim X_Arr() As String = Split(X_Line(5), ">")
        X_250_Alias = X_Arr(1)
        ' Str adds a leading space to positive numbers, so Str(350) gives " 350", and Trim makes
        ' the key "String350".
        lbl_Avv_2.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(350 + X_Lang_Val)))
        File_Restore()
        Dim mypro() As Process = Process.GetProcessesByName(X_250_Alias)
        ' A maximum of 101 keeps the highest value tim_Prb sets, 100, inside the bar's range.
        prb_Rest.Maximum = 101
        btn_Close.Enabled = False
        btn_Confirm.Visible = False
        lbl_Avv_2.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(241 + X_Lang_Val)))
        tim_End.Enabled = True
    End Sub

    ''' <summary>
    ''' Only moves the form to the confirm step; no file is touched until Confirm is clicked.
    ''' </summary>
    Private Sub btn_Restore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Restore.Click
        btn_Restore.Enabled = False
        Btn_Selec.Enabled = False
        btn_Confirm.Visible = True
        lbl_Avv_2.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(203 + X_Lang_Val))) & " " & My.Resources.ResourceManager.GetString("String" & Trim(Str(201 + X_Lang_Val)))
    End Sub

    Private Sub Assegna_img()
        btn_Close.Image = My.Resources.Port_07
        btn_Restore.Image = My.Resources.Agg_02
        Btn_Selec.Image = My.Resources.Find_01
    End Sub

    ''' <summary>
    ''' Joins three resource texts with carriage returns into the multi-line notice.
    ''' </summary>
    Private Sub Assegna_Stringhe()
        Dim X_Testo As String
        X_Testo = My.Resources.ResourceManager.GetString("String" & Trim(Str(278 + X_Lang_Val))) & vbCr
        X_Testo &= My.Resources.ResourceManager.GetString("String" & Trim(Str(279 + X_Lang_Val))) & vbCr
        X_Testo &= My.Resources.ResourceManager.GetString("String" & Trim(Str(280 + X_Lang_Val)))
        lbl_Avv_1.Text = X_Testo
        Btn_Selec.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(48 + X_Lang_Val)))
        btn_Close.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Val)))
        btn_Confirm.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(201 + X_Lang_Val)))
    End Sub

    Private Sub Legge_Restor_Ini()
        Dim X_Path As String = Application.StartupPath & "\Rest.ini"
        Dim X_Reder As StreamReader
        Dim X_Cont As Integer = 0
        X_Reder = My.Computer.FileSystem.OpenTextFileReader(X_Path)
        Do While Not X_Reder.EndOfStream
            X_Line(X_Cont) = X_Reder.ReadLine
            ' Lets the form process messages between reads.
            Application.DoEvents()
            X_Cont += 1
        Loop
        X_Reder.Close()
        Dim X_Arr() As String = Split(X_Line(3), ">")
        X_Last_Back = X_Arr(1)
        X_Arr = Split(X_Line(10), ">")
        X_Lang_Val = CInt(X_Arr(1))
        lbl_Avv_2.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(351 + X_Lang_Val))) & ": " & X_Last_Back
        X_Arr = Split(X_Line(11), ">")
        ' Only an exact, upper-case "Y" turns the flag on.
        If X_Arr(1) = "Y" Then
            X_Color = True
        Else
            X_Color = False
        End If
        X_Arr = Split(X_Line(6), ">")
        X_Ofd(0) = X_Arr(1)
        X_Arr = Split(X_Line(12), ">")
        X_Ofd(1) = X_Arr(1)
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Only displays the chosen file name; the path is not kept, and File_Restore asks for the file
    ''' again.
    ''' </summary>
    Private Sub Sceglie_File()
        Dim Nome_Bak As String = ""
        Dim strPath As String = Application.StartupPath & "\Backup"
        Ofd_Back.Title = "Restore Database"
        ' The ini prefix narrows the dialog, so a prefix "Db_" lists only Db_*.zip files.
        Ofd_Back.DefaultExt = X_Ofd(1) & "*.zip"
        Ofd_Back.AddExtension = True
        Ofd_Back.Filter = "file zip|" & X_Ofd(1) & "*.zip"
        If IO.Directory.Exists(strPath) Then
            Ofd_Back.InitialDirectory = strPath
        Else
            Ofd_Back.InitialDirectory = Path.GetPathRoot(Application.StartupPath)
        End If
        If Ofd_Back.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Nome_Bak = Ofd_Back.FileName
            ' Keeps the text after the last backslash, so C:\App\Backup\a.zip shows as a.zip.
            Nome_Bak = Ofd_Back.FileName.Substring(Nome_Bak.LastIndexOf("\") + 1)
        Else
            btn_Restore.Enabled = True
            btn_Close.Enabled = True
            lbl_Avv_2.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(351 + X_Lang_Val))) & ": " & X_Last_Back
            Exit Sub
        End If
        lbl_Avv_2.Text = Nome_Bak
    End Sub

    ''' <summary>
    ''' Uses its own dialog, separate from the form's Ofd_Back, and disposes it in the Finally
    ''' block.
    ''' </summary>
    Private Sub File_Restore()
        btn_Restore.Enabled = False
        Dim strPath As String = Application.StartupPath & "\Backup"
        Dim strFileName As String
        Dim Ofd_Back As New System.Windows.Forms.OpenFileDialog
        Try
            Ofd_Back.InitialDirectory = strPath
            With Ofd_Back
                .Title = "Restore Database"
                .DefaultExt = X_Ofd(1) & "*.zip"
                .AddExtension = True
                .Filter = "file bak|" & X_Ofd(1) & "*.zip"
                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    strFileName = .FileName
                    ' A WinForms timer ticks on the UI thread, so the bar only moves once
                    ' Estrae_Zip returns or DoEvents runs.
                    tim_Prb.Enabled = True
                    If My.Computer.FileSystem.FileExists(strFileName) Then
                        Try
                            ' The label also carries the full path that Estrae_Zip opens, so it
                            ' must be set before that call.
                            lbl_Avv_2.Text = strFileName
                            Application.DoEvents()
                            Estrae_Zip()
                        Catch ex As Exception
                        End Try
                    End If
                Else
                    btn_Restore.Enabled = True
                    btn_Close.Enabled = True
                    btn_Confirm.Visible = False
                    lbl_Avv_2.Text = ""
                    Exit Sub
                End If
            End With
        Finally
            If Not Ofd_Back Is Nothing Then Ofd_Back.Dispose()
        End Try

    End Sub

    Private Sub Estrae_Zip()
        Dim str_Path_1 As String
        Dim X_Arr() As String = Split(X_Line(7), ">")
        X_Ofd(0) = X_Arr(1)
        X_Arr = Split(X_Line(8), ">")
        X_Ofd(1) = X_Arr(1)
        X_Arr = Split(X_Line(13), ">")
        X_Ofd(2) = X_Arr(1)
        Me.Refresh()
        str_Path_1 = Application.StartupPath & "\" & X_Ofd(0)
        Dim str_Path_2 As String = Application.StartupPath & "\" & X_Ofd(1)
        ' These two files are removed even when the archive holds no copy of them.
        If My.Computer.FileSystem.FileExists(str_Path_1) Then
            My.Computer.FileSystem.DeleteFile(str_Path_1)
        End If
        If My.Computer.FileSystem.FileExists(str_Path_2) Then
            My.Computer.FileSystem.DeleteFile(str_Path_2)
        End If
        Try
            Using zip As Ionic.Zip.ZipFile _
                = Ionic.Zip.ZipFile.Read(lbl_Avv_2.Text)
                ' The backup holds each file's path from the root of its disk, so the root of the
                ' program's own path ("C:\" on Windows, "/" elsewhere) puts the files back in place.
                Dim X_Base As String = Path.GetFullPath(Path.GetPathRoot(Application.StartupPath))
                ' Every entry is checked before anything is written, so one entry that resolves
                ' outside X_Base stops the whole extraction. For example, "Data\a.mdb" becomes
                ' C:\Data\a.mdb and passes, while a rooted "D:\a.mdb" is returned unchanged by
                ' Path.Combine and fails the check.
                For Each X_Entry As ZipEntry In zip
                    Dim X_Dest As String = Path.GetFullPath(Path.Combine(X_Base, X_Entry.FileName))
                    If Not X_Dest.StartsWith(X_Base, StringComparison.OrdinalIgnoreCase) Then
                        Throw New IOException("Invalid entry path: " & X_Entry.FileName)
                    End If
                Next
                ' Entries land under X_Base at their stored folder paths and replace existing files
                ' without asking.
                zip.ExtractAll(X_Base, ExtractExistingFileAction.OverwriteSilently)
            End Using
        Catch ex As Exception
            MsgBox("Error : " & ex.Message.ToString, MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString("String" & Trim(Str(238 + X_Lang_Val))))
        End Try
    End Sub
#End Region

#Region "Progess_bar"
    ''' <summary>
    ''' Moves the bar one step per tick; at 100 it hides the bar, shows the completion text and
    ''' hands over to tim_Ok.
    ''' </summary>
    Private Sub tim_Prb_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Prb.Tick
        If X_Tic = 100 Then
            tim_Prb.Enabled = False
            X_Tic = 0
            prb_Rest.Visible = False
            lbl_Avv_1.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(238 + X_Lang_Val)))
            lbl_Avv_2.Text = ""
            tim_Ok.Enabled = True
            btn_Close.Enabled = True
            btn_Confirm.Visible = False
        Else
            X_Tic = X_Tic + 1
            prb_Rest.Value = X_Tic
        End If
    End Sub

    ''' <summary>
    ''' Shows the remaining count each tick; at zero it optionally starts the program and then
    ''' closes the form with X_Esci set, so the close goes through.
    ''' </summary>
    Private Sub tim_End_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_End.Tick
        If X_Tik = 0 Then
            If X_Start_New Then
                Dim X_Arr() As String = Split(X_Line(5), ">")
                X_Ofd(1) = X_Arr(1)
                ' The ini field is passed straight to Process.Start, so it may be a program path
                ' or any target the shell can open.
                System.Diagnostics.Process.Start(X_Ofd(1))
            End If
            X_Esci = True
            Me.Close()
        Else
            lbl_Avv_2.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(165 + X_Lang_Val))) & " " & Str(X_Tik)
            X_Tik -= 1
        End If
    End Sub

    ''' <summary>
    ''' Fires once, then re-enables tim_End so the closing countdown follows the finished progress
    ''' bar.
    ''' </summary>
    Private Sub tim_Ok_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Ok.Tick
        tim_Ok.Enabled = False
        tim_End.Enabled = True
    End Sub


#End Region

End Class

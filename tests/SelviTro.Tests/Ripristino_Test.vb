Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' Backup and restore find everything beside the running program (Application.StartupPath): so
''' both run in a process of their own, started from a copy of these tests in a scratch program
''' folder under the temporary folder (Main below), where Frm_Back makes the backup and
''' Restore_Gen puts it back.
''' </summary>
Public Class Ripristino_Test

    <Fact>
    Public Sub Ripristino_Rimette_Il_Database_Del_Backup_E_Riavvia_Il_Programma()
        Dim X_Dir As String = Path.Combine(Path.GetTempPath, "Ripristino_" & Guid.NewGuid.ToString("N"))
        Dim X_Bin As String = AppDomain.CurrentDomain.BaseDirectory
        Directory.CreateDirectory(Path.Combine(X_Dir, "Backup"))
        For Each X_File As String In Directory.GetFiles(X_Bin, "*.dll").Concat(Directory.GetFiles(X_Bin, "*.exe")).Concat(Directory.GetFiles(Path.Combine(X_Bin, "Db")))
            File.Copy(X_File, Path.Combine(X_Dir, Path.GetFileName(X_File)))
        Next
        ' Rest.ini restarts the program without its extension: here the copy of these tests, so a
        ' script of that name stands in for the launcher and only leaves a mark.
        Dim X_Avvio As String = Path.Combine(X_Dir, "SelviTro.Tests")
        File.WriteAllText(X_Avvio, "#!/bin/sh" & vbLf & "echo ok > """ & Path.Combine(X_Dir, "Riavviato.txt") & """" & vbLf)
        Process.Start("chmod", "+x """ & X_Avvio & """").WaitForExit()

        Processo(X_Dir, "Backup")
        Dim X_Db As String = Path.Combine(X_Dir, "Sysarex_Att.sdf")
        Dim X_Salvato As Byte() = File.ReadAllBytes(X_Db)
        File.WriteAllText(X_Db, "guasto")
        Processo(X_Dir, "Ripristino")

        Assert.Equal(X_Salvato, File.ReadAllBytes(X_Db))
        ' The last backup's label is in the language of the program that made it.
        Assert.StartsWith(Restore_Gen.My.Resources.ResourceManager.GetString("String1351"), File.ReadAllText(Path.Combine(X_Dir, "Etichetta.txt")))
        Dim X_Fine As Date = Now.AddSeconds(10)
        While Not File.Exists(Path.Combine(X_Dir, "Riavviato.txt")) AndAlso Now < X_Fine
            Threading.Thread.Sleep(100)
        End While
        Assert.True(File.Exists(Path.Combine(X_Dir, "Riavviato.txt")))
    End Sub

    Private Shared Sub Processo(X_Dir As String, X_Fase As String)
        Dim X_Psi As New ProcessStartInfo("mono", "SelviTro.Tests.exe " & X_Fase) With {.WorkingDirectory = X_Dir, .UseShellExecute = False}
        X_Psi.EnvironmentVariables("MONO_IOMAP") = "all"
        ' The file dialog keeps its settings in the home folder.
        X_Psi.EnvironmentVariables("HOME") = X_Dir
        Dim X_Pro As Process = Process.Start(X_Psi)
        Dim X_Chiuso As Boolean = X_Pro.WaitForExit(60000)
        If Not X_Chiuso Then X_Pro.Kill()
        Assert.True(X_Chiuso, X_Fase)
        Assert.Equal(0, X_Pro.ExitCode)
    End Sub

    ''' <summary>
    ''' The scratch folder's process. "Backup": Frm_Back saves its backup in Backup. "Ripristino":
    ''' Restore_Gen restores it, the user choosing Restore, then Confirm, then that file in the
    ''' file dialog; Restore_Gen closes itself after restarting the program.
    ''' </summary>
    <STAThread>
    Public Shared Sub Main(X_Arg() As String)
        Dim X_Back As String = Path.Combine(Application.StartupPath, "Backup")
        If X_Arg(0) = "Backup" Then
            X_Per_Back = X_Back
            X_Lang_Value = 1000
            Dim X_Frm As New Frm_Back
            X_Frm.Show()
            X_Frm.btn_Crea_B.PerformClick()
            Exit Sub
        End If
        Dim X_Res As New Restore_Gen.Frm_Main
        Dim X_Tim As New Timer With {.Interval = 200}
        AddHandler X_Tim.Tick, Sub()
                                   For Each X_F As Form In Application.OpenForms
                                       Dim X_Own As FieldInfo = X_F.GetType.GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       If X_Own IsNot Nothing Then
                                           X_Tim.Stop()
                                           Dim X_Ofd As Object = X_Own.GetValue(X_F)
                                           Campo(X_Ofd, "fileNameComboBox").Text = Directory.GetFiles(X_Back)(0)
                                           Campo(X_Ofd, "openSaveButton").PerformClick()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        AddHandler X_Res.Shown, Sub()
                                    File.WriteAllText(Path.Combine(Application.StartupPath, "Etichetta.txt"), X_Res.lbl_Avv_2.Text)
                                    X_Tim.Start()
                                    X_Res.btn_Restore.PerformClick()
                                    X_Res.btn_Confirm.PerformClick()
                                End Sub
        Application.Run(X_Res)
    End Sub

    Private Shared Function Campo(X_Ofd As Object, X_Nome As String) As Object
        Return GetType(FileDialog).GetField(X_Nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(X_Ofd)
    End Function
End Class

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Xunit

''' <summary>
''' The jobs that talk to the award site and the callsign lookup services, run through the
''' program's own code against the AwardSite stand-in started here on a free port, with
''' IMPOST_GEN pointed at it; and the Excel export through the Excel stand-in.
''' </summary>
Public Class Rete_Test

#Region "Aiuti"
    Private Shared X_Url As String

    ''' <summary>
    ''' The stand-in, started once on a free port for every test here; then a scratch database
    ''' whose IMPOST_GEN points at it, read back by the program as at start-up.
    ''' </summary>
    Private Shared Sub Avvia_Sito()
        If X_Url Is Nothing Then
            Dim X_Porta As Integer = Porta_Libera()
            AwardSite.Mod_Sito.Avvia(X_Porta, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sito"))
            X_Url = "http://127.0.0.1:" & X_Porta & "/"
            ' What SelviTro.exe.config sets for the program: the version-file reads leave their
            ' responses open.
            ServicePointManager.DefaultConnectionLimit = 1000
        End If
        Nuove_Istanze()
        Prova_Db.Nuovo_Db()
        Esegui("UPDATE IMPOST_GEN SET WEB_PRG = @P0, WEB_AGG = @P1, QRZ_LINK = @P2, HAMQTH_LINK = @P3, USE_INTERN = 'Y'",
               X_Url & "prg/", X_Url & "agg/", X_Url & "xml", X_Url & "xml.php?")
        ' This must follow the UPDATE. Without it the program would keep the settings it read
        ' before the addresses were changed.
        SelviTro.My.MyProject.Forms.Frm_Opt_Gen.Legge_Impost()
        ' TAB_AGG of a fresh database, as Legge_Agg reads it at start.
        X_Agg_Num = "0-0"
    End Sub

    Private Shared Function Porta_Libera() As Integer
        Dim X_Tcp As New TcpListener(IPAddress.Loopback, 0)
        X_Tcp.Start()
        Porta_Libera = CType(X_Tcp.LocalEndpoint, IPEndPoint).Port
        X_Tcp.Stop()
    End Function

    ''' <summary>
    ''' Polls every 100 ms until the condition holds or X_Ms runs out. It returns quietly on
    ''' timeout, so the caller must assert the outcome itself.
    ''' </summary>
    Private Shared Sub Attendi_Che(X_Cond As Func(Of Boolean), X_Ms As Integer)
        Dim X_Fine As Date = Now.AddMilliseconds(X_Ms)
        While Not X_Cond() AndAlso Now < X_Fine
            Prova_Db.Attendi(100)
        End While
    End Sub
#End Region

    <Fact>
    Public Sub Aggiornamenti_Automatici_Eseguono_Lo_Script_Dati_E_Quello_Del_Book()
        Avvia_Sito()
        Dim X_Frm As New Frm_Auto_Agg
        Try
            X_Frm.Show()
            ' Gives the form time to finish its update check before Btn_Esegui is asserted
            ' enabled.
            Prova_Db.Attendi(300)
            Assert.True(X_Frm.Btn_Esegui.Enabled)
            X_Frm.Btn_Esegui.PerformClick()
            Prova_Db.Attendi(300)

            Assert.Equal("3", Valore("SELECT COUNT(*) FROM DIR_ATT WHERE YEAR_ABIL = 2026 AND CALL IN ('II4SLV', 'IQ2TRV', 'IZ5BNT')"))
            Assert.Equal("4", Valore("SELECT CODE_ATTIV FROM DIR_ATT WHERE CALL = 'II4SLV'"))
            Assert.Equal("Trieste", Valore("SELECT CITY FROM DIR_HUNT WHERE CALL = 'IV3GFB'", "Book_1"))
            ' Avvia_Sito left the counters at "0-0". Running the data script and the book script
            ' advances each by one.
            Assert.Equal("1-1", Valore("SELECT AGG_LOG || '-' || AGG_BOOK FROM TAB_AGG"))
        Finally
            ' Sits in Finally so the form is closed even when an assertion fails.
            X_Frm.Btn_Esci_Click(X_Frm, EventArgs.Empty)
        End Try
    End Sub

    <Fact>
    Public Sub Aggiornamenti_Di_Un_Altro_Anno_Non_Sono_Offerti()
        Avvia_Sito()
        Esegui("UPDATE IMPOST_GEN SET SYSAREX_YEAR = 2025")
        SelviTro.My.MyProject.Forms.Frm_Opt_Gen.Legge_Impost()
        Dim X_Frm As New Frm_Auto_Agg
        Try
            X_Frm.Show()
            Prova_Db.Attendi(300)
            Assert.True(X_Agg_Disp_F)
            Assert.False(X_Frm.Btn_Esegui.Enabled)
        Finally
            X_Frm.Btn_Esci_Click(X_Frm, EventArgs.Empty)
        End Try
    End Sub

    <Fact>
    Public Sub Primo_Aggiornamento_Del_Nuovo_Anno_Esegue_Il_File_Dell_Anno()
        Avvia_Sito()
        ' A copy of the site that already serves award year 2027, reached in 2027.
        Dim X_Sito As String = Path.Combine(Path.GetTempPath, "Sito_" & Guid.NewGuid.ToString("N"))
        My.Computer.FileSystem.CopyDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sito"), X_Sito)
        File.WriteAllText(Path.Combine(X_Sito, "agg", "Agg_Db.txt"), "0<0<0<0<2027")
        ' A statement that holds the separator itself, as a comparison does.
        Dim X_Dat As String = Path.Combine(X_Sito, "agg", "Agg_Fi_Ye_2027.dat")
        ' The added statement raises every 2027 CODE_POINT below 4 to 9. In the last assertion,
        ' ordered by CALL, II4SLV keeps 5 and IQ2TRV becomes 9, giving "5|9".
        File.WriteAllText(X_Dat, File.ReadAllText(X_Dat).Replace("END_AGG", "NO_STR<UPDATE DIR_ATT SET CODE_POINT = 9 WHERE CODE_POINT < 4" & vbCrLf & "END_AGG"))
        Dim X_Porta As Integer = Porta_Libera()
        Dim X_Sito_27 As HttpListener = AwardSite.Mod_Sito.Avvia(X_Porta, X_Sito)
        Try
            Esegui("UPDATE IMPOST_GEN SET WEB_AGG = @P0, PER_DOWN = @P1", "http://127.0.0.1:" & X_Porta & "/agg/", X_Sito & Path.DirectorySeparatorChar)
            ' Starts AGG_LOG at 1, so the expected 0 at the end shows that the first-of-year step
            ' reset it.
            Esegui("UPDATE TAB_AGG SET AGG_LOG = 1")
            SelviTro.My.MyProject.Forms.Frm_Opt_Gen.Legge_Impost()
            ' Cleared so the assertion after Controllo_Agg reflects only that call.
            X_Agg_Disp_F = False
            ' Internet_Test must set X_Internet before Controllo_Agg is called.
            Mod_Internet.Internet_Test()
            Assert.True(X_Internet, "ping")
            SelviTro.My.MyProject.Forms.Frm_Auto_Agg.Controllo_Agg()
            Assert.True(X_Agg_Disp_F, "anno")
            X_Year = 2027
            ' Reflection is needed because Controllo_Agg's companion Controllo_First_Anno is a
            ' non-public instance method of the main form.
            GetType(Frm_Main).GetMethod("Controllo_First_Anno", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(SelviTro.My.MyProject.Forms.Frm_Main, Nothing)
        Finally
            X_Sito_27.Close()
            ' Puts the program's year back so later tests see the current one.
            X_Year = Date.UtcNow.Year
        End Try

        Assert.Empty(Prova_Db.Messaggi)
        Assert.Equal("2027|2027|0|2027", Valore("SELECT AGG_FIRST_YEAR || '|' || AGG_L_YEA || '|' || AGG_LOG || '|' || SYSAREX_YEAR FROM TAB_AGG, IMPOST_GEN"))
        Assert.Equal("2", Valore("SELECT COUNT(*) FROM DIR_ATT WHERE YEAR_ABIL = 2027 AND CALL IN ('II4SLV', 'IQ2TRV')"))
        Assert.Equal("5|9", Valore("SELECT GROUP_CONCAT(CODE_POINT, '|') FROM (SELECT CODE_POINT FROM DIR_ATT WHERE YEAR_ABIL = 2027 ORDER BY CALL)"))
    End Sub

    <Fact>
    Public Sub Versione_Scarica_E_Estrae_L_Aggiornamento_Che_Agg_Gen_Mette_Al_Suo_Posto()
        Avvia_Sito()
        Dim X_Down As String = Path.Combine(Application.StartupPath, "Download", "Note_Agg.txt")
        ' Removing any earlier download makes the later File.Exists check meaningful.
        If File.Exists(X_Down) Then File.Delete(X_Down)
        X_Pref_Us(22) = Path.GetTempPath
        Vers_Num()
        Dim X_Frm As New Frm_Soft_Agg
        Try
            X_Frm.Show()
            Assert.True(X_Agg_Disp_S)
            X_Frm.Btn_Esegui.PerformClick()
            ' The close countdown starts once the download and extraction finish, so its timer
            ' serves as the completion signal, with up to 10 s allowed.
            Attendi_Che(Function() X_Frm.tim_Close.Enabled, 10000)
            ' The countdown would hand over to Agg_Gen and end the program.
            X_Frm.tim_Close.Enabled = False
            Assert.True(File.Exists(X_Down), X_Frm.Rtb_Avvis.Text)
            Assert.Equal({"SelviTro.exe", "Note_Agg.txt"}, File.ReadAllLines(Path.Combine(Application.StartupPath, "Agg_Ini.ini")))
        Finally
            X_Frm.Dispose()
        End Try

        ' Agg_Gen in a folder of its own, as it finds things beside the program.
        Dim X_Prg As String = Path.Combine(Path.GetTempPath, "AggGen_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(X_Prg, "Download"))
        ' Copies every DLL plus Agg_Gen.exe, so Agg_Gen runs with its dependencies beside it.
        For Each X_File As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.dll").Concat({Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Agg_Gen.exe")})
            File.Copy(X_File, Path.Combine(X_Prg, Path.GetFileName(X_File)))
        Next
        File.WriteAllText(Path.Combine(X_Prg, "Data.ini"), "0" & vbCrLf)
        ' Agg_Ini.ini names the program and the file to move. Moving both the ini and the download
        ' recreates what Frm_Soft_Agg left beside the program.
        File.Move(Path.Combine(Application.StartupPath, "Agg_Ini.ini"), Path.Combine(X_Prg, "Agg_Ini.ini"))
        File.Move(X_Down, Path.Combine(X_Prg, "Download", "Note_Agg.txt"))
        Dim X_Psi As New ProcessStartInfo("mono", "Agg_Gen.exe") With {.WorkingDirectory = X_Prg, .UseShellExecute = False}
        ' MONO_IOMAP=all lets Mono resolve paths case-insensitively and accept backslash
        ' separators.
        X_Psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Dim X_Agg As Process = Process.Start(X_Psi)
        ' Waits up to 30 s for Agg_Gen to exit. The next two assertions then check that the file
        ' left Download for the program folder.
        Assert.True(X_Agg.WaitForExit(30000))
        Assert.True(File.Exists(Path.Combine(X_Prg, "Note_Agg.txt")), X_Prg)
        Assert.False(File.Exists(Path.Combine(X_Prg, "Download", "Note_Agg.txt")))
    End Sub

    <Fact>
    Public Sub Qrz_Accede_Con_Le_Credenziali_Giuste_E_Legge_Il_Nominativo()
        Avvia_Sito()
        Try
            QRZ_Data = New DataSet("Q_Data")
            ' A wrong password must leave the session offline.
            X_Qrz_User = "IZ0PRV" : X_Qrz_Pwd = "sbagliata"
            Login_Qrz()
            Assert.False(X_Qrz_is_Online)

            X_Qrz_Pwd = "Qrz_Prova_26"
            Login_Qrz()
            Assert.True(X_Qrz_is_Online)
            ' Preset to True so the next assertion proves that Legge_Call_Q cleared it.
            X_Error = True
            Legge_Call_Q("IK4QLS")
            Assert.False(X_Error)
            Assert.Equal({"Giulio", "JN54AP", "Italy"}, {X_QH_Str(1), X_QH_Str(6), X_QH_Str(7)})

            Legge_Call_Q("ZZ9ZZ")
            Assert.True(X_Err_Qrz)
        Finally
            ' Resets the online flag so the session does not leak into other tests.
            X_Qrz_is_Online = False
        End Try
    End Sub

    <Fact>
    Public Sub HamQth_Accede_Con_Le_Credenziali_Giuste_E_Legge_Il_Nominativo()
        Avvia_Sito()
        Try
            HAMQ_Data = New DataSet("H_Data")
            ' The HamQTH user is given in lower case, unlike the QRZ one.
            X_HamQ_User = "iz0prv" : X_HamQ_Pwd = "sbagliata"
            Login_HamQ()
            Assert.False(X_HamQ_is_Online)

            X_HamQ_Pwd = "Ham_Prova_26"
            Login_HamQ()
            Assert.True(X_HamQ_is_Online)
            X_Error = True
            Legge_Call_H("DL3KWT")
            Assert.False(X_Error)
            Assert.Equal({"Klaus", "Kassel", "Germany", "230"}, {X_QH_Str(0), X_QH_Str(4), X_QH_Str(7), X_QH_Str(14)})

            Legge_Call_H("ZZ9ZZ")
            Assert.True(X_Err_HamQ)
        Finally
            X_HamQ_is_Online = False
        End Try
    End Sub

    <Fact>
    Public Sub Esporta_Excel_Scrive_Le_Due_Impaginazioni()
        Nuove_Istanze()
        Prova_Db.Nuovo_Db()
        Dim X_Dir As String = Path.Combine(Path.GetTempPath, "Excel_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(X_Dir)
        ' Marks every existing log as not in use, so the inserted log 7 is the only one in use.
        Esegui("UPDATE ELEN_LOG SET LOG_IN_USO = 'N'")
        Esegui("INSERT INTO ELEN_LOG (LOG_IN_USO, CALL_LOG, OPER_LOG, LOG_COD_TIP, LOG_NUM, LOG_YEAR, LOG_PROG, LOG_NAME) VALUES ('Y', 'IZ5BNT', 'Paola', 1, 7, 2026, 3, 'Prova.log')")
        ' Two QSOs. The second has LOG_QSO_ANN 'Y', which the reduced export shows in its column
        ' 10.
        For Each X_Qso In {({"1", "IK4QLS", "Giulio", "N"}), ({"2", "DL3KWT", "Klaus", "Y"})}
            Esegui("INSERT INTO LOG_ATT (LOG_NUM, LOG_CALL_USE, LOG_OPER_USE, LOG_QSO_YEAR, LOG_QSO_PROG, LOG_QSO_CALL, LOG_QSO_OPER, LOG_QSO_QRG, LOG_QSO_ANN, LOG_DATE, LOG_BAND, LOG_MODE) " _
                   & "VALUES (7, 'IZ5BNT', 'Paola', 2026, @P0, @P1, @P2, '14.200', @P3, '15/12/2026', '20M', 'SSB')", X_Qso(0), X_Qso(1), X_Qso(2), X_Qso(3))
        Next
        X_Per_Expo = X_Dir & Path.DirectorySeparatorChar
        ' The time code ends up in the file names, giving IZ5BNT_Paola-R-0101 and
        ' IZ5BNT_Paola-C-0101.
        X_Time_Code = "0101"
        Dim X_Frm As New Frm_Exp_Log
        Try
            X_Frm.Show()
            X_Frm.Rdb_Exc.Checked = True
            X_Frm.Rdb_Exc_Rid.Checked = True
            X_Frm.btn_Exp.PerformClick()
            X_Frm.Rdb_Exc_Comp.Checked = True
            ' Clicking twice with different layouts writes both files in one session.
            X_Frm.btn_Exp.PerformClick()
        Finally
            ' PerformClick raises Click only on an enabled button, so the exit button is enabled
            ' first.
            X_Frm.btn_fine.Enabled = True
            X_Frm.btn_fine.PerformClick()
        End Try

        ' The "xls*" pattern matches either extension. Single fails unless exactly one such file
        ' exists.
        Dim X_Rid() As String = File.ReadAllLines(Directory.GetFiles(X_Dir, "IZ5BNT_Paola-R-0101.xls*").Single)
        Dim X_Comp() As String = File.ReadAllLines(Directory.GetFiles(X_Dir, "IZ5BNT_Paola-C-0101.xls*").Single)
        ' The four lines hold the reduced sheet's header and column line (index 1, ending in
        ' "Ann") and the two QSO rows at indexes 2 and 3.
        Assert.Equal(4, X_Rid.Length)
        Assert.Equal({"1", "IK4QLS", "Giulio"}, X_Rid(2).Split(vbTab).Take(3))
        Assert.Equal("Ann", X_Rid(1).Split(vbTab).Last)
        Assert.Equal("Y", X_Rid(3).Split(vbTab)(10))
        ' The complete layout has 15 tab-separated columns, with the frequency at index 9.
        Assert.Equal(15, X_Comp(1).Split(vbTab).Length)
        Assert.Equal("14.200", X_Comp(2).Split(vbTab)(9))
    End Sub

End Class

Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' Log management, transfer and ADIF import, export, send, print and options, run through the
''' forms as the program opens them (default instances) on a scratch copy of the databases.
''' </summary>
Public Class Gestione_Test
    Implements IDisposable

#Region "Aiuti"
    ' The program's default instances, as its own code reaches them.
    Private Shared ReadOnly Property Frm_Main As Frm_Main
        Get
            ' Going through My.MyProject.Forms gives the same default instance the program's own
            ' code reaches by the bare form name, so what a test clicks is what the menus and
            ' other forms see. Setting such a property to Nothing, as some tests do, disposes the
            ' form, and the next read builds a new one.
            Return SelviTro.My.MyProject.Forms.Frm_Main
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Exp_Log As Frm_Exp_Log
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Exp_Log
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Imp_Log As Frm_Imp_Log
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Imp_Log
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Send_Log As Frm_Send_Log
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Send_Log
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Pr_Log As Frm_Pr_Log
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Pr_Log
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Gest_Log As Frm_Gest_Log
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Gest_Log
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Crea_Log As Frm_Crea_Log
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Crea_Log
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Opt_Gen As Frm_Opt_Gen
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Opt_Gen
        End Get
    End Property

    ''' <summary>A private field of a form, where a job leaves what it read.</summary>
    Private Shared Function Campo(X_Frm As Object, X_Nome As String) As Object
        ' GetField with NonPublic and Instance finds a private field declared on the form's own
        ' class. A misspelt name makes GetField return Nothing, and the GetValue call then throws
        ' a NullReferenceException, failing the test.
        Return X_Frm.GetType.GetField(X_Nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(X_Frm)
    End Function

    ''' <summary>
    ''' Holds the current test's scratch folder, set by Prepara from Nuovo_Db; tests build the paths
    ''' of exported and imported files from it. A shared field is enough because xUnit runs the
    ''' tests of one class one after another.
    ''' </summary>
    Private Shared X_Dir As String

    ''' <summary>New form instances and closed connections before and after each test; the
    ''' language goes back to Italian.</summary>
    Private Shared Sub Libera()
        ' Two tests change the language (to 1000, and to English through the options), while later
        ' tests assert Italian menu state, so the value is put back every time.
        X_Lang_Value = 0
        ' Fresh instances keep checked buttons, label colours and a Frm_Main disposed by F12 from
        ' reaching the next test.
        Nuove_Istanze()
    End Sub

    ''' <summary>
    ''' xUnit builds a new class instance for each test and disposes it afterwards, so Libera runs
    ''' after every test as well as at the start of Prepara.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Libera()
    End Sub

    ''' <summary>
    ''' A scratch database with a log of IQ1TST (type 0 hunter, 1 activator) in use: number 7, this
    ''' year, PROG_YN 'Y', CODE_PROG 'M', responsible I1RES; its folders in the scratch folder.
    ''' </summary>
    Private Shared Sub Prepara(X_Tipe As Integer, X_Qso As Integer)
        Libera()
        X_Dir = Nuovo_Db()
        ' The log row and every QSO that Qso writes carry this year; the deletion test moves one
        ' QSO to X_Year - 1 to tell the years apart.
        X_Year = Date.UtcNow.Year
        ' This leaves the row Nuovo_Log is about to insert with 'Y' as the only log in use.
        Esegui("UPDATE ELEN_LOG SET LOG_IN_USO = 'N'")
        Nuovo_Log("Y", X_Tipe, 7, X_Qso)
        ' Tests look for written files directly under X_Dir, so both folders are X_Dir with its
        ' trailing separator. That is the form
        ' Cartella_Scelta_Nelle_Opzioni_Finisce_Con_Il_Separatore checks for a saved folder.
        X_Per_Expo = X_Dir & Path.DirectorySeparatorChar
        X_Per_Logs = X_Per_Expo
        ' Called only after the insert, so what it reads is the new log 7.
        Frm_Main.Legge_Log_In_Uso()
    End Sub

    Private Shared Sub Nuovo_Log(X_Uso As String, X_Tipe As Integer, X_Num As Integer, X_Qso As Integer)
        ' For type 1 and number 7 this gives IQ1TST_ATT_F111MN_7.log; the transfer export writes
        ' the same stem with .exp.
        Dim X_Nome As String = "IQ1TST_" & If(X_Tipe = 0, "HUN", "ATT") & "_F111MN_" & X_Num & ".log"
        ' LOG_PROG is the next serial, X_Qso + 1. A log seeded with no QSOs therefore starts at 1,
        ' and after three ADIF contacts the import test expects 4.
        Esegui("INSERT INTO ELEN_LOG (LOG_IN_USO,CALL_LOG,CALL_RESP,OPER_LOG,OPER_RES,LOG_COD_TIP,LOG_NUM,LOG_YEAR,LOG_CART,LOG_GEN," &
               "LOG_PROG,LOG_SCORE,LOG_CLASS_TIP,LOG_CLASS_DESC,LOG_NAME,LOG_DESC_CALL,CODE_POINT,CODE_BAND,LOG_STROKE,LOG_COUNTRY,LOG_FLAG,PROG_YN,LOG_RES_GEN,CODE_PROG," &
               "STAZ_SPEC,NOTE_LOG,CHECK_LOG,LOG_CLASS_CODE,BAND_PREF,MODE_PREF,EMAIL,LOCATOR_USE,EMAIL_RESP) VALUES " &
               "('" & X_Uso & "','IQ1TST','I1RES','MARIO','LUCA'," & X_Tipe & "," & X_Num & "," & X_Year & ",'N','O'," & X_Qso + 1 & ",0,'Fissa','Stazione fissa'," &
               "'" & X_Nome & "','',1,1,'','Italy','_248','Y','O','M','N','','N','FONIA','20M','SSB','iq1tst@prova.it','JN45AA','')")
        ' Calls are built from the log number and serial: log 7 serial 1 is I7QAX, serial 2 is
        ' I7QBX, and log 8's serial 2 is I8QBX. That difference is how the print test tells the
        ' two logs apart.
        For X_P As Integer = 1 To X_Qso
            Qso(X_Tipe, X_Num, X_P, "I" & X_Num & "Q" & Chr(64 + X_P) & "X")
        Next
    End Sub

    Private Shared Sub Qso(X_Tipe As Integer, X_Num As Integer, X_Prog As Integer, X_Call As String)
        ' Type 0 writes to LOG_HUN and any other type to LOG_ATT. LOG_DATE is day/month/year, the
        ' same shape the ADIF import test expects back, and LOG_QSO_GEN 'O' is what the custom
        ' ADIF test finds under GEN_QS.
        Esegui("INSERT INTO " & If(X_Tipe = 0, "LOG_HUN", "LOG_ATT") & " (LOG_QSO_CALL,LOG_QSO_OPER,LOG_QSO_QTH,LOG_QSO_GEN,LOG_DATE,LOG_T_IN,LOG_T_OU,LOG_BAND,LOG_MODE,LOG_CLASS,LOG_QSO_PROG,LOG_NUM," &
               "LOG_TYPE,LOG_QSO_COMM,LOG_QSO_LOCAT,LOG_QSO_JOLLY,LOG_QSO_SPECIAL_DAY,LOG_QSO_ANN,LOG_QSO_POINT,LOG_CALL_USE,LOG_OPER_USE,LOG_COUNTRY_QSO,LOG_QSO_QRG," &
               "LOG_QSO_PROG_SEND,LOG_QSO_YEAR,LOG_QSO_RST_TX,LOG_QSO_RST_RX,LOG_CODE_CLASS,LOG_DAY_CODE,LOG_REGION,LOG_COD_DXCC) VALUES " &
               "('" & X_Call & "','BIANCHI','Via Po','O','15/03/" & X_Year & "','14:05:0" & X_Prog & "','14:06:00','20M','SSB','Stazione fissa'," & X_Prog & "," & X_Num & "," &
               "'1','','JN45OB','N','N','N',1,'IQ1TST','MARIO','Italy','14.200','" & X_Prog & "'," & X_Year & ",'59','59','FONIA',74,0,248)")
    End Sub

    ''' <summary>The file the user picked in Frm_Imp_Log, then Ok.</summary>
    Private Shared Sub Importa(X_File As String)
        ' The label stands in for the file dialog's result. The button is made visible first
        ' because Button.PerformClick raises Click only when the button can be selected, which
        ' requires it to be visible and enabled.
        Frm_Imp_Log.Lbl_Avvi_2.Text = X_File
        Frm_Imp_Log.Btn_Ok.Visible = True
        Frm_Imp_Log.Btn_Ok.PerformClick()
    End Sub

    Private Shared Function Righe(X_File As String, X_Inizio As String) As List(Of String)
        ' Returns the lines that begin with the prefix, such as the QSO: lines of a Cabrillo file;
        ' the whole file is read on each call.
        Return File.ReadAllLines(X_File).Where(Function(X_R) X_R.StartsWith(X_Inizio)).ToList
    End Function
#End Region

    <Fact>
    Public Sub Trasferimento_Esportato_E_Reimportato_Sostituendo_Tiene_Prog_Yn_E_Code_Prog()
        Prepara(1, 2)
        ' The class description as seeded for MIX-B.
        Esegui("UPDATE ELEN_LOG SET LOG_CLASS_DESC = (SELECT DESC_CL FROM TAB_CLASS_MODE WHERE MODE_CL = 'MIX-B' AND LANG_VAL = 0)")
        ' Read before the export so the re-imported row can be compared with it at the end.
        Dim X_Desc As String = Valore("SELECT LOG_CLASS_DESC FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'")
        Frm_Exp_Log.Show()
        Frm_Exp_Log.Rdb_Tra.Checked = True
        Frm_Exp_Log.btn_Exp.PerformClick()
        Frm_Exp_Log.btn_fine.PerformClick()
        ' The export is named after LOG_NAME, with .exp in place of .log.
        Dim X_File As String = Path.Combine(X_Dir, "IQ1TST_ATT_F111MN_7.exp")
        Assert.True(File.Exists(X_File))

        ' Keep mode refuses the log that is there; after Pulisce the transfer type offers replace mode again.
        Frm_Imp_Log.Show()
        Frm_Imp_Log.Rdb_Tra.Checked = True
        ' Log 7 is already in ELEN_LOG, so keep mode refuses the file and the status label turns
        ' yellow.
        Frm_Imp_Log.Rdb_No_S.Checked = True
        Importa(X_File)
        Assert.Equal(Color.Yellow, Frm_Imp_Log.Lbl_Avvi.BackColor)
        ' Btn_Clear resets the window; checking Rdb_Tra again is what brings back the panel
        ' asserted next.
        Frm_Imp_Log.Btn_Clear.PerformClick()
        Frm_Imp_Log.Rdb_Tra.Checked = True
        Assert.True(Frm_Imp_Log.Pan_Sc.Visible And Frm_Imp_Log.Pan_Sc.Enabled)
        Frm_Imp_Log.Rdb_Sost.Checked = True
        ' In replace mode, log 7's row and QSOs give way to the file's.
        Importa(X_File)
        ' The next transfer, with neither button chosen, keeps the log that is there.
        Frm_Imp_Log.Rdb_Tra.Checked = True
        Importa(X_File)
        Assert.Equal(Color.Yellow, Frm_Imp_Log.Lbl_Avvi.BackColor)
        Frm_Imp_Log.Btn_Clear.PerformClick()
        Frm_Imp_Log.Btn_End.PerformClick()

        ' After a refusal, a replace and another refusal, exactly one row carries the log name,
        ' still with the PROG_YN and CODE_PROG that Prepara gave it.
        Assert.Equal("1", Valore("SELECT COUNT(*) FROM ELEN_LOG WHERE LOG_NAME = 'IQ1TST_ATT_F111MN_7.log'"))
        Assert.Equal("Y", Valore("SELECT PROG_YN FROM ELEN_LOG WHERE LOG_NAME = 'IQ1TST_ATT_F111MN_7.log'"))
        Assert.Equal("M", Valore("SELECT CODE_PROG FROM ELEN_LOG WHERE LOG_NAME = 'IQ1TST_ATT_F111MN_7.log'"))
        ' The replaced log's QSOs are gone, the file's are there once.
        Assert.Equal("2", Valore("SELECT COUNT(*) FROM LOG_ATT WHERE LOG_NUM = 7"))
        Assert.Equal(X_Desc, Valore("SELECT LOG_CLASS_DESC FROM ELEN_LOG WHERE LOG_NAME = 'IQ1TST_ATT_F111MN_7.log'"))
    End Sub

    <Fact>
    Public Sub Trasferimento_Illeggibile_O_Troncato_Mostra_L_Errore()
        Prepara(1, 2)
        Frm_Exp_Log.Show()
        Frm_Exp_Log.Rdb_Tra.Checked = True
        Frm_Exp_Log.btn_Exp.PerformClick()
        Frm_Exp_Log.btn_fine.PerformClick()
        ' The file is written here, but the first import is given altro.exp, a name that is never
        ' written.
        Dim X_File As String = Path.Combine(X_Dir, "IQ1TST_ATT_F111MN_7.exp")
        ' A file gone before Ok: no log row is written from an unread header.
        Frm_Imp_Log.Show()
        Frm_Imp_Log.Rdb_Tra.Checked = True
        Importa(Path.Combine(X_Dir, "altro.exp"))
        ' Messaggi is not cleared between imports, so it must hold exactly one error here and two
        ' later.
        Assert.Single(Messaggi, Function(X_M) X_M.StartsWith("Error : "))
        ' The failed import left the only log row as it was, still in use.
        Assert.Equal("1", Valore("SELECT COUNT(*) FROM ELEN_LOG"))
        Assert.Equal("Y", Valore("SELECT LOG_IN_USO FROM ELEN_LOG"))
        ' A contact line cut short stops the import, and says so.
        Dim X_Righe As List(Of String) = File.ReadAllLines(X_File).ToList
        ' The second line after the one reading LOG is replaced by a line with only a serial and a
        ' call.
        X_Righe(X_Righe.IndexOf("LOG") + 2) = "2<I7QBX"
        File.WriteAllLines(X_File, X_Righe)
        Frm_Imp_Log.Btn_Clear.PerformClick()
        Frm_Imp_Log.Rdb_Tra.Checked = True
        ' Replace mode is chosen, so log 7's two stored QSOs are removed.
        Frm_Imp_Log.Rdb_Sost.Checked = True
        Importa(X_File)
        Frm_Imp_Log.Btn_End.PerformClick()
        Assert.Equal(2, Messaggi.Where(Function(X_M) X_M.StartsWith("Error : ")).Count)
        ' One row for log 7 means the stored two are gone and the import stopped after a single
        ' contact from the file.
        Assert.Equal("1", Valore("SELECT COUNT(*) FROM LOG_ATT WHERE LOG_NUM = 7"))
    End Sub

    <Fact>
    Public Sub Trasferimento_Di_Un_Log_Cacciatore_Mette_I_Qso_In_Log_Hun()
        Prepara(0, 3)
        Frm_Exp_Log.Show()
        Frm_Exp_Log.Rdb_Tra.Checked = True
        Frm_Exp_Log.btn_Exp.PerformClick()
        Frm_Exp_Log.btn_fine.PerformClick()
        ' Imported from the main window into a database that does not hold the log: none is in use
        ' when the program starts.
        Esegui("DELETE FROM LOG_HUN")
        ' With no rows left, no log is in use when Frm_Main loads, and the exported .exp is the
        ' only copy of the log.
        Esegui("DELETE FROM ELEN_LOG")
        Esegui("UPDATE TAB_REGI SET CALL_REG = 'IQ1TST', OPER_REG = 'MARIO'")
        ' New instances make Frm_Main load from the emptied tables instead of keeping the state
        ' Prepara set up.
        Nuove_Istanze()
        Frm_Main.Show()
        Assert.False(Frm_Main.Btn_Apri.Enabled)
        ' A WinForms Timer ticks on the UI thread's message loop, including a loop run by a modal
        ' window. The import steps therefore run 300 ms after Start even while Mst_Imp's click is
        ' still being handled, and stopping the timer first keeps it to one tick.
        Dim X_Tim As New Timer With {.Interval = 300}
        AddHandler X_Tim.Tick, Sub()
                                   X_Tim.Stop()
                                   Frm_Imp_Log.Rdb_Tra.Checked = True
                                   Frm_Imp_Log.Rdb_No_S.Checked = True
                                   Importa(Path.Combine(X_Dir, "IQ1TST_HUN_F111MN_7.exp"))
                                   Frm_Imp_Log.Btn_Clear.PerformClick()
                                   Frm_Imp_Log.Btn_End.PerformClick()
                               End Sub
        X_Tim.Start()
        Frm_Main.Mst_Imp.PerformClick()

        ' All three QSOs went to LOG_HUN under log 7 and none to LOG_ATT, matching the log's type.
        Assert.Equal("3", Valore("SELECT COUNT(*) FROM LOG_HUN WHERE LOG_NUM = 7"))
        Assert.Equal("0", Valore("SELECT COUNT(*) FROM LOG_ATT"))
        ' The imported log is in use: it can be opened, and the clock that times its QSOs runs.
        Assert.True(Frm_Main.Btn_Apri.Enabled)
        Assert.True(Frm_Main.Tim_Clock.Enabled)
        ' The window is hidden, not closed; Libera renews the instances after the test.
        Frm_Main.Visible = False
    End Sub

    <Fact>
    Public Sub Adif_Di_Tre_Qso_Entra_Nel_Log_In_Uso()
        ' With no QSOs, LOG_PROG is 1, so imported serials start at 1.
        Prepara(1, 0)
        Dim X_File As String = Path.Combine(X_Dir, "tre.adi")
        ' The records differ on purpose: one has a space between tags, one a lower-case eor tag
        ' and a four-digit TIME_ON. TIME_ON 140509 becomes 14:05:09, 1628 becomes 16:28:00, and
        ' QSO_DATE 20260315 becomes 15/03/2026.
        File.WriteAllText(X_File, "<ADIF_VER:4>3.12 <EOH>" & vbCrLf &
            "<CALL:6>IK2AAA <NAME:5>PAOLO<QSO_DATE:8>20260315<TIME_ON:6>140509<BAND:3>20M<MODE:3>SSB<RST_SENT:2>59<EOR>" & vbCrLf &
            "<CALL:6>IK2BBB<QSO_DATE:8>20260316<TIME_ON:4>1628<BAND:3>40M<MODE:2>CW<DXCC:3>248<eor>" & vbCrLf &
            "<CALL:6>IK2CCC<QSO_DATE:8>20260317<TIME_ON:6>090000<BAND:3>20M<MODE:3>SSB<EOR>" & vbCrLf)

        Frm_Imp_Log.Show()
        Frm_Imp_Log.Rdb_Adg.Checked = True
        Importa(X_File)

        Assert.Equal("3", Valore("SELECT COUNT(*) FROM LOG_ATT WHERE LOG_NUM = 7 AND LOG_CALL_USE = 'IQ1TST'"))
        Assert.Equal("15/03/2026", Valore("SELECT LOG_DATE FROM LOG_ATT WHERE LOG_QSO_CALL = 'IK2AAA'"))
        Assert.Equal("14:05:09", Valore("SELECT LOG_T_IN FROM LOG_ATT WHERE LOG_QSO_CALL = 'IK2AAA'"))
        Assert.Equal("PAOLO", Valore("SELECT LOG_QSO_OPER FROM LOG_ATT WHERE LOG_QSO_CALL = 'IK2AAA'"))
        Assert.Equal("16:28:00", Valore("SELECT LOG_T_IN FROM LOG_ATT WHERE LOG_QSO_CALL = 'IK2BBB'"))
        ' IK2CCC is the third record, so with serials starting at 1 it gets 3, and LOG_PROG moves
        ' on to 4.
        Assert.Equal("3", Valore("SELECT LOG_QSO_PROG FROM LOG_ATT WHERE LOG_QSO_CALL = 'IK2CCC'"))
        Assert.Equal("4", Valore("SELECT LOG_PROG FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'"))

        ' The same file again: every QSO is already in the log.
        Frm_Imp_Log.Rdb_Adg.Checked = True
        ' Importing the same file again must add nothing, so the count stays 3.
        Importa(X_File)
        Frm_Imp_Log.Btn_End.PerformClick()
        Assert.Equal("3", Valore("SELECT COUNT(*) FROM LOG_ATT"))
    End Sub

    <Fact>
    Public Sub Adif_In_Un_Log_Cacciatore_Va_In_Log_Hun()
        ' One QSO already holds serial 1, so the imported contact takes 2.
        Prepara(0, 1)
        Dim X_File As String = Path.Combine(X_Dir, "uno.adi")
        ' The smallest input: an empty header and one record with no line break.
        File.WriteAllText(X_File, "<EOH><CALL:6>IK2AAA<QSO_DATE:8>20260315<TIME_ON:6>140509<BAND:3>20M<MODE:3>SSB<EOR>")
        Frm_Imp_Log.Show()
        Frm_Imp_Log.Rdb_Adg.Checked = True
        Importa(X_File)
        Frm_Imp_Log.Btn_End.PerformClick()

        Assert.Equal("2", Valore("SELECT LOG_QSO_PROG FROM LOG_HUN WHERE LOG_QSO_CALL = 'IK2AAA'"))
        Assert.Equal("0", Valore("SELECT COUNT(*) FROM LOG_ATT"))
    End Sub

    <Fact>
    Public Sub Invio_Di_Un_Log_Di_Sei_Qso_Scrive_Il_Cabrillo_Completo()
        Prepara(1, 6)
        Frm_Send_Log.Show()
        Frm_Send_Log.Btn_Web.PerformClick()
        Frm_Send_Log.Txt_Ema_Cab.Text = "i1res@prova.it"
        ' The e-mail typed here, before confirming, is what appears in the EMAIL: line.
        Frm_Send_Log.Btn_Cab_Conf.PerformClick()
        ' After 3 s the contest page is opened, where a browser is, and the window clears and minimises.
        Attendi(3500)
        Assert.True(Frm_Send_Log.Pan_01.Visible)
        Frm_Send_Log.btn_fine.PerformClick()

        ' The file is named from the log's call, operator and number: IQ1TST, MARIO and 7.
        Dim X_File As String = Path.Combine(X_Dir, "IQ1TST_MARIO_7_CA.cab")
        Assert.Equal(6, Righe(X_File, "QSO:").Count)
        Assert.Contains("X-QSO: 6", File.ReadAllLines(X_File))
        ' The CALLSIGN line joins the log's call with the responsible I1RES set by Nuovo_Log.
        Assert.Contains("CALLSIGN: IQ1TST / I1RES", File.ReadAllLines(X_File))
        Assert.Contains("EMAIL: i1res@prova.it", File.ReadAllLines(X_File))
        ' Each address line appears exactly once.
        Assert.Single(Righe(X_File, "ADDRESS-POSTALCODE:"))
        Assert.Single(Righe(X_File, "ADDRESS-CITY:"))
    End Sub

    <Fact>
    Public Sub Stampa_Di_Un_Log_Cacciatore_Con_I_Soli_Suoi_Qso()
        ' Hunter log 7 gets two QSOs; log 8, inserted next, has three more, with serials 1 to 3
        ' that overlap.
        Prepara(0, 2)
        ' Another hunter log of the same call and year, whose serials run alongside.
        Nuovo_Log("N", 0, 8, 3)
        ' The logo the page draws, shipped beside the program.
        Dim X_Logo As String = Path.Combine(Application.StartupPath, "Stemma_2.png")
        ' The page loads the logo from Application.StartupPath, which under a test runner need not
        ' be the test assembly's folder, so the logo is copied there once if it is missing.
        If Not File.Exists(X_Logo) Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Stemma_2.png"), X_Logo)
        Frm_Pr_Log.Show()
        Frm_Pr_Log.rdb_Print01.Checked = True
        ' PreviewPrintController renders pages to in-memory images, so Print needs no printer
        ' while the PrintPage handler still runs.
        Frm_Pr_Log.print_Dn.PrintController = New Printing.PreviewPrintController
        Frm_Pr_Log.print_Dn.Print()

        ' The count is two, log 7's own QSOs, not five.
        Assert.Equal("2", Frm_Pr_Log.lbl_Qso.Text)
        ' Summary page: the log's valid QSOs and worked calls, from LOG_HUN.
        Dim X_Str() As String = CType(Campo(Frm_Pr_Log, "X_str"), String())
        Assert.Equal("2", X_Str(42))
        Assert.Equal("2", X_Str(44))
        ' The row the page prints for serial 2 is the log's own, not log 8's.
        Frm_Pr_Log.GetType.GetMethod("Legge_Qso", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Frm_Pr_Log, {0, 2, 0})
        ' Legge_Qso(0, 2, 0) fills X_str for serial 2; I7QBX is log 7's call for that serial,
        ' whereas log 8's would be I8QBX.
        Assert.Equal("I7QBX", X_Str(1))
        Frm_Pr_Log.btn_Exi.PerformClick()
    End Sub

    <Fact>
    Public Sub Stampa_Ridotta_Su_Due_Colonne_Di_150_Qso_In_Sette_Bande()
        Prepara(1, 0)
        ' Adds IK2A1 to IK2A150, all on 20M, as Qso writes them.
        For X_P As Integer = 1 To 150
            Qso(1, 7, X_P, "IK2A" & X_P)
        Next
        Dim X_Bande() As String = {"160M", "80M", "40M", "30M", "17M", "15M"}
        ' Serials 1 to 6 move to six other bands, so together with the remaining 20M there are
        ' seven.
        For X_B As Integer = 0 To 5
            ' The band and serial go in as parameters @P0 and @P1, not as text in the SQL.
            Esegui("UPDATE LOG_ATT SET LOG_BAND = @P0 WHERE LOG_QSO_PROG = @P1", X_Bande(X_B), X_B + 1)
        Next
        Dim X_Logo As String = Path.Combine(Application.StartupPath, "Stemma_2.png")
        If Not File.Exists(X_Logo) Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Stemma_2.png"), X_Logo)
        ' Seven bands: the summary keeps the six it has room for.
        Frm_Pr_Log.Show()
        Frm_Pr_Log.rdb_Print02.Checked = True
        ' Asserted before printing: the page count is already known once the reduced print is
        ' chosen.
        Assert.Equal("3", Frm_Pr_Log.lbl_Page.Text)
        Frm_Pr_Log.print_Dm.PrintController = New Printing.PreviewPrintController
        Frm_Pr_Log.print_Dm.Print()
        ' Page 1 holds 1-48 and 49-96, page 2 goes on from 97: its last left row is 144.
        Dim X_Str() As String = CType(Campo(Frm_Pr_Log, "X_str"), String())
        Assert.Equal("144", X_Str(0))
        ' The summary read after the bands is there.
        Assert.Equal("150", X_Str(42))
        Frm_Pr_Log.btn_Exi.PerformClick()
    End Sub

    <Fact>
    Public Sub Opzioni_Aperte_E_Salvate_Tengono_La_Password_Qrz()
        Prepara(1, 0)
        ' The QRZ password, the HamQTH flag and both reports are set directly in the table, so the
        ' save has values it could keep or lose.
        Esegui("UPDATE IMPOST_GEN SET QRZ_PWD = 'segreta', QRZ_LOGIN = 'iq1tst', HAMQTH_YN = 'Y', RST_SSB = '57', RST_DIG = '579'")
        Frm_Opt_Gen.Show()
        ' Only the SSB report changes.
        Frm_Opt_Gen.Txt_Pref_F.Text = "55"
        Frm_Opt_Gen.Btn_Save.PerformClick()
        Frm_Opt_Gen.Btn_Exit.PerformClick()

        ' The password and the HamQTH flag, never touched in the form, survive the save.
        Assert.Equal("segreta", Valore("SELECT QRZ_PWD FROM IMPOST_GEN"))
        Assert.Equal("Y", Valore("SELECT HAMQTH_YN FROM IMPOST_GEN"))
        Assert.Equal("55", Valore("SELECT RST_SSB FROM IMPOST_GEN"))
        Assert.Equal("579", Valore("SELECT RST_DIG FROM IMPOST_GEN"))
    End Sub

    <Fact>
    Public Sub Opzioni_Salvano_Insieme_Lingua_E_Cartelle_Ognuna_Nella_Sua_Colonna()
        Prepara(1, 0)
        ' Four distinct folder values mean a value written into the wrong column would show up.
        Esegui("UPDATE IMPOST_GEN SET PER_BACK = 'b\', PER_LOG = 'l\', PER_EXP = 'e\', PER_DOWN = 'd\'")
        Frm_Opt_Gen.Show()
        ' Nothing changed: no write.
        X_Backup = False
        Frm_Opt_Gen.Btn_Save.PerformClick()
        ' X_Backup is set False before the save and is still False after it; that is the sign that
        ' unchanged options wrote nothing.
        Assert.False(X_Backup)
        ' A panel 1 value and a panel 3 folder changed together.
        X_Lang_Value = 1000
        ' Lbl_Dir_Ei is the export folder, stored in PER_EXP.
        Frm_Opt_Gen.Lbl_Dir_Ei.Text = "nuova\"
        Frm_Opt_Gen.Btn_Save.PerformClick()
        Frm_Opt_Gen.Btn_Exit.PerformClick()

        ' Both changes land in one save, each in its own column, while the three untouched folders
        ' keep their values.
        Assert.Equal("1000", Valore("SELECT LANGUAGE_VALUE FROM IMPOST_GEN"))
        Assert.Equal("nuova\", Valore("SELECT PER_EXP FROM IMPOST_GEN"))
        Assert.Equal("d\", Valore("SELECT PER_DOWN FROM IMPOST_GEN"))
        Assert.Equal("b\", Valore("SELECT PER_BACK FROM IMPOST_GEN"))
        Assert.Equal("l\", Valore("SELECT PER_LOG FROM IMPOST_GEN"))
        ' The shared export folder is updated at once, while the download folder keeps d\.
        Assert.Equal("nuova\", X_Per_Expo)
        Assert.Equal("d\", X_Per_Down)
    End Sub

    <Fact>
    Public Sub Gestione_Elimina_Un_Log_Cacciatore_Con_I_Suoi_Qso_Dell_Anno_Della_Riga()
        Prepara(0, 2)
        ' The same log number in LOG_ATT (an activator log) and a QSO of another year stay.
        Qso(1, 7, 1, "IK2ATT")
        ' QSO 2 is moved to last year.
        Esegui("UPDATE LOG_HUN SET LOG_QSO_YEAR = " & X_Year - 1 & " WHERE LOG_QSO_PROG = 2")
        ' The year in use is not the year of the row chosen.
        X_Year_Use = X_Year - 1
        Frm_Gest_Log.Show()
        ' Deletes the selected row, then Ok confirms.
        Frm_Gest_Log.Btn_Delete.PerformClick()
        Frm_Gest_Log.Btn_Ok.PerformClick()
        Frm_Gest_Log.btn_fine.PerformClick()

        ' Log 7's row is gone. Only the last-year QSO stays in LOG_HUN, and LOG_ATT's QSO with the
        ' same number stays too, so the deletion follows the row's type and year, not X_Year_Use.
        Assert.Equal("0", Valore("SELECT COUNT(*) FROM ELEN_LOG WHERE LOG_NUM = 7"))
        Assert.Equal("1", Valore("SELECT COUNT(*) FROM LOG_HUN"))
        Assert.Equal(CStr(X_Year - 1), Valore("SELECT LOG_QSO_YEAR FROM LOG_HUN"))
        Assert.Equal("1", Valore("SELECT COUNT(*) FROM LOG_ATT"))
    End Sub

    ''' <summary>Creates an activator log for X_Call, class FONIA, 20M SSB, as the user does in Log > Crea.</summary>
    Private Shared Sub Crea_Log_Attivatore(X_Call As String)
        ' The steps follow the user's order: activator type, call search, then class, band and
        ' mode chosen by their item text, then Crea.
        Frm_Crea_Log.Show()
        Frm_Crea_Log.Rdb_Att.Checked = True
        Frm_Crea_Log.txt_Find_L.Text = X_Call
        Frm_Crea_Log.btn_Find_L.PerformClick()
        Frm_Crea_Log.Cmb_Tip_Cl.SelectedItem = "FONIA"
        Frm_Crea_Log.cmb_Band.SelectedItem = "20M"
        Frm_Crea_Log.cmb_Mod.SelectedItem = "SSB"
        Frm_Crea_Log.btn_Crea.PerformClick()
        Attendi(100)
    End Sub

    <Fact>
    Public Sub Due_Log_Creati_Di_Seguito_Hanno_Numeri_Diversi_E_Il_Responsabile_Attivatore()
        Prepara(1, 0)
        ' IK0ABC is its own responsible (CODE_ATTIV 1), IK0XYZ is not.
        Esegui("DELETE FROM DIR_ATT")
        ' Both rows share CODE_BAND 1, CODE_PROG 'Y', CODE_SPEC 'N' and this year; only CODE_ATTIV
        ' differs, 1 for IK0ABC and 2 for IK0XYZ.
        For Each X_Att As String In {"'IK0ABC','ROSSI','O',1,'ik0abc@prova.it'", "'IK0XYZ','VERDI','L',2,'ik0xyz@prova.it'"}
            Esegui("INSERT INTO DIR_ATT (CALL,OPER,GEN_MF,CODE_ATTIV,EMAIL_ATT,CODE_BAND,CODE_PROG,LOCATOR,COUNTRY,ABIL_ATT,FLAG_CODE,CODE_POINT,CODE_SPEC,YEAR_ABIL) " &
                   "VALUES (" & X_Att & ",1,'Y','JN61AA','Italy','Y','_248',1,'N'," & X_Year & ")")
        Next
        ' The counter is read before creating; two creates in a row must take X_Num + 1 and X_Num
        ' + 2, so each create has to advance it.
        Dim X_Num As Integer = CInt(Valore("SELECT LOG_NEW_NUM FROM IMPOST_GEN"))
        Crea_Log_Attivatore("IK0ABC")
        Crea_Log_Attivatore("IK0XYZ")

        Assert.Equal(CStr(X_Num + 1), Valore("SELECT LOG_NUM FROM ELEN_LOG WHERE CALL_LOG = 'IK0ABC'"))
        Assert.Equal(CStr(X_Num + 2), Valore("SELECT LOG_NUM FROM ELEN_LOG WHERE CALL_LOG = 'IK0XYZ'"))
        ' The || concatenation works because the database behind SqlCeCommand is SQLite. The
        ' expected row copies IK0ABC's own operator, gender and e-mail as the responsible's.
        Assert.Equal("IK0ABC|ROSSI|O|ik0abc@prova.it|N",
                     Valore("SELECT CALL_RESP || '|' || OPER_RES || '|' || LOG_RES_GEN || '|' || EMAIL_RESP || '|' || STAZ_SPEC FROM ELEN_LOG WHERE CALL_LOG = 'IK0ABC'"))
    End Sub

    <Fact>
    Public Sub Preferenze_Dal_Menu_Aggiornano_Lingua_E_Testi_Della_Finestra_Principale()
        Prepara(1, 0)
        Esegui("UPDATE TAB_REGI SET CALL_REG = 'IQ1TST', OPER_REG = 'MARIO'")
        ' The main window is up, in Italian, as after start-up.
        Frm_Main.Show()
        ' The menu starts in Italian because Libera put X_Lang_Value back to 0.
        Assert.True(Frm_Main.Mst_Ita.Checked)
        ' Inside the dialog the user picks English and saves, then leaves.
        Dim X_Tim As New Timer With {.Interval = 300}
        AddHandler X_Tim.Tick, Sub()
                                   X_Tim.Stop()
                                   Frm_Opt_Gen.Rdb_Eng.Checked = True
                                   Frm_Opt_Gen.Btn_Save.PerformClick()
                                   Frm_Opt_Gen.Btn_Exit.PerformClick()
                               End Sub
        X_Tim.Start()
        ' Mst_Prefer opens the options; the timer above picks English, saves and leaves from
        ' inside that window.
        Frm_Main.Mst_Prefer.PerformClick()

        Assert.True(Frm_Main.Mst_Eng.Checked)
        Assert.False(Frm_Main.Mst_Ita.Checked)
        ' Btn_Exit's text shows that the window's texts were reloaded in English, not only the
        ' menu ticks.
        Assert.Equal("Exit", Frm_Main.Btn_Exit.Text)
        Frm_Main.Visible = False
    End Sub

    <Fact>
    Public Sub Finestra_Principale_Al_Suo_Posto_E_F12_Azzera_L_Anno_E_Chiude()
        Prepara(1, 2)
        Esegui("UPDATE TAB_REGI SET CALL_REG = 'IQ1TST', OPER_REG = 'MARIO'")
        ' POS_FORM row 0 holds the main window's saved position.
        Esegui("UPDATE POS_FORM SET POS_X = 60, POS_Y = 80 WHERE NUM_FORM = 0")
        ' Kept in a local because, once the reset disposes the window, reading Frm_Main again
        ' would build a new instance, and IsDisposed could no longer be checked.
        Dim X_Main As Frm_Main = Frm_Main
        X_Main.Show()
        Attendi(300)
        Assert.Equal(New Point(60, 80), X_Main.Location)
        ' The site's page, where no browser opens it, leaves the program running.
        X_Main.Mst_Web.PerformClick()
        ' F12 then Esci: nothing is reset and the window stays; F12, Azzera and OK: it closes.
        For Each X_Azzera As Boolean In {False, True}
            ' False runs first: the window must survive Esci so that the Azzera pass can then
            ' close it.
            Dim X_Tim As New Timer With {.Interval = 300}
            AddHandler X_Tim.Tick, Sub()
                                       X_Tim.Stop()
                                       ' Read inside the tick, by which time F12 has opened the
                                       ' reset window as its default instance.
                                       Dim X_Frm As Frn_Azzera = SelviTro.My.MyProject.Forms.Frn_Azzera
                                       If X_Azzera Then
                                           X_Frm.Btn_Azz.PerformClick()
                                           X_Frm.Btn_Confirm.PerformClick()
                                       Else
                                           X_Frm.Btn_Exit.PerformClick()
                                       End If
                                   End Sub
            X_Tim.Start()
            ' OnKeyDown is protected, so it is called by reflection; this runs the form's key
            ' handling as a real F12 would, without needing keyboard focus.
            X_Main.GetType.GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(X_Main, {New KeyEventArgs(Keys.F12)})
            Attendi(100)
            Assert.Equal(X_Azzera, X_Main.IsDisposed)
            ' The registration call is cleared only by a confirmed reset.
            Assert.Equal(If(X_Azzera, "", "IQ1TST"), Valore("SELECT CALL_REG FROM TAB_REGI"))
        Next
        ' The reset also emptied LOG_ATT, which held log 7's two QSOs.
        Assert.Equal("0", Valore("SELECT COUNT(*) FROM LOG_ATT"))
    End Sub

    <Fact>
    Public Sub Modifica_Dati_Log_Dal_Menu_Apre_Il_Log_In_Uso()
        Prepara(1, 0)
        ' Another log, not in use, holds the lower ID.
        Esegui("UPDATE ELEN_LOG SET ID_L = 100 WHERE LOG_IN_USO = 'Y'")
        Nuovo_Log("N", 0, 8, 0)
        Esegui("UPDATE ELEN_LOG SET CALL_LOG = 'IQ1ALT' WHERE LOG_NUM = 8")
        Esegui("UPDATE TAB_REGI SET CALL_REG = 'IQ1TST', OPER_REG = 'MARIO'")
        Frm_Main.Show()
        Dim X_Call As String = ""
        Dim X_Tim As New Timer With {.Interval = 300}
        AddHandler X_Tim.Tick, Sub()
                                   X_Tim.Stop()
                                   ' The label is read inside the tick while the modification
                                   ' window is still up, and then the window is closed.
                                   X_Call = SelviTro.My.MyProject.Forms.Frm_Log_Mod.Lbl_Call_L.Text
                                   SelviTro.My.MyProject.Forms.Frm_Log_Mod.btn_fine.PerformClick()
                               End Sub
        X_Tim.Start()
        Frm_Main.Mst_Mod_Log.PerformClick()

        Assert.Equal("IQ1TST", X_Call)
        Frm_Main.Visible = False
        ' Setting the default instance to Nothing disposes it, so no later test finds this one.
        SelviTro.My.MyProject.Forms.Frm_Log_Mod = Nothing
    End Sub

    <Fact>
    Public Sub Registrazione_Trova_L_Attivatore_Abilitato_Da_Abil_Att()
        Prepara(1, 0)
        ' ABIL_ATT is the flag every form reads; CODE_ABIL says the opposite here.
        Esegui("DELETE FROM DIR_ATT")
        ' ABIL_ATT and CODE_ABIL are set opposite on each row, so the search result shows which
        ' column decides.
        Esegui("INSERT INTO DIR_ATT (CALL,OPER,GEN_MF,EMAIL_ATT,COUNTRY,LOCATOR,ABIL_ATT,CODE_ABIL,YEAR_ABIL) VALUES ('IK0ONX','ACCESO','O','','Italy','JN61AA','Y','N'," & X_Year & ")")
        Esegui("INSERT INTO DIR_ATT (CALL,OPER,GEN_MF,EMAIL_ATT,COUNTRY,LOCATOR,ABIL_ATT,CODE_ABIL,YEAR_ABIL) VALUES ('IK0OFF','SPENTO','O','','Italy','JN61AA','N','Y'," & X_Year & ")")
        For Each X_Prova As String() In {({"IK0ONX", "ACCESO"}), ({"IK0OFF", ""})}
            ' Each try starts from a fresh Frm_Regist, so an operator from the previous search
            ' cannot remain in Txt_Oper.
            SelviTro.My.MyProject.Forms.Frm_Regist = Nothing
            Dim X_Frm As Frm_Regist = SelviTro.My.MyProject.Forms.Frm_Regist
            X_Frm.Show()
            X_Frm.txt_Find.Text = X_Prova(0)
            X_Frm.btn_Find.PerformClick()
            ' An enabled activator fills in the operator; a disabled one leaves it empty.
            Assert.Equal(X_Prova(1), X_Frm.Txt_Oper.Text)
        Next
        SelviTro.My.MyProject.Forms.Frm_Regist = Nothing
    End Sub

    <Fact>
    Public Sub Excel_Dopo_Il_Cabrillo_Nella_Stessa_Finestra_Va_Nella_Cartella_Di_Esportazione()
        Prepara(1, 2)
        ' As Frm_Crea_Log leaves the shared flag after a log is created.
        X_Error = True
        Frm_Exp_Log.Show()
        Frm_Exp_Log.Rdb_Cab.Checked = True
        Frm_Exp_Log.btn_Exp.PerformClick()
        Frm_Exp_Log.Btn_Cab_Conf.PerformClick()
        ' After the Cabrillo the panel is enabled again, so the same window can go on to a second
        ' export.
        Assert.True(Frm_Exp_Log.Pan_Scl.Enabled)
        Frm_Exp_Log.Rdb_Exc.Checked = True
        ' Nothing is exported until the spreadsheet's kind is chosen.
        Assert.False(Frm_Exp_Log.btn_Exp.Enabled)
        ' Choosing the reduced kind is what enables the export button again.
        Frm_Exp_Log.Rdb_Exc_Rid.Checked = True
        Frm_Exp_Log.btn_Exp.PerformClick()
        Frm_Exp_Log.btn_fine.PerformClick()

        Assert.True(File.Exists(Path.Combine(X_Dir, "IQ1TST_MARIO_7_CA.cab")))
        Assert.Single(Directory.GetFiles(X_Dir, "IQ1TST_MARIO-R-*.xls*"))
    End Sub

    <Fact>
    Public Sub Adif_Personalizzato_Scrive_Il_Genere_Del_Qso_Sotto_Gen_Qs()
        Prepara(1, 1)
        Frm_Exp_Log.Show()
        Frm_Exp_Log.Rdb_Adc.Checked = True
        ' Btn_Sel opens the field choice, Chb_21 adds the QSO's gender, and Btn_Conf confirms it.
        Frm_Exp_Log.Btn_Sel.PerformClick()
        Frm_Exp_Log.Chb_21.Checked = True
        Frm_Exp_Log.Btn_Conf.PerformClick()
        Frm_Exp_Log.btn_Exp.PerformClick()
        Frm_Exp_Log.btn_fine.PerformClick()

        Dim X_Adi As String = File.ReadAllText(Directory.GetFiles(X_Dir, "IQ1TST_MARIO_*_CA.adi").Single)
        ' The field takes the ADIF form of name, length and value, carrying the 'O' that Qso wrote
        ' to LOG_QSO_GEN; GEN_AT, which was not chosen, must not appear.
        Assert.Contains("<GEN_QS:1>O", X_Adi)
        Assert.DoesNotContain("<GEN_AT:", X_Adi)
    End Sub

    <Fact>
    Public Sub Crea_Log_Attivatore_Avvisa_Del_Log_Gia_Creato_E_Cambia_Il_Responsabile()
        Prepara(1, 0)
        Esegui("DELETE FROM DIR_ATT")
        ' IK0XYZ is a special station (CODE_SPEC), whose log asks for a responsible.
        For Each X_Att As String In {"'IK0ABC','ROSSI','O','N'", "'IK0XYZ','VERDI','L','Y'"}
            ' Both rows have CODE_ATTIV 2 and no e-mail; only CODE_SPEC differs, 'N' for IK0ABC
            ' and 'Y' for IK0XYZ.
            Esegui("INSERT INTO DIR_ATT (CALL,OPER,GEN_MF,CODE_SPEC,CODE_ATTIV,EMAIL_ATT,CODE_BAND,CODE_PROG,LOCATOR,COUNTRY,ABIL_ATT,FLAG_CODE,CODE_POINT,YEAR_ABIL) " &
                   "VALUES (" & X_Att & ",2,'',1,'Y','JN61AA','Italy','Y','_248',1," & X_Year & ")")
        Next
        Crea_Log_Attivatore("IK0ABC")
        ' The same log again: error 1, shown to the activator.
        Crea_Log_Attivatore("IK0ABC")
        ' Compared with the String237 resource rather than a literal, so the check holds in
        ' whatever language the resources supply.
        Assert.StartsWith(SelviTro.My.Resources.Resources.ResourceManager.GetString("String237"), Frm_Crea_Log.lbl_Avv_At.Text)
        Assert.Equal(Color.Yellow, Frm_Crea_Log.lbl_Avv_At.BackColor)
        ' The second attempt added no row.
        Assert.Equal("1", Valore("SELECT COUNT(*) FROM ELEN_LOG WHERE CALL_LOG = 'IK0ABC'"))

        ' A responsible found, then changed.
        Frm_Crea_Log.btn_Esci.PerformClick()
        Frm_Crea_Log.Show()
        Frm_Crea_Log.Rdb_Att.Checked = True
        Frm_Crea_Log.txt_Find_L.Text = "IK0XYZ"
        Frm_Crea_Log.btn_Find_L.PerformClick()
        Frm_Crea_Log.Txt_Find_R_At.Text = "IK0ABC"
        Frm_Crea_Log.Btn_Find_R_At.PerformClick()
        Assert.True(Frm_Crea_Log.Pan_Res_A.Visible)
        Assert.Equal("ROSSI", Frm_Crea_Log.Lbl_Op_Re_At.Text)
        ' Btn_Camb_At drops the found responsible: the operator label and the search box are
        ' emptied, and the search button is enabled again.
        Frm_Crea_Log.Btn_Camb_At.PerformClick()
        Assert.Equal("", Frm_Crea_Log.Lbl_Op_Re_At.Text)
        Assert.Equal("", Frm_Crea_Log.Txt_Find_R_At.Text)
        Assert.True(Frm_Crea_Log.Btn_Find_R_At.Enabled)
        Frm_Crea_Log.btn_Esci.PerformClick()
    End Sub

    <Fact>
    Public Sub Cartella_Scelta_Nelle_Opzioni_Finisce_Con_Il_Separatore()
        Prepara(1, 0)
        Frm_Opt_Gen.Show()
        ' The handler is called directly with Nothing as sender, so it must not rely on the
        ' sender.
        Frm_Opt_Gen.Btn_Pan3_Click(Nothing, EventArgs.Empty)
        ' The dialog starts at X_Dir, so accepting it picks the scratch folder.
        Frm_Opt_Gen.Fdb_Gen.SelectedPath = X_Dir
        ' The folder dialog is answered with its OK button.
        Dim X_Tim As New Timer With {.Interval = 500}
        ' The tick repeats every 500 ms until a modal form with an AcceptButton is open; it then
        ' stops the timer and clicks that button.
        AddHandler X_Tim.Tick, Sub()
                                   For Each X_Frm As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If X_Frm.Modal AndAlso X_Frm.AcceptButton IsNot Nothing Then X_Tim.Stop() : X_Frm.AcceptButton.PerformClick()
                                   Next
                               End Sub
        X_Tim.Start()
        ' Btn_M04 opens the folder dialog that the timer answers.
        Frm_Opt_Gen.Btn_M04.PerformClick()
        Frm_Opt_Gen.Btn_Save.PerformClick()
        Frm_Opt_Gen.Btn_Exit.PerformClick()

        ' The saved folder must end with a backslash, not Path.DirectorySeparatorChar, whatever
        ' the platform.
        Assert.Equal(X_Dir & "\", Valore("SELECT PER_EXP FROM IMPOST_GEN"))
    End Sub
End Class

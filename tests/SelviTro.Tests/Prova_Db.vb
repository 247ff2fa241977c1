Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Reflection
Imports Xunit

' The program's forms and modules keep their state in default instances and shared
' variables, as in the running program: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a scratch copy of the program's databases, and the answer given to
''' the program's message boxes, which would otherwise wait for a click.
''' </summary>
Public Module Prova_Db
    Public Messaggi As New List(Of String)
    Public Risposta As DialogResult = DialogResult.Yes
    Private WithEvents X_Tim As Timer

    ''' <summary>Copies the freshly built .sdf files into a new folder and points |DataDirectory| at it.</summary>
    Public Function Nuovo_Db() As String
        Messaggi.Clear()
        Risposta = DialogResult.Yes
        If X_Tim Is Nothing Then
            X_Tim = New Timer With {.Interval = 100}
            X_Tim.Start()
        End If
        Dim X_Dir As String = Path.Combine(Path.GetTempPath, "SelviTro_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(X_Dir)
        For Each X_File As String In {"Sysarex_Att.sdf", "Book_1.sdf"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Db", X_File), Path.Combine(X_Dir, X_File))
        Next
        AppDomain.CurrentDomain.SetData("DataDirectory", X_Dir)
        Return X_Dir
    End Function

    ''' <summary>Answers each open message box with Risposta and keeps its text in Messaggi.</summary>
    Private Sub X_Tim_Tick(sender As Object, e As EventArgs) Handles X_Tim.Tick
        For Each X_Frm As Form In Application.OpenForms.Cast(Of Form).ToList
            If X_Frm.GetType.Name = "MessageBoxForm" Then
                Dim X_Campo As FieldInfo = X_Frm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messaggi.Add(If(X_Campo Is Nothing, X_Frm.Text, CStr(X_Campo.GetValue(X_Frm))))
                X_Frm.DialogResult = Risposta
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs one statement on the scratch Sysarex_Att database; X_Par are its @P0, @P1...
    ''' </summary>
    Public Sub Esegui(X_Sql As String, ParamArray X_Par() As Object)
        Esegui_In("Sysarex_Att", X_Sql, X_Par)
    End Sub

    ''' <summary>Runs one statement on the named scratch database (Sysarex_Att or Book_1).</summary>
    Public Sub Esegui_In(X_Db As String, X_Sql As String, ParamArray X_Par() As Object)
        Dim X_Con As New SqlCeConnection("Data Source=|DataDirectory|\" & X_Db & ".sdf")
        X_Con.Open()
        Dim X_Cmd As New SqlCeCommand(X_Sql, X_Con)
        For X_I As Integer = 0 To X_Par.Length - 1
            X_Cmd.Parameters.AddWithValue("@P" & X_I, X_Par(X_I))
        Next
        X_Cmd.ExecuteNonQuery()
        X_Con.Close()
    End Sub

    ''' <summary>
    ''' The selected value of the first row, as text ("" for none or NULL). The reader is read by
    ''' column name, so the value is named V before the first FROM.
    ''' </summary>
    Public Function Valore(X_Sql As String, Optional X_Db As String = "Sysarex_Att") As String
        Dim X_Con As New SqlCeConnection("Data Source=|DataDirectory|\" & X_Db & ".sdf")
        X_Con.Open()
        Dim X_Rd As SqlCeDataReader = New SqlCeCommand(X_Sql.Insert(X_Sql.IndexOf(" FROM "), " AS V"), X_Con).ExecuteReader
        Dim X_Ris As String = ""
        If X_Rd.Read Then X_Ris = X_Rd("V").ToString
        X_Con.Close()
        Return X_Ris
    End Function

    ''' <summary>
    ''' Forms and modules keep their connections open on the database they first opened: the
    ''' forms the tests use go back to new default instances and the modules' connections are
    ''' closed. The program's internet use is off until a test's own settings switch it on, so the
    ''' main window's clock looks for no updates.
    ''' </summary>
    Public Sub Nuove_Istanze()
        X_Int_Use = False
        With SelviTro.My.MyProject.Forms
            .Frm_Main = Nothing : .Frm_Exp_Log = Nothing : .Frm_Imp_Log = Nothing : .Frm_Send_Log = Nothing
            .Frm_Pr_Log = Nothing : .Frm_Gest_Log = Nothing : .Frm_Opt_Gen = Nothing : .Frm_Crea_Log = Nothing
            .Frm_Call_Sugg = Nothing : .Frm_Qrb = Nothing : .Frm_Log_Att = Nothing : .Frm_Log_Hunt = Nothing
            .Frm_Ins_Log = Nothing : .Frm_Log_Mod = Nothing : .Frm_Mod_Log = Nothing : .Frm_Mod_Log_Hu = Nothing
        End With
        For Each X_T As Type In GetType(SelviTro.Frm_Main).Assembly.GetTypes
            For Each X_F As FieldInfo In X_T.GetFields(BindingFlags.NonPublic Or BindingFlags.Static)
                If X_F.FieldType Is GetType(SqlCeConnection) Then CType(X_F.GetValue(Nothing), SqlCeConnection).Close()
            Next
        Next
    End Sub

    ''' <summary>Lets the forms' timers and pending events run for the given time.</summary>
    Public Sub Attendi(X_Ms As Integer)
        Dim X_Fine As Date = Now.AddMilliseconds(X_Ms)
        While Now < X_Fine
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Module

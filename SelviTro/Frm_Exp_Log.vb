Imports System.Data.SqlServerCe
Partial Public Class Frm_Exp_Log
    '..........Configurazione Core Database Generale 
    Dim X_Con_Dbg As SqlCeConnection = New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=<DB_PASSWORD>")
    '..........Variabile di uscita form
    Dim X_Esci As Boolean = False
    '..........Variabili di gestione form
    Dim X_Form_Num As Integer = 15
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    '..........Variabili di gestione database
    Dim X_Cmd As SqlCeCommand
    '..........Variabile di progress bar
    Dim X_Prb As Integer = 1
    Dim X_Close As Integer = 11
    Dim X_Name_Exp As String
    Dim X_Percorso As String
    Dim X_Path As String
    Dim X_Expo_Value As Integer = 0
    Dim X_Expor_Name As String
    Dim X_Tic As Integer = 0
    Dim X_Ms1 As String
    Dim X_Ms2 As String

    '..........Variabile Export agg
    Dim X_Adi_Cust As Boolean = False
    ''' <summary>
    ''' Upper bound 30 gives 31 flags, indices 0 to 30.
    ''' </summary>
    Dim X_Adi_Camp(30) As Boolean

    '..........Variabili generali export excel
    Dim oExcel As Object
    ''' <summary>
    ''' Held As Object, so member calls on these are late-bound and compile only with Option Strict
    ''' Off.
    ''' </summary>
    Dim oBook As Object
    Dim oSheet As Object
    Dim X_Excel_Open As Boolean = False

    '...........Variabile per contenere le stringhe del file txt da caricare --- Max 50 linee
    Dim X_Str_Lin(50) As String

    ''' <summary>
    ''' InitializeComponent must run first, since the WithEvents controls stay Nothing until it
    ''' creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

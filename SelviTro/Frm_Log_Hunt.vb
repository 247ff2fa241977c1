' Holds instance state for a Windows Forms form that works with a local SQL Server Compact
' database: a connection, two commands, flags, counters and fixed-size string arrays. The
' constructor builds the controls through InitializeComponent, and Dispose releases the component
' container before the base form cleans up.
Imports System.Data.SqlServerCe

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The connection is created with the form but not opened here; |DataDirectory| is resolved to
    ''' the application's data folder at run time.
    ''' </summary>
    Dim X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=DB_PASSWORD_PLACEHOLDER")
    Dim X_Esci As Boolean = False
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    Dim X_Form_Num As Integer = 25
    Dim X_Cmd As SqlCeCommand
    Dim X_Cmd_C As SqlCeCommand
    Dim X_Val_M As String = ""
    Dim X_Val_H As String = ""
    Dim X_Val_S As String = ""
    Dim X_Flag As String
    Dim X_Jolly As Boolean = False
    Dim X_Last_Char As String = ""
    Dim X_Num_Cou As Integer = 0
    Dim X_Ric_Cou As Boolean = False
    Dim X_First As Boolean = True
    Dim X_Dupe As Boolean = False
    Dim X_Btn_Qrg As Integer = 0
    Dim X_Str_Num As Integer = 0
    Dim X_Rice As String
    Dim X_At_Ok As Boolean = False
    Dim X_Delete As Boolean = False
    Dim X_Annulla As Boolean = False
    Dim X_Year_Log As Integer
    Dim X_Time_In As String
    ''' <summary>
    ''' VB array bounds are upper indices, so this holds 36 elements (0 to 35), X_Test_Len holds 11
    ''' and each row array 27.
    ''' </summary>
    Dim X_Log_Ins(35) As String
    Dim X_Ins_Null As Boolean = False
    Dim X_Tim_Am As Boolean = False
    Dim X_Log_Num_Err As String
    Dim X_Test_Len(10) As String
    Dim X_Row_Old(26) As String
    Dim X_Row_New(26) As String
    Dim X_Dat_Att As String
    Dim X_Cod_Point As Integer = 0
    Dim X_Vedi As Boolean = False
    Dim X_Qrg_In As String = "000"
    Dim X_Qrg_End As String = "000"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures the base form is disposed even if releasing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

' Holds the designer-generated half of a Windows Forms form: its controls, a timer and the
' per-instance state that the form's event handlers share. Each form instance creates two SQL
' Server Compact connections to separate database files located through the |DataDirectory| token.
' Nothing in this part opens them. The constructor only builds the controls, and Dispose tears
' down the component container before the base form.
Imports System
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Threading
Imports System.ComponentModel
Imports System.Data.SqlServerCe
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Log_Att
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new control to the
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Cmb_Mhz As System.Windows.Forms.ComboBox
    Friend WithEvents Sts_Qrg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Q_Val As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Dgv_Time_S As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sts_Clt_Des As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Sp_02 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Tsm_Agg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lbl_Qrb As System.Windows.Forms.Label
    Friend WithEvents Lbl_Az As System.Windows.Forms.Label
    Friend WithEvents Lbl_Dxcc_Cod As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Cqz As System.Windows.Forms.Label
    Friend WithEvents Lbl_Itz As System.Windows.Forms.Label
    Friend WithEvents Lbl_Region As System.Windows.Forms.Label
    Friend WithEvents Lbl_Tcod_Ou As System.Windows.Forms.Label
    Friend WithEvents Lbl_Tcod_In As System.Windows.Forms.Label
    Friend WithEvents Lbl_Com As System.Windows.Forms.Label
    Friend WithEvents lbl_Scor As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ann As System.Windows.Forms.Label
    Friend WithEvents Lbl_An As System.Windows.Forms.Label
    Friend WithEvents Tim_Log_W As System.Windows.Forms.Timer

    ''' <summary>
    ''' The connection objects are only constructed here, so any code that uses them must open them
    ''' first.
    ''' </summary>
    Dim X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Esci As Boolean = False
    Dim X_Pos_Form_X, X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X, X_Form_Pos_Y As Integer
    Dim X_Form_Num As Integer = 5
    Dim X_Cmd, X_Cmd_C As SqlCeCommand
    ''' <summary>
    ''' Field initializers run when the form is created, before the constructor body, so these
    ''' capture the X_Minut and X_Ora values of that moment.
    ''' </summary>
    Dim X_Val_M As String = X_Minut
    Dim X_Val_H As String = X_Ora
    Dim X_Val_S As String = ""
    Dim X_Tim_Am As Boolean = False
    Dim X_Flag As String
    Dim X_Cod_Cl As String
    ''' <summary>
    ''' VB array bounds are upper bounds, so this holds indices 0 to 10, eleven integers in all.
    ''' </summary>
    Dim X_Punt(10) As Integer
    Dim X_Jolly As Boolean = False
    Dim X_Cer_Call As String
    Dim X_Str_Num As Integer = 0
    Dim X_Last_Char As String = ""
    Dim X_Insert As Boolean = False
    Dim X_Modif As Boolean = False
    ''' <summary>
    ''' These buffers likewise hold 51, 16 and 26 slots, indices 0 through the declared bound.
    ''' </summary>
    Dim X_Log_Ins(50) As String
    Dim X_Agg_Book(15) As String
    Dim X_Time_In As String
    Dim X_Row_Old(25), X_Row_New(25) As String
    Dim X_Year_Log As Integer
    Dim X_Dupe As Boolean = False
    Dim X_Vedi_Qso As Boolean = False
    Dim X_Num_Cou As Integer = 0
    Dim X_Ric_Cou As Boolean = False
    Dim X_Old_Ric As String = ""
    Dim X_Delete As Boolean = False
    Dim X_Annulla As Boolean = False
    Dim X_Ins_Null As Boolean = False
    Dim X_Log_Num_Err As String
    Dim X_First As Boolean = True
    Dim X_Call_Book As Boolean = False
    ''' <summary>
    ''' Both values start as "000" until other code assigns them.
    ''' </summary>
    Dim X_Qrg_In As String = "000"
    Dim X_Qrg_End As String = "000"
    Dim X_Qrg_Vir As Boolean = False
    Dim X_J_Chk As Boolean = False
    Dim X_Cod_Point As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, since those fields are
    ''' Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base form is disposed even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

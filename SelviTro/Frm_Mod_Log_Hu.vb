' Declares the Windows Forms controls, two SQL Server Compact connections and the form-level state
' variables shared by the rest of this partial form class. The constructor calls
' InitializeComponent, which builds the controls declared here. Dispose releases the component
' container before the base form cleans up. The connections are created with each form instance
' but are not opened here.
Imports System.Data.SqlServerCe
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Mod_Log_Hu
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form's Dispose runs even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed components are
            ' left alone. components stays Nothing if the designer added no component that needs
            ' the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls. Assigning a
    ''' new object to one of these fields moves its handlers to that object.
    ''' </summary>
    Friend WithEvents cmb_Banda As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Mod_Hu As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Mod As System.Windows.Forms.Label
    Friend WithEvents lbl_Band As System.Windows.Forms.Label
    Friend WithEvents lbl_Pro As System.Windows.Forms.Label
    Friend WithEvents lbl_Prg As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Pun_Hu As System.Windows.Forms.Label
    Friend WithEvents Pic_J As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Avvisa As System.Windows.Forms.Label
    Friend WithEvents lbl_Cal As System.Windows.Forms.Label
    Friend WithEvents txt_Rice As System.Windows.Forms.TextBox
    Friend WithEvents btn_Fin As System.Windows.Forms.Button
    Friend WithEvents btn_fine As System.Windows.Forms.Button
    Friend WithEvents btn_Sav As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Pan_Time_C As System.Windows.Forms.Panel
    Friend WithEvents Lbl_H_L As System.Windows.Forms.Label
    Friend WithEvents Lbl_M_L As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_S_L As System.Windows.Forms.Label
    Friend WithEvents lbl_P As System.Windows.Forms.Label
    Friend WithEvents Lbl_N As System.Windows.Forms.Label
    Friend WithEvents btn_Clea As System.Windows.Forms.Button
    Friend WithEvents Dtp_Data_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents Pic_Spday As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_City As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Y_Day As System.Windows.Forms.Label
    Friend WithEvents lbl_Prog_Hu As System.Windows.Forms.Label
    Friend WithEvents txt_Prog_ric_Hu As System.Windows.Forms.TextBox
    Friend WithEvents Dgv_Time_M As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Txt_Comm As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Com As System.Windows.Forms.Label
    Friend WithEvents Cmb_Mhz As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Both connections are constructed whenever a form instance is created, before
    ''' InitializeComponent runs. |DataDirectory| is resolved when a connection is opened, and each
    ''' one must be opened before any command uses it.
    ''' </summary>
    Dim X_Con_DbB As New SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Esci As Boolean = False
    ''' <summary>
    ''' VB array sizes give the upper bound, so each of these arrays, and X_Sav below, holds 36
    ''' elements indexed 0 to 35.
    ''' </summary>
    Dim X_Old_Mod(35) As String, X_New_Mod(35) As String, X_Mod_Na(35) As String
    ''' <summary>
    ''' Stays Nothing until code elsewhere in the class assigns a command to it.
    ''' </summary>
    Dim X_Cmd_C As SqlCeCommand
    Dim X_First As Boolean = True
    Dim X_Dupe As Boolean = False
    Dim X_Flag As String = "_248"
    Dim X_Last_Char As String = ""
    Dim X_Str_Num As Integer = 0
    Dim X_Insert As Boolean = False
    Dim X_Modif As Boolean = False
    Dim X_Riprist As Boolean = False
    Dim X_Jolly As Boolean = False
    Dim X_Year_Log As Integer
    Dim X_Log_Num_Err As String
    Dim X_Prefix As String = ""
    Dim X_Sav(35) As Boolean
    Dim X_Save_Gen As Boolean = False
    Dim X_Val_M As String = ""
    Dim X_Val_H As String = ""
    Dim X_Val_S As String = ""
    Dim X_Rice As String
    Dim X_At_Ok As Boolean = False
    Dim X_Cod_Point As Integer = 0
    Dim X_Qrg_In As String = "000"
    Dim X_Qrg_End As String = "000"

    ''' <summary>
    ''' Field initializers, including both connections, run after the implicit base constructor call
    ''' and before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

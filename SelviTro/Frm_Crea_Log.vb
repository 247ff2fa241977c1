' Declares the controls and the working state for one Windows form in a partial class: labels,
' combo boxes, check boxes, buttons, panels, a picture box and a context menu strip, plus two SQL
' Server Compact connections and private fields for codes, flags and string buffers. The
' constructor builds the controls through InitializeComponent. Dispose releases the component
' container before the base form cleans up its own resources.
Imports System.Data.SqlServerCe
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Crea_Log
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls are Friend so other code in the same assembly can reach them. WithEvents lets
    ''' methods declared with Handles clauses attach to their events.
    ''' </summary>
    Friend WithEvents Lbl_Tit_Hu As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Lo_Nh As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Name_Lat As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ema_Hu As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ope_Hu As System.Windows.Forms.Label
    Friend WithEvents cmb_Band_Hu As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Log_Ope_H As System.Windows.Forms.Label
    Friend WithEvents cmb_Mod_Hu As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Gen_Lh As System.Windows.Forms.Label
    Friend WithEvents Lbl_Pref_Hu As System.Windows.Forms.Label
    Friend WithEvents Lbl_Gen_At As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sp_Iq_Hu As System.Windows.Forms.Label
    Friend WithEvents Pic_Flag_Cod_H As System.Windows.Forms.PictureBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Prg_H As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Num_H As System.Windows.Forms.Label
    Friend WithEvents Lbl_Cod_Fl_H As System.Windows.Forms.Label
    Friend WithEvents Lbl_Id_H As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sect_Desc_H As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sec_Des_Hu As System.Windows.Forms.Label
    Friend WithEvents Cmb_Tip_Clh As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Sec_Hu As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Dir_Hu As System.Windows.Forms.Label
    Friend WithEvents Btn_Ind As System.Windows.Forms.Button
    Friend WithEvents Pan_Find As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Tit_Sc As System.Windows.Forms.Label
    Friend WithEvents Chb_Cart_Hu As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_Check_Hu As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_Check_At As System.Windows.Forms.CheckBox
    Friend WithEvents Pan_Res_A As System.Windows.Forms.Panel
    Friend WithEvents Btn_Camb_At As System.Windows.Forms.Button
    Friend WithEvents Btn_Mod_R_At As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ema_Re_At As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Gen_Re_At As System.Windows.Forms.Label
    Friend WithEvents Lbl_Op_Re_At As System.Windows.Forms.Label
    Friend WithEvents Btn_Find_R_At As System.Windows.Forms.Button
    Friend WithEvents Txt_Find_R_At As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Res_At As System.Windows.Forms.Label
    Friend WithEvents Lbl_Res_Ope_At As System.Windows.Forms.Label
    Friend WithEvents Pan_Stsp As System.Windows.Forms.Panel
    Friend WithEvents Btn_Respo As System.Windows.Forms.Button
    Friend WithEvents Chb_Cart_At As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_Nsp0 As System.Windows.Forms.Label
    Friend WithEvents Btn_Qr As System.Windows.Forms.Button
    Friend WithEvents Cms_Empty As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Each connection points at a separate database file and is created along with the form, but
    ''' building a SqlCeConnection does not open it. The |DataDirectory| token is resolved from the
    ''' application's data directory only when the connection is opened.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=YOUR_DB_PASSWORD")
    Private X_Esci As Boolean = False
    Private X_Pos_Form_X As Integer
    Private X_Pos_Form_Y As Integer
    Private X_Form_Pos_X As Integer
    Private X_Form_Pos_Y As Integer
    Private X_Form_Num As Integer = 4
    Private X_Cmd As SqlCeCommand
    Private X_Log_Cer As String = ""
    Private X_Cerc_ST As String()
    Private X_Resp_Cer As String = ""

    Private X_Name_Log As String

    Private X_Val As Integer = 0

    ''' <summary>
    ''' VB array bounds are upper indices, so X_Log_Us holds 26 elements, indexed 0 through 25.
    ''' </summary>
    Private X_Log_Us(25) As String
    Private X_Cod_Control As Integer

    ''' <summary>
    ''' The five code strings start as a single underscore, while X_Class_Nam starts empty, so the
    ''' two kinds of default are distinct values.
    ''' </summary>
    Private X_Cod_Cl As String = "_"
    Private X_Cod_Ba As String = "_"
    Private X_Cod_Po As String = "_"
    Private X_Cod_Pr As String = "_"
    Private X_Cod_Sp As String = "_"
    Private X_Class_Nam As String = ""

    Private X_Cart_Diff_Log As String = "N"
    Private X_Ceck_Log As String = "N"

    Private X_Cod_Att As Integer = 0

    Private X_Str As String = "N"

    ''' <summary>
    ''' Like X_Log_Us, this declares an upper bound: 36 elements, indexed 0 through 35.
    ''' </summary>
    Private X_New_Log(35) As String

    Private X_Last_Char As String = ""

    ''' <summary>
    ''' InitializeComponent has to run before any other use of the form, because it is what creates
    ''' the controls declared above. Until it runs, those fields are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws, so the base form always gets to release its own handles.
        Try
            ' Managed components are released only when Dispose is called explicitly with
            ' disposing True, not on the finalizer path. The Nothing check covers a form whose
            ' container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Holds the program-wide state that the other modules read and write directly. This covers
' options, the active log's identity, the current UTC date and time split into parts, and session
' data for web callsign lookups. Fields without an initializer start at Nothing, 0 or False.
' Arrays declared (0 To N) have N+1 slots.
Imports System.Net
Imports System.IO


Module Mod_Variabili

    Public X_Error As Boolean
    Public X_Err_Num As Integer
    Public X_Per_Back As String
    Public X_Per_Logs As String
    Public X_Per_Down As String
    Public X_Per_Expo As String
    Public X_Internet As Boolean

    Public X_Cod_Abi As String
    Public X_Class_Code As String
    Public X_Class_Desc As String
    Public X_Agg_data As String
    Public X_Title As String
    Public X_Reg_User As String
    Public X_Reg_Ope As String


    Public X_Agg_Num As String
    Public X_Agg_First As Integer
    ''' <summary>
    ''' Vers_Num sets this to text like "1.2.0 Build 5". X_Vers_Cont holds the same four numbers run
    ''' together as an integer, here 1205.
    ''' </summary>
    Public X_Vers_Num As String
    Public X_Vers_Cont As Integer
    'Options

    Public X_Color As Boolean = True
    Public X_Agg_Pos_X As Integer = 0
    Public X_Agg_Pos_Y As Integer = 0

    Public X_Lang_Value As Integer = 0

    ''' <summary>
    ''' This array has 26 entries, indexes 0 to 25.
    ''' </summary>
    Public X_Sql(0 To 25) As String

    Public X_Backup As Boolean = False
    Public X_Back_Auto As Boolean = False
    Public X_Stroke As Boolean = False
    Public X_Stroke_Num As Integer = 0
    Public X_Tim_Aut As Boolean = True

    Public X_Pref_Us(0 To 25) As String
    Public X_Sugg_Call As Boolean = False
    Public X_Sugg_Ope As Boolean = False

    Public X_View_Qso As Boolean = False

    'Dati Pubblic Log
    Public X_Imp_Data(0 To 30) As String
    'fine dati public Log

    ' LOG_CONFIGURATION
    Public X_Rice_Call As String = ""
    Public X_Call_R(0 To 2) As String
    Public X_Coun_Dat(0 To 15) As String
    Public X_Log_Tipe As Integer = 0
    Public X_File_Cab As String = ""
    Public X_Log_Cart_Use As Boolean = True
    Public X_Spec_Call_Use As Boolean = False
    Public X_Regis_Call As Boolean = False
    Public X_Min_Point(0 To 1) As Integer

    Public X_Cart_Dif As Boolean = False
    Public X_Qrz_Use As Boolean = False
    Public X_Ham_Use As Boolean = False

    'Dati Log Attivo

    Public X_Log_Use As String

    Public X_Call_Resp As String
    Public X_Ope_Resp As String
    Public X_Gen_Resp As String

    ''' <summary>
    ''' Together with X_Year_Use, this selects the rows that Controllo_Day scans for the highest day
    ''' code.
    ''' </summary>
    Public X_Log_Num_Use As Integer
    Public X_Call_Use As String
    Public X_Ope_Use As String
    Public X_Gen_Use As String
    Public X_Country_Use As String
    Public X_Ema_Use As String
    Public X_Ema_Resp_Use As String
    Public X_Id_Use As Integer
    Public X_Year_Use As Integer
    Public X_Prog_Use As Integer
    Public X_Prog_Send As String
    Public X_Code_Prog_Use As String
    Public X_Cod_Use As String
    Public X_Cod_U_Desc As String
    Public X_Log_Name_Use As String
    Public X_Locat_Use As String
    Public X_Pun_Cod_Use As Integer
    Public X_Score_Log As String


    Public X_Comm_use As String
    Public X_Int_Use As Boolean
    ' Locator
    Public X_Longitu As String
    Public X_Latitud As String
    Public X_Longi_D As String
    Public X_Latit_D As String

    'Dati Log ATTIVO

    Public X_Agg_Disp_D As Boolean
    Public X_Agg_Disp_B As Boolean
    Public X_Agg_Disp_S As Boolean
    Public X_Agg_Disp_F As Boolean

    'Spec Day

    Public X_Spec_Day As Boolean = False
    Public X_Spec_Day_Cod As Integer = 0


    ''' <summary>
    ''' X_Utc_Now overwrites X_Year through X_Second together from a single UTC reading. X_Day_Num
    ''' is the day of the year, 1 to 366.
    ''' </summary>
    Public X_Year As Integer 'Data Utc Code
    Public X_Month As Integer
    Public X_Day As Integer
    Public X_Day_Num As Integer

    Public X_Ora As Integer
    Public X_Minut As Integer
    Public X_Second As Integer

    ''' <summary>
    ''' Each range array has three entries, indexes 0 to 2.
    ''' </summary>
    Public X_Range_S(0 To 2) As Integer
    Public X_Range_M(0 To 2) As Integer
    Public X_Range_H(0 To 2) As Integer
    Public X_Range_D(0 To 2) As Integer

    ''' <summary>
    ''' These are compact yyyyMMdd and HHmmss forms with no separators, so they sort as text in time
    ''' order.
    ''' </summary>
    Public X_Date_Code As String
    Public X_Time_Code As String

    ''' <summary>
    ''' These are the separated dd/MM/yyyy and HH:mm:ss forms, and HH:mm:ss is the format Code_Time
    ''' parses.
    ''' </summary>
    Public X_Time_Utc As String
    Public X_Data_Utc As String

    Public X_Q_Url As String = ""
    Public Xml_Error_Q As String = ""
    Public Xml_Mess_Q As String = ""
    Public Xml_Sess_Q As String = ""

    Public Xml_Error_H As String = ""
    Public Xml_Mess_H As String = ""
    Public Xml_Sess_H As String = ""

    'Qrz.Com Utenti

    Public X_Qrz_User As String = ""
    Public X_Qrz_Pwd As String = ""
    Public X_Qrz_is_Online As Boolean = False
    Public X_Qrz_Key As String = ""
    Public X_Err_Qrz As Boolean = False
    Public X_Err_St_Qrz As String = ""
    Public X_Qrz_Sc As String = "0"

    Public X_Ham_Sc As String = "0"
    Public X_H_Url As String = ""
    Public X_HamQ_User As String = ""
    Public X_HamQ_Pwd As String = ""
    Public X_HamQ_is_Online As Boolean = False
    Public X_HamQ_Key As String = ""
    Public X_HamQ_Qrz As Boolean = False
    Public X_Err_HamQ As Boolean = False
    Public X_Err_St_HamQ As String = ""

    Public X_Web_Client As WebClient
    Public X_Strm As Stream

    ''' <summary>
    ''' This array has 36 entries, indexes 0 to 35.
    ''' </summary>
    Public X_QH_Str(0 To 35) As String
    Public QRZ_Data As DataSet
    Public HAMQ_Data As DataSet

End Module

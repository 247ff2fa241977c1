<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Me.Pic_Sysarex = New System.Windows.Forms.PictureBox()
        Me.lbl_Titolo = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tst_Copy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tst_Extra_0 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Extra_1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Reg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Extra_2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tst_Extra_3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.men_St = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Exi = New System.Windows.Forms.ToolStripMenuItem()
        Me.Log_men_St = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Log = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Crea = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Gest = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Inv = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Mod_Log = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Exp = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Imp = New System.Windows.Forms.ToolStripMenuItem()
        Me.Opzioni_men_St = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lingua_men_St = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Ita = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Eng = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Fra = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Spa = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Ted = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Prefer = New System.Windows.Forms.ToolStripMenuItem()
        Me.Print_men_St = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Pr_Log = New System.Windows.Forms.ToolStripMenuItem()
        Me.Utilità_men_St = New System.Windows.Forms.ToolStripMenuItem()
        Me.Aggiornamenti_men_St = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Agg_A = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Agg_M = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Vers = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Back = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Rest = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Loc = New System.Windows.Forms.ToolStripMenuItem()
        Me.H_men_St = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Reg = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mst_Web = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tim_Clock = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_Gest = New System.Windows.Forms.Button()
        Me.Btn_Invia = New System.Windows.Forms.Button()
        Me.Btn_Nuovo = New System.Windows.Forms.Button()
        Me.Btn_Apri = New System.Windows.Forms.Button()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pic_Ste = New System.Windows.Forms.PictureBox()
        Me.Cms_Empty = New System.Windows.Forms.ContextMenuStrip(Me.components)
        CType(Me.Pic_Sysarex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.men_St.SuspendLayout()
        CType(Me.Pic_Ste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pic_Sysarex
        '
        Me.Pic_Sysarex.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Sysarex.Location = New System.Drawing.Point(146, 76)
        Me.Pic_Sysarex.Margin = New System.Windows.Forms.Padding(2)
        Me.Pic_Sysarex.Name = "Pic_Sysarex"
        Me.Pic_Sysarex.Size = New System.Drawing.Size(130, 169)
        Me.Pic_Sysarex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Sysarex.TabIndex = 4
        Me.Pic_Sysarex.TabStop = False
        '
        'lbl_Titolo
        '
        Me.lbl_Titolo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titolo.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titolo.ForeColor = System.Drawing.Color.Red
        Me.lbl_Titolo.Location = New System.Drawing.Point(9, 24)
        Me.lbl_Titolo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_Titolo.Name = "lbl_Titolo"
        Me.lbl_Titolo.Size = New System.Drawing.Size(400, 38)
        Me.lbl_Titolo.TabIndex = 10
        Me.lbl_Titolo.Text = "Award Sysarex Attivatori"
        Me.lbl_Titolo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(12, 12)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tst_Copy, Me.Tst_Extra_0, Me.tst_Extra_1, Me.tst_Reg, Me.tst_Extra_2, Me.Tst_Extra_3, Me.tst_Time})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 258)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(419, 25)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 12
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tst_Copy
        '
        Me.tst_Copy.BackColor = System.Drawing.Color.White
        Me.tst_Copy.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tst_Copy.ForeColor = System.Drawing.Color.Blue
        Me.tst_Copy.Margin = New System.Windows.Forms.Padding(0)
        Me.tst_Copy.Name = "tst_Copy"
        Me.tst_Copy.Size = New System.Drawing.Size(39, 25)
        Me.tst_Copy.Text = "Copy"
        Me.tst_Copy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tst_Extra_0
        '
        Me.Tst_Extra_0.AutoSize = False
        Me.Tst_Extra_0.Name = "Tst_Extra_0"
        Me.Tst_Extra_0.Size = New System.Drawing.Size(5, 20)
        '
        'tst_Extra_1
        '
        Me.tst_Extra_1.BackColor = System.Drawing.Color.White
        Me.tst_Extra_1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tst_Extra_1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tst_Extra_1.ForeColor = System.Drawing.Color.Blue
        Me.tst_Extra_1.Name = "tst_Extra_1"
        Me.tst_Extra_1.Size = New System.Drawing.Size(30, 20)
        Me.tst_Extra_1.Text = "Reg."
        '
        'tst_Reg
        '
        Me.tst_Reg.BackColor = System.Drawing.Color.White
        Me.tst_Reg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tst_Reg.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tst_Reg.ForeColor = System.Drawing.Color.Blue
        Me.tst_Reg.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tst_Reg.Margin = New System.Windows.Forms.Padding(0)
        Me.tst_Reg.Name = "tst_Reg"
        Me.tst_Reg.Size = New System.Drawing.Size(60, 25)
        Me.tst_Reg.Text = "Registrato"
        Me.tst_Reg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tst_Extra_2
        '
        Me.tst_Extra_2.AutoSize = False
        Me.tst_Extra_2.BackColor = System.Drawing.Color.White
        Me.tst_Extra_2.Name = "tst_Extra_2"
        Me.tst_Extra_2.Size = New System.Drawing.Size(5, 20)
        '
        'Tst_Extra_3
        '
        Me.Tst_Extra_3.Name = "Tst_Extra_3"
        Me.Tst_Extra_3.Size = New System.Drawing.Size(235, 20)
        Me.Tst_Extra_3.Spring = True
        '
        'tst_Time
        '
        Me.tst_Time.BackColor = System.Drawing.Color.White
        Me.tst_Time.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tst_Time.ForeColor = System.Drawing.Color.Blue
        Me.tst_Time.Margin = New System.Windows.Forms.Padding(0)
        Me.tst_Time.Name = "tst_Time"
        Me.tst_Time.Size = New System.Drawing.Size(34, 25)
        Me.tst_Time.Text = "Time"
        Me.tst_Time.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'men_St
        '
        Me.men_St.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.Log_men_St, Me.Opzioni_men_St, Me.Print_men_St, Me.Utilità_men_St, Me.H_men_St})
        Me.men_St.Location = New System.Drawing.Point(0, 0)
        Me.men_St.Name = "men_St"
        Me.men_St.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.men_St.Size = New System.Drawing.Size(419, 24)
        Me.men_St.TabIndex = 11
        Me.men_St.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mst_Exi})
        Me.FileToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'Mst_Exi
        '
        Me.Mst_Exi.Name = "Mst_Exi"
        Me.Mst_Exi.Size = New System.Drawing.Size(93, 22)
        Me.Mst_Exi.Text = "Exit"
        '
        'Log_men_St
        '
        Me.Log_men_St.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mst_Log, Me.Mst_Crea, Me.Mst_Gest, Me.Mst_Inv, Me.Mst_Mod_Log, Me.Mst_Exp, Me.Mst_Imp})
        Me.Log_men_St.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Log_men_St.Name = "Log_men_St"
        Me.Log_men_St.Size = New System.Drawing.Size(39, 20)
        Me.Log_men_St.Text = "Log"
        '
        'Mst_Log
        '
        Me.Mst_Log.Name = "Mst_Log"
        Me.Mst_Log.Size = New System.Drawing.Size(169, 22)
        Me.Mst_Log.Text = "Apri Log"
        '
        'Mst_Crea
        '
        Me.Mst_Crea.Name = "Mst_Crea"
        Me.Mst_Crea.Size = New System.Drawing.Size(169, 22)
        Me.Mst_Crea.Text = "Nuovo Log"
        '
        'Mst_Gest
        '
        Me.Mst_Gest.Name = "Mst_Gest"
        Me.Mst_Gest.Size = New System.Drawing.Size(169, 22)
        Me.Mst_Gest.Text = "Gestione Log"
        '
        'Mst_Inv
        '
        Me.Mst_Inv.Name = "Mst_Inv"
        Me.Mst_Inv.Size = New System.Drawing.Size(169, 22)
        Me.Mst_Inv.Text = "Invia Log"
        '
        'Mst_Mod_Log
        '
        Me.Mst_Mod_Log.Name = "Mst_Mod_Log"
        Me.Mst_Mod_Log.Size = New System.Drawing.Size(169, 22)
        Me.Mst_Mod_Log.Text = "Modifica Dati Log"
        '
        'Mst_Exp
        '
        Me.Mst_Exp.Name = "Mst_Exp"
        Me.Mst_Exp.Size = New System.Drawing.Size(169, 22)
        Me.Mst_Exp.Text = "Esporta Log"
        '
        'Mst_Imp
        '
        Me.Mst_Imp.Name = "Mst_Imp"
        Me.Mst_Imp.Size = New System.Drawing.Size(169, 22)
        Me.Mst_Imp.Text = "Importa Log"
        '
        'Opzioni_men_St
        '
        Me.Opzioni_men_St.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Lingua_men_St, Me.Mst_Prefer})
        Me.Opzioni_men_St.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opzioni_men_St.Name = "Opzioni_men_St"
        Me.Opzioni_men_St.Size = New System.Drawing.Size(61, 20)
        Me.Opzioni_men_St.Text = "Opzioni"
        '
        'Lingua_men_St
        '
        Me.Lingua_men_St.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mst_Ita, Me.Mst_Eng, Me.Mst_Fra, Me.Mst_Spa, Me.Mst_Ted})
        Me.Lingua_men_St.Name = "Lingua_men_St"
        Me.Lingua_men_St.Size = New System.Drawing.Size(130, 22)
        Me.Lingua_men_St.Text = "Lingua"
        '
        'Mst_Ita
        '
        Me.Mst_Ita.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Mst_Ita.Name = "Mst_Ita"
        Me.Mst_Ita.Size = New System.Drawing.Size(125, 22)
        Me.Mst_Ita.Text = "Italiano"
        '
        'Mst_Eng
        '
        Me.Mst_Eng.Name = "Mst_Eng"
        Me.Mst_Eng.Size = New System.Drawing.Size(125, 22)
        Me.Mst_Eng.Text = "Inglese"
        '
        'Mst_Fra
        '
        Me.Mst_Fra.Name = "Mst_Fra"
        Me.Mst_Fra.Size = New System.Drawing.Size(125, 22)
        Me.Mst_Fra.Text = "Francese"
        '
        'Mst_Spa
        '
        Me.Mst_Spa.Name = "Mst_Spa"
        Me.Mst_Spa.Size = New System.Drawing.Size(125, 22)
        Me.Mst_Spa.Text = "Spagnolo"
        '
        'Mst_Ted
        '
        Me.Mst_Ted.Name = "Mst_Ted"
        Me.Mst_Ted.Size = New System.Drawing.Size(125, 22)
        Me.Mst_Ted.Text = "Tedesco"
        '
        'Mst_Prefer
        '
        Me.Mst_Prefer.Name = "Mst_Prefer"
        Me.Mst_Prefer.Size = New System.Drawing.Size(130, 22)
        Me.Mst_Prefer.Text = "Preferenze"
        '
        'Print_men_St
        '
        Me.Print_men_St.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mst_Pr_Log})
        Me.Print_men_St.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_men_St.Name = "Print_men_St"
        Me.Print_men_St.Size = New System.Drawing.Size(60, 20)
        Me.Print_men_St.Text = "Stampe"
        '
        'Mst_Pr_Log
        '
        Me.Mst_Pr_Log.Name = "Mst_Pr_Log"
        Me.Mst_Pr_Log.Size = New System.Drawing.Size(94, 22)
        Me.Mst_Pr_Log.Text = "Log"
        '
        'Utilità_men_St
        '
        Me.Utilità_men_St.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Aggiornamenti_men_St, Me.Mst_Back, Me.Mst_Rest, Me.Mst_Loc})
        Me.Utilità_men_St.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Utilità_men_St.Name = "Utilità_men_St"
        Me.Utilità_men_St.Size = New System.Drawing.Size(50, 20)
        Me.Utilità_men_St.Text = "Utilità"
        '
        'Aggiornamenti_men_St
        '
        Me.Aggiornamenti_men_St.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mst_Agg_A, Me.Mst_Agg_M, Me.Mst_Vers})
        Me.Aggiornamenti_men_St.Name = "Aggiornamenti_men_St"
        Me.Aggiornamenti_men_St.Size = New System.Drawing.Size(154, 22)
        Me.Aggiornamenti_men_St.Text = "Aggiornamenti"
        '
        'Mst_Agg_A
        '
        Me.Mst_Agg_A.Name = "Mst_Agg_A"
        Me.Mst_Agg_A.Size = New System.Drawing.Size(171, 22)
        Me.Mst_Agg_A.Text = "Automatici"
        '
        'Mst_Agg_M
        '
        Me.Mst_Agg_M.Name = "Mst_Agg_M"
        Me.Mst_Agg_M.Size = New System.Drawing.Size(171, 22)
        Me.Mst_Agg_M.Text = "Manuali"
        Me.Mst_Agg_M.Visible = False
        '
        'Mst_Vers
        '
        Me.Mst_Vers.Name = "Mst_Vers"
        Me.Mst_Vers.Size = New System.Drawing.Size(171, 22)
        Me.Mst_Vers.Text = "Controllo Versione"
        '
        'Mst_Back
        '
        Me.Mst_Back.Name = "Mst_Back"
        Me.Mst_Back.Size = New System.Drawing.Size(154, 22)
        Me.Mst_Back.Text = "Backup"
        '
        'Mst_Rest
        '
        Me.Mst_Rest.Name = "Mst_Rest"
        Me.Mst_Rest.Size = New System.Drawing.Size(154, 22)
        Me.Mst_Rest.Text = "Restore"
        '
        'Mst_Loc
        '
        Me.Mst_Loc.Name = "Mst_Loc"
        Me.Mst_Loc.Size = New System.Drawing.Size(154, 22)
        Me.Mst_Loc.Text = "wwl Locator"
        '
        'H_men_St
        '
        Me.H_men_St.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mst_Help, Me.Mst_Info, Me.Mst_Reg, Me.Mst_Web})
        Me.H_men_St.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_men_St.Name = "H_men_St"
        Me.H_men_St.Size = New System.Drawing.Size(24, 20)
        Me.H_men_St.Text = "?"
        '
        'Mst_Help
        '
        Me.Mst_Help.Name = "Mst_Help"
        Me.Mst_Help.Size = New System.Drawing.Size(145, 22)
        Me.Mst_Help.Text = "Help"
        '
        'Mst_Info
        '
        Me.Mst_Info.Name = "Mst_Info"
        Me.Mst_Info.Size = New System.Drawing.Size(145, 22)
        Me.Mst_Info.Text = "Info"
        '
        'Mst_Reg
        '
        Me.Mst_Reg.Name = "Mst_Reg"
        Me.Mst_Reg.Size = New System.Drawing.Size(145, 22)
        Me.Mst_Reg.Text = "Regolamento"
        '
        'Mst_Web
        '
        Me.Mst_Web.Name = "Mst_Web"
        Me.Mst_Web.Size = New System.Drawing.Size(145, 22)
        Me.Mst_Web.Text = "www.Weltalio"
        '
        'Tim_Clock
        '
        Me.Tim_Clock.Interval = 500
        '
        'Btn_Gest
        '
        Me.Btn_Gest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Gest.Location = New System.Drawing.Point(9, 162)
        Me.Btn_Gest.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Gest.Name = "Btn_Gest"
        Me.Btn_Gest.Size = New System.Drawing.Size(120, 40)
        Me.Btn_Gest.TabIndex = 42
        Me.Btn_Gest.Text = "Gestione"
        Me.Btn_Gest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Gest.UseVisualStyleBackColor = True
        '
        'Btn_Invia
        '
        Me.Btn_Invia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Invia.Location = New System.Drawing.Point(9, 205)
        Me.Btn_Invia.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Invia.Name = "Btn_Invia"
        Me.Btn_Invia.Size = New System.Drawing.Size(120, 40)
        Me.Btn_Invia.TabIndex = 43
        Me.Btn_Invia.Text = "Invia"
        Me.Btn_Invia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Invia.UseVisualStyleBackColor = True
        '
        'Btn_Nuovo
        '
        Me.Btn_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Nuovo.Location = New System.Drawing.Point(9, 119)
        Me.Btn_Nuovo.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Nuovo.Name = "Btn_Nuovo"
        Me.Btn_Nuovo.Size = New System.Drawing.Size(120, 40)
        Me.Btn_Nuovo.TabIndex = 41
        Me.Btn_Nuovo.Text = "Crea"
        Me.Btn_Nuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Nuovo.UseVisualStyleBackColor = True
        '
        'Btn_Apri
        '
        Me.Btn_Apri.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Apri.Location = New System.Drawing.Point(9, 76)
        Me.Btn_Apri.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Apri.Name = "Btn_Apri"
        Me.Btn_Apri.Size = New System.Drawing.Size(120, 40)
        Me.Btn_Apri.TabIndex = 40
        Me.Btn_Apri.Text = "Apri"
        Me.Btn_Apri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Apri.UseVisualStyleBackColor = True
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Exit.Location = New System.Drawing.Point(289, 205)
        Me.Btn_Exit.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(120, 40)
        Me.Btn_Exit.TabIndex = 44
        Me.Btn_Exit.Text = "Uscita"
        Me.Btn_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(57, 62)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 16)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "LOG"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pic_Ste
        '
        Me.Pic_Ste.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Ste.Location = New System.Drawing.Point(314, 76)
        Me.Pic_Ste.Margin = New System.Windows.Forms.Padding(2)
        Me.Pic_Ste.Name = "Pic_Ste"
        Me.Pic_Ste.Size = New System.Drawing.Size(73, 106)
        Me.Pic_Ste.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Ste.TabIndex = 46
        Me.Pic_Ste.TabStop = False
        '
        'Cms_Empty
        '
        Me.Cms_Empty.Name = "Cms_Empty"
        Me.Cms_Empty.Size = New System.Drawing.Size(61, 4)
        '
        'Frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 283)
        Me.ContextMenuStrip = Me.Cms_Empty
        Me.Controls.Add(Me.Btn_Apri)
        Me.Controls.Add(Me.Pic_Ste)
        Me.Controls.Add(Me.lbl_Titolo)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Btn_Gest)
        Me.Controls.Add(Me.Btn_Invia)
        Me.Controls.Add(Me.Btn_Nuovo)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.men_St)
        Me.Controls.Add(Me.Pic_Sysarex)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "Frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "se"
        CType(Me.Pic_Sysarex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.men_St.ResumeLayout(False)
        Me.men_St.PerformLayout()
        CType(Me.Pic_Ste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pic_Sysarex As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Titolo As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tst_Copy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tst_Extra_1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tst_Reg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tst_Extra_2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tst_Time As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents men_St As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Exi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Log_men_St As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Log As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Crea As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Gest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Inv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Mod_Log As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Exp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Imp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Print_men_St As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Pr_Log As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Utilità_men_St As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Aggiornamenti_men_St As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Agg_A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Back As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Rest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Opzioni_men_St As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lingua_men_St As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Ita As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Eng As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Prefer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H_men_St As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Reg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Web As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tim_Clock As System.Windows.Forms.Timer
    Friend WithEvents Btn_Gest As System.Windows.Forms.Button
    Friend WithEvents Btn_Invia As System.Windows.Forms.Button
    Friend WithEvents Btn_Nuovo As System.Windows.Forms.Button
    Friend WithEvents Btn_Apri As System.Windows.Forms.Button
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Tst_Extra_0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Mst_Agg_M As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Vers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Fra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Spa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mst_Ted As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Pic_Ste As System.Windows.Forms.PictureBox
    Friend WithEvents Mst_Loc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tst_Extra_3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Cms_Empty As System.Windows.Forms.ContextMenuStrip
End Class

Partial Class Frm_Log_Att
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Log_Att))
        Me.lbl_Titolo = New System.Windows.Forms.Label()
        Me.Dgv_Log_A = New System.Windows.Forms.DataGridView()
        Me.chk_Jol = New System.Windows.Forms.CheckBox()
        Me.lbl_Time = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_Banda = New System.Windows.Forms.ComboBox()
        Me.cmb_Mod = New System.Windows.Forms.ComboBox()
        Me.lbl_Mod = New System.Windows.Forms.Label()
        Me.lbl_Band = New System.Windows.Forms.Label()
        Me.lbl_Pro = New System.Windows.Forms.Label()
        Me.lbl_Prg = New System.Windows.Forms.Label()
        Me.lbl_Pun = New System.Windows.Forms.Label()
        Me.Lbl_Coll = New System.Windows.Forms.Label()
        Me.Pic_J = New System.Windows.Forms.PictureBox()
        Me.lbl_Qso_Val = New System.Windows.Forms.Label()
        Me.lbl_Tit_Scor = New System.Windows.Forms.Label()
        Me.lbl_P = New System.Windows.Forms.Label()
        Me.btn_Date_A = New System.Windows.Forms.Button()
        Me.lbl_Avvisa = New System.Windows.Forms.Label()
        Me.Dtp_Data_L = New System.Windows.Forms.DateTimePicker()
        Me.Dgv_Time_H = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lbl_H_L = New System.Windows.Forms.Label()
        Me.btn_Vedi_Q = New System.Windows.Forms.Button()
        Me.btn_Ham = New System.Windows.Forms.Button()
        Me.btn_Fin = New System.Windows.Forms.Button()
        Me.btn_Clea = New System.Windows.Forms.Button()
        Me.btn_Qrz = New System.Windows.Forms.Button()
        Me.btn_fine = New System.Windows.Forms.Button()
        Me.btn_Sav = New System.Windows.Forms.Button()
        Me.Btn_Modi = New System.Windows.Forms.Button()
        Me.Btn_Del_Last = New System.Windows.Forms.Button()
        Me.Btn_Date_M = New System.Windows.Forms.Button()
        Me.Lbl_M_L = New System.Windows.Forms.Label()
        Me.Lbl_S_L = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Dgv_Time_M = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pan_Time_C = New System.Windows.Forms.Panel()
        Me.lbl_Cal = New System.Windows.Forms.Label()
        Me.txt_Rice = New System.Windows.Forms.TextBox()
        Me.lbl_Tit_Coun = New System.Windows.Forms.Label()
        Me.lbl_Oy = New System.Windows.Forms.Label()
        Me.lbl_Ope = New System.Windows.Forms.Label()
        Me.txt_FM = New System.Windows.Forms.TextBox()
        Me.txt_Oper = New System.Windows.Forms.TextBox()
        Me.lbl_Comm = New System.Windows.Forms.Label()
        Me.txt_Qth = New System.Windows.Forms.TextBox()
        Me.txt_Comm = New System.Windows.Forms.TextBox()
        Me.lbl_Qth = New System.Windows.Forms.Label()
        Me.Pic_Flag_Qso = New System.Windows.Forms.PictureBox()
        Me.Pic_Flag_Att = New System.Windows.Forms.PictureBox()
        Me.sts_Log = New System.Windows.Forms.StatusStrip()
        Me.Sts_Sp_01 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Qrg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Q_Val = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Tcl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Clt_Des = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Sp_02 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Sp_05 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsm_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Esci = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Uti = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tsm_Back = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tsm_Sugg_Call = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tsm_Agg = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tsm_Guida_Ind = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tsm_Guida = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Inf = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tsm_Regol = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Ann = New System.Windows.Forms.Button()
        Me.Lbl_Call = New System.Windows.Forms.Label()
        Me.Btn_Insert = New System.Windows.Forms.Button()
        Me.Lbl_Flag = New System.Windows.Forms.Label()
        Me.Txt_Locat = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_Qrg_K = New System.Windows.Forms.TextBox()
        Me.Pic_Spday = New System.Windows.Forms.PictureBox()
        Me.Lbl_Spd = New System.Windows.Forms.Label()
        Me.Dgv_Nomi = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_Annul = New System.Windows.Forms.TextBox()
        Me.Txt_Note = New System.Windows.Forms.TextBox()
        Me.Lbl_Not = New System.Windows.Forms.Label()
        Me.Lbl_Id = New System.Windows.Forms.Label()
        Me.Cmb_Coun = New System.Windows.Forms.ComboBox()
        Me.Txt_Cit = New System.Windows.Forms.TextBox()
        Me.Lbl_Cit = New System.Windows.Forms.Label()
        Me.Txt_Stat = New System.Windows.Forms.TextBox()
        Me.Lbl_St = New System.Windows.Forms.Label()
        Me.Lbl_Day = New System.Windows.Forms.Label()
        Me.Lbl_D = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Tim_Rit = New System.Windows.Forms.Timer(Me.components)
        Me.tim_A_Qrz = New System.Windows.Forms.Timer(Me.components)
        Me.tim_A_Ham = New System.Windows.Forms.Timer(Me.components)
        Me.Tim_Rit1 = New System.Windows.Forms.Timer(Me.components)
        Me.Tim_Rit2 = New System.Windows.Forms.Timer(Me.components)
        Me.Lbl_Ema = New System.Windows.Forms.Label()
        Me.Lbl_Cap = New System.Windows.Forms.Label()
        Me.Lbl_Ci = New System.Windows.Forms.Label()
        Me.Lbl_Pvs = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Tim_Rit3 = New System.Windows.Forms.Timer(Me.components)
        Me.Cmb_Mhz = New System.Windows.Forms.ComboBox()
        Me.Dgv_Time_S = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lbl_Qrb = New System.Windows.Forms.Label()
        Me.Lbl_Az = New System.Windows.Forms.Label()
        Me.Lbl_Dxcc_Cod = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lbl_Cqz = New System.Windows.Forms.Label()
        Me.Lbl_Itz = New System.Windows.Forms.Label()
        Me.Lbl_Region = New System.Windows.Forms.Label()
        Me.Lbl_Tcod_Ou = New System.Windows.Forms.Label()
        Me.Lbl_Tcod_In = New System.Windows.Forms.Label()
        Me.Lbl_Com = New System.Windows.Forms.Label()
        Me.lbl_Scor = New System.Windows.Forms.Label()
        Me.Lbl_Ann = New System.Windows.Forms.Label()
        Me.Lbl_An = New System.Windows.Forms.Label()
        Me.Tim_Log_W = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Dgv_Log_A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_J, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Time_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Time_M, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Time_C.SuspendLayout()
        CType(Me.Pic_Flag_Qso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Flag_Att, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sts_Log.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Pic_Spday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Nomi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Time_S, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_Titolo
        '
        Me.lbl_Titolo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titolo.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titolo.ForeColor = System.Drawing.Color.Red
        Me.lbl_Titolo.Location = New System.Drawing.Point(86, 27)
        Me.lbl_Titolo.Name = "lbl_Titolo"
        Me.lbl_Titolo.Size = New System.Drawing.Size(537, 40)
        Me.lbl_Titolo.TabIndex = 11
        Me.lbl_Titolo.Text = "Log Attivatore di : "
        Me.lbl_Titolo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Dgv_Log_A
        '
        Me.Dgv_Log_A.AllowUserToAddRows = False
        Me.Dgv_Log_A.AllowUserToDeleteRows = False
        Me.Dgv_Log_A.AllowUserToResizeColumns = False
        Me.Dgv_Log_A.AllowUserToResizeRows = False
        Me.Dgv_Log_A.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dgv_Log_A.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Log_A.Location = New System.Drawing.Point(7, 69)
        Me.Dgv_Log_A.Name = "Dgv_Log_A"
        Me.Dgv_Log_A.ReadOnly = True
        Me.Dgv_Log_A.RowHeadersWidth = 25
        Me.Dgv_Log_A.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Log_A.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgv_Log_A.Size = New System.Drawing.Size(690, 173)
        Me.Dgv_Log_A.TabIndex = 59
        '
        'chk_Jol
        '
        Me.chk_Jol.AutoSize = True
        Me.chk_Jol.BackColor = System.Drawing.Color.Transparent
        Me.chk_Jol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Jol.Location = New System.Drawing.Point(562, 42)
        Me.chk_Jol.Name = "chk_Jol"
        Me.chk_Jol.Size = New System.Drawing.Size(51, 18)
        Me.chk_Jol.TabIndex = 134
        Me.chk_Jol.Text = "Jolly"
        Me.chk_Jol.UseVisualStyleBackColor = False
        Me.chk_Jol.Visible = False
        '
        'lbl_Time
        '
        Me.lbl_Time.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Time.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Time.Location = New System.Drawing.Point(420, 294)
        Me.lbl_Time.Name = "lbl_Time"
        Me.lbl_Time.Size = New System.Drawing.Size(234, 16)
        Me.lbl_Time.TabIndex = 151
        Me.lbl_Time.Text = "Date and Time Utc"
        Me.lbl_Time.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(355, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 14)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "Qrg Rtx"
        '
        'cmb_Banda
        '
        Me.cmb_Banda.BackColor = System.Drawing.SystemColors.Window
        Me.cmb_Banda.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Banda.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Banda.FormattingEnabled = True
        Me.cmb_Banda.Location = New System.Drawing.Point(264, 265)
        Me.cmb_Banda.Name = "cmb_Banda"
        Me.cmb_Banda.Size = New System.Drawing.Size(67, 24)
        Me.cmb_Banda.TabIndex = 136
        Me.cmb_Banda.Text = "Band"
        '
        'cmb_Mod
        '
        Me.cmb_Mod.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Mod.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Mod.FormattingEnabled = True
        Me.cmb_Mod.Location = New System.Drawing.Point(419, 265)
        Me.cmb_Mod.Name = "cmb_Mod"
        Me.cmb_Mod.Size = New System.Drawing.Size(61, 24)
        Me.cmb_Mod.TabIndex = 135
        Me.cmb_Mod.Text = "Mode"
        '
        'lbl_Mod
        '
        Me.lbl_Mod.AutoSize = True
        Me.lbl_Mod.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Mod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mod.Location = New System.Drawing.Point(427, 249)
        Me.lbl_Mod.Name = "lbl_Mod"
        Me.lbl_Mod.Size = New System.Drawing.Size(38, 14)
        Me.lbl_Mod.TabIndex = 146
        Me.lbl_Mod.Text = "Modo"
        '
        'lbl_Band
        '
        Me.lbl_Band.AutoSize = True
        Me.lbl_Band.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Band.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Band.Location = New System.Drawing.Point(276, 248)
        Me.lbl_Band.Name = "lbl_Band"
        Me.lbl_Band.Size = New System.Drawing.Size(40, 14)
        Me.lbl_Band.TabIndex = 145
        Me.lbl_Band.Text = "Banda"
        '
        'lbl_Pro
        '
        Me.lbl_Pro.BackColor = System.Drawing.Color.White
        Me.lbl_Pro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Pro.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pro.ForeColor = System.Drawing.Color.Red
        Me.lbl_Pro.Location = New System.Drawing.Point(7, 260)
        Me.lbl_Pro.Name = "lbl_Pro"
        Me.lbl_Pro.Size = New System.Drawing.Size(60, 26)
        Me.lbl_Pro.TabIndex = 132
        Me.lbl_Pro.Text = "0"
        Me.lbl_Pro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Prg
        '
        Me.lbl_Prg.AutoSize = True
        Me.lbl_Prg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Prg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prg.Location = New System.Drawing.Point(5, 245)
        Me.lbl_Prg.Name = "lbl_Prg"
        Me.lbl_Prg.Size = New System.Drawing.Size(75, 14)
        Me.lbl_Prg.TabIndex = 133
        Me.lbl_Prg.Text = "Progressivo"
        '
        'lbl_Pun
        '
        Me.lbl_Pun.BackColor = System.Drawing.Color.White
        Me.lbl_Pun.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Pun.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pun.ForeColor = System.Drawing.Color.Red
        Me.lbl_Pun.Location = New System.Drawing.Point(490, 265)
        Me.lbl_Pun.Name = "lbl_Pun"
        Me.lbl_Pun.Size = New System.Drawing.Size(30, 22)
        Me.lbl_Pun.TabIndex = 137
        Me.lbl_Pun.Text = "0"
        Me.lbl_Pun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Coll
        '
        Me.Lbl_Coll.BackColor = System.Drawing.Color.White
        Me.Lbl_Coll.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Coll.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Coll.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Coll.Location = New System.Drawing.Point(589, 265)
        Me.Lbl_Coll.Name = "Lbl_Coll"
        Me.Lbl_Coll.Size = New System.Drawing.Size(48, 22)
        Me.Lbl_Coll.TabIndex = 141
        Me.Lbl_Coll.Text = "0"
        Me.Lbl_Coll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pic_J
        '
        Me.Pic_J.BackColor = System.Drawing.Color.Transparent
        Me.Pic_J.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_J.Location = New System.Drawing.Point(525, 33)
        Me.Pic_J.Name = "Pic_J"
        Me.Pic_J.Size = New System.Drawing.Size(30, 30)
        Me.Pic_J.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_J.TabIndex = 143
        Me.Pic_J.TabStop = False
        Me.Pic_J.Visible = False
        '
        'lbl_Qso_Val
        '
        Me.lbl_Qso_Val.AutoSize = True
        Me.lbl_Qso_Val.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Qso_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qso_Val.Location = New System.Drawing.Point(589, 249)
        Me.lbl_Qso_Val.Name = "lbl_Qso_Val"
        Me.lbl_Qso_Val.Size = New System.Drawing.Size(52, 14)
        Me.lbl_Qso_Val.TabIndex = 142
        Me.lbl_Qso_Val.Text = "Qso Tot."
        '
        'lbl_Tit_Scor
        '
        Me.lbl_Tit_Scor.AutoSize = True
        Me.lbl_Tit_Scor.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Scor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Scor.Location = New System.Drawing.Point(650, 248)
        Me.lbl_Tit_Scor.Name = "lbl_Tit_Scor"
        Me.lbl_Tit_Scor.Size = New System.Drawing.Size(39, 14)
        Me.lbl_Tit_Scor.TabIndex = 140
        Me.lbl_Tit_Scor.Text = "Score"
        '
        'lbl_P
        '
        Me.lbl_P.AutoSize = True
        Me.lbl_P.BackColor = System.Drawing.Color.Transparent
        Me.lbl_P.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_P.Location = New System.Drawing.Point(476, 249)
        Me.lbl_P.Name = "lbl_P"
        Me.lbl_P.Size = New System.Drawing.Size(60, 14)
        Me.lbl_P.TabIndex = 139
        Me.lbl_P.Text = "Punti Qso"
        Me.lbl_P.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Date_A
        '
        Me.btn_Date_A.BackColor = System.Drawing.Color.Lime
        Me.btn_Date_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Date_A.Location = New System.Drawing.Point(513, 312)
        Me.btn_Date_A.Name = "btn_Date_A"
        Me.btn_Date_A.Size = New System.Drawing.Size(25, 23)
        Me.btn_Date_A.TabIndex = 154
        Me.btn_Date_A.Text = "A"
        Me.btn_Date_A.UseVisualStyleBackColor = False
        '
        'lbl_Avvisa
        '
        Me.lbl_Avvisa.BackColor = System.Drawing.Color.White
        Me.lbl_Avvisa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avvisa.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avvisa.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avvisa.Location = New System.Drawing.Point(7, 296)
        Me.lbl_Avvisa.Name = "lbl_Avvisa"
        Me.lbl_Avvisa.Size = New System.Drawing.Size(406, 36)
        Me.lbl_Avvisa.TabIndex = 152
        Me.lbl_Avvisa.Text = "Avvisi"
        Me.lbl_Avvisa.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Dtp_Data_L
        '
        Me.Dtp_Data_L.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_L.CalendarForeColor = System.Drawing.Color.Red
        Me.Dtp_Data_L.CalendarMonthBackground = System.Drawing.Color.Cyan
        Me.Dtp_Data_L.CalendarTitleForeColor = System.Drawing.Color.Blue
        Me.Dtp_Data_L.CustomFormat = "dd/MM/yyyy"
        Me.Dtp_Data_L.Enabled = False
        Me.Dtp_Data_L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_L.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Data_L.Location = New System.Drawing.Point(422, 311)
        Me.Dtp_Data_L.MinDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.Dtp_Data_L.Name = "Dtp_Data_L"
        Me.Dtp_Data_L.Size = New System.Drawing.Size(88, 21)
        Me.Dtp_Data_L.TabIndex = 153
        '
        'Dgv_Time_H
        '
        Me.Dgv_Time_H.AllowUserToAddRows = False
        Me.Dgv_Time_H.AllowUserToDeleteRows = False
        Me.Dgv_Time_H.AllowUserToResizeColumns = False
        Me.Dgv_Time_H.AllowUserToResizeRows = False
        Me.Dgv_Time_H.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dgv_Time_H.ColumnHeadersHeight = 20
        Me.Dgv_Time_H.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Time_H.ColumnHeadersVisible = False
        Me.Dgv_Time_H.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.Dgv_Time_H.Location = New System.Drawing.Point(501, 72)
        Me.Dgv_Time_H.MultiSelect = False
        Me.Dgv_Time_H.Name = "Dgv_Time_H"
        Me.Dgv_Time_H.ReadOnly = True
        Me.Dgv_Time_H.RowHeadersVisible = False
        Me.Dgv_Time_H.RowHeadersWidth = 25
        Me.Dgv_Time_H.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Time_H.RowTemplate.Height = 14
        Me.Dgv_Time_H.RowTemplate.ReadOnly = True
        Me.Dgv_Time_H.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv_Time_H.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Dgv_Time_H.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dgv_Time_H.Size = New System.Drawing.Size(48, 170)
        Me.Dgv_Time_H.TabIndex = 185
        Me.Dgv_Time_H.Visible = False
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Blue
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column1.HeaderText = "h0"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.Width = 25
        '
        'Column2
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Blue
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column2.HeaderText = "h1"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 25
        '
        'Lbl_H_L
        '
        Me.Lbl_H_L.BackColor = System.Drawing.Color.White
        Me.Lbl_H_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_H_L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_H_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_H_L.Location = New System.Drawing.Point(5, 3)
        Me.Lbl_H_L.Name = "Lbl_H_L"
        Me.Lbl_H_L.Size = New System.Drawing.Size(27, 20)
        Me.Lbl_H_L.TabIndex = 188
        Me.Lbl_H_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Vedi_Q
        '
        Me.btn_Vedi_Q.BackColor = System.Drawing.Color.White
        Me.btn_Vedi_Q.Enabled = False
        Me.btn_Vedi_Q.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Vedi_Q.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Vedi_Q.Location = New System.Drawing.Point(361, 459)
        Me.btn_Vedi_Q.Name = "btn_Vedi_Q"
        Me.btn_Vedi_Q.Size = New System.Drawing.Size(52, 51)
        Me.btn_Vedi_Q.TabIndex = 194
        Me.btn_Vedi_Q.Text = "Qso"
        Me.btn_Vedi_Q.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Vedi_Q.UseVisualStyleBackColor = False
        '
        'btn_Ham
        '
        Me.btn_Ham.BackColor = System.Drawing.Color.Red
        Me.btn_Ham.Enabled = False
        Me.btn_Ham.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Ham.ForeColor = System.Drawing.Color.Black
        Me.btn_Ham.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Ham.Location = New System.Drawing.Point(250, 484)
        Me.btn_Ham.Name = "btn_Ham"
        Me.btn_Ham.Size = New System.Drawing.Size(51, 25)
        Me.btn_Ham.TabIndex = 197
        Me.btn_Ham.Text = "Ham"
        Me.btn_Ham.UseVisualStyleBackColor = False
        '
        'btn_Fin
        '
        Me.btn_Fin.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Fin.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Fin.Location = New System.Drawing.Point(152, 479)
        Me.btn_Fin.Name = "btn_Fin"
        Me.btn_Fin.Size = New System.Drawing.Size(29, 31)
        Me.btn_Fin.TabIndex = 190
        Me.btn_Fin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Fin.UseVisualStyleBackColor = True
        '
        'btn_Clea
        '
        Me.btn_Clea.BackColor = System.Drawing.Color.White
        Me.btn_Clea.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clea.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clea.Location = New System.Drawing.Point(593, 459)
        Me.btn_Clea.Name = "btn_Clea"
        Me.btn_Clea.Size = New System.Drawing.Size(52, 51)
        Me.btn_Clea.TabIndex = 193
        Me.btn_Clea.Text = "Pulisci"
        Me.btn_Clea.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clea.UseVisualStyleBackColor = False
        '
        'btn_Qrz
        '
        Me.btn_Qrz.BackColor = System.Drawing.Color.Red
        Me.btn_Qrz.Enabled = False
        Me.btn_Qrz.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Qrz.ForeColor = System.Drawing.Color.Black
        Me.btn_Qrz.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Qrz.Location = New System.Drawing.Point(250, 459)
        Me.btn_Qrz.Name = "btn_Qrz"
        Me.btn_Qrz.Size = New System.Drawing.Size(51, 25)
        Me.btn_Qrz.TabIndex = 195
        Me.btn_Qrz.Text = "Qrz"
        Me.btn_Qrz.UseVisualStyleBackColor = False
        '
        'btn_fine
        '
        Me.btn_fine.BackColor = System.Drawing.Color.White
        Me.btn_fine.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_fine.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_fine.Location = New System.Drawing.Point(649, 459)
        Me.btn_fine.Name = "btn_fine"
        Me.btn_fine.Size = New System.Drawing.Size(52, 51)
        Me.btn_fine.TabIndex = 189
        Me.btn_fine.Text = "Exit"
        Me.btn_fine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_fine.UseVisualStyleBackColor = False
        '
        'btn_Sav
        '
        Me.btn_Sav.BackColor = System.Drawing.Color.White
        Me.btn_Sav.Enabled = False
        Me.btn_Sav.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sav.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sav.Location = New System.Drawing.Point(534, 459)
        Me.btn_Sav.Name = "btn_Sav"
        Me.btn_Sav.Size = New System.Drawing.Size(52, 51)
        Me.btn_Sav.TabIndex = 191
        Me.btn_Sav.Text = "Salva"
        Me.btn_Sav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav.UseVisualStyleBackColor = False
        '
        'Btn_Modi
        '
        Me.Btn_Modi.BackColor = System.Drawing.Color.White
        Me.Btn_Modi.Enabled = False
        Me.Btn_Modi.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Modi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Modi.Location = New System.Drawing.Point(475, 459)
        Me.Btn_Modi.Name = "Btn_Modi"
        Me.Btn_Modi.Size = New System.Drawing.Size(52, 51)
        Me.Btn_Modi.TabIndex = 192
        Me.Btn_Modi.Text = "Modifica"
        Me.Btn_Modi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Modi.UseVisualStyleBackColor = False
        '
        'Btn_Del_Last
        '
        Me.Btn_Del_Last.BackColor = System.Drawing.Color.White
        Me.Btn_Del_Last.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Del_Last.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Del_Last.Location = New System.Drawing.Point(418, 459)
        Me.Btn_Del_Last.Name = "Btn_Del_Last"
        Me.Btn_Del_Last.Size = New System.Drawing.Size(52, 51)
        Me.Btn_Del_Last.TabIndex = 199
        Me.Btn_Del_Last.Text = "Elimina"
        Me.Btn_Del_Last.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Del_Last.UseVisualStyleBackColor = False
        Me.Btn_Del_Last.Visible = False
        '
        'Btn_Date_M
        '
        Me.Btn_Date_M.BackColor = System.Drawing.Color.Red
        Me.Btn_Date_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Date_M.Location = New System.Drawing.Point(513, 311)
        Me.Btn_Date_M.Name = "Btn_Date_M"
        Me.Btn_Date_M.Size = New System.Drawing.Size(25, 23)
        Me.Btn_Date_M.TabIndex = 200
        Me.Btn_Date_M.Text = "M"
        Me.Btn_Date_M.UseVisualStyleBackColor = False
        Me.Btn_Date_M.Visible = False
        '
        'Lbl_M_L
        '
        Me.Lbl_M_L.BackColor = System.Drawing.Color.White
        Me.Lbl_M_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_M_L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_M_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_M_L.Location = New System.Drawing.Point(38, 3)
        Me.Lbl_M_L.Name = "Lbl_M_L"
        Me.Lbl_M_L.Size = New System.Drawing.Size(27, 20)
        Me.Lbl_M_L.TabIndex = 202
        Me.Lbl_M_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_S_L
        '
        Me.Lbl_S_L.BackColor = System.Drawing.Color.White
        Me.Lbl_S_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_S_L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_S_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_S_L.Location = New System.Drawing.Point(74, 3)
        Me.Lbl_S_L.Name = "Lbl_S_L"
        Me.Lbl_S_L.Size = New System.Drawing.Size(27, 20)
        Me.Lbl_S_L.TabIndex = 203
        Me.Lbl_S_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(30, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 20)
        Me.Label3.TabIndex = 204
        Me.Label3.Text = ":"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(64, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 20)
        Me.Label4.TabIndex = 205
        Me.Label4.Text = ":"
        '
        'Dgv_Time_M
        '
        Me.Dgv_Time_M.AllowUserToAddRows = False
        Me.Dgv_Time_M.AllowUserToDeleteRows = False
        Me.Dgv_Time_M.AllowUserToResizeColumns = False
        Me.Dgv_Time_M.AllowUserToResizeRows = False
        Me.Dgv_Time_M.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dgv_Time_M.ColumnHeadersHeight = 20
        Me.Dgv_Time_M.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Time_M.ColumnHeadersVisible = False
        Me.Dgv_Time_M.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.Dgv_Time_M.Location = New System.Drawing.Point(328, 72)
        Me.Dgv_Time_M.MultiSelect = False
        Me.Dgv_Time_M.Name = "Dgv_Time_M"
        Me.Dgv_Time_M.ReadOnly = True
        Me.Dgv_Time_M.RowHeadersVisible = False
        Me.Dgv_Time_M.RowHeadersWidth = 25
        Me.Dgv_Time_M.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Time_M.RowTemplate.Height = 14
        Me.Dgv_Time_M.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Dgv_Time_M.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dgv_Time_M.Size = New System.Drawing.Size(119, 170)
        Me.Dgv_Time_M.TabIndex = 206
        Me.Dgv_Time_M.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "m1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 25
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "m2"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 25
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "m3"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 25
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "m4"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 25
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "m5"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 25
        '
        'Pan_Time_C
        '
        Me.Pan_Time_C.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Time_C.Controls.Add(Me.Lbl_H_L)
        Me.Pan_Time_C.Controls.Add(Me.Lbl_M_L)
        Me.Pan_Time_C.Controls.Add(Me.Label4)
        Me.Pan_Time_C.Controls.Add(Me.Lbl_S_L)
        Me.Pan_Time_C.Controls.Add(Me.Label3)
        Me.Pan_Time_C.Enabled = False
        Me.Pan_Time_C.Location = New System.Drawing.Point(540, 311)
        Me.Pan_Time_C.Name = "Pan_Time_C"
        Me.Pan_Time_C.Size = New System.Drawing.Size(105, 29)
        Me.Pan_Time_C.TabIndex = 207
        '
        'lbl_Cal
        '
        Me.lbl_Cal.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cal.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cal.ForeColor = System.Drawing.Color.Black
        Me.lbl_Cal.Location = New System.Drawing.Point(15, 463)
        Me.lbl_Cal.Name = "lbl_Cal"
        Me.lbl_Cal.Size = New System.Drawing.Size(130, 16)
        Me.lbl_Cal.TabIndex = 209
        Me.lbl_Cal.Text = "Call"
        Me.lbl_Cal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Rice
        '
        Me.txt_Rice.BackColor = System.Drawing.Color.White
        Me.txt_Rice.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Rice.ForeColor = System.Drawing.Color.Blue
        Me.txt_Rice.Location = New System.Drawing.Point(7, 483)
        Me.txt_Rice.Name = "txt_Rice"
        Me.txt_Rice.Size = New System.Drawing.Size(139, 26)
        Me.txt_Rice.TabIndex = 0
        Me.txt_Rice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Tit_Coun
        '
        Me.lbl_Tit_Coun.AutoSize = True
        Me.lbl_Tit_Coun.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Coun.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Coun.Location = New System.Drawing.Point(74, 375)
        Me.lbl_Tit_Coun.Name = "lbl_Tit_Coun"
        Me.lbl_Tit_Coun.Size = New System.Drawing.Size(51, 14)
        Me.lbl_Tit_Coun.TabIndex = 219
        Me.lbl_Tit_Coun.Text = "Country"
        '
        'lbl_Oy
        '
        Me.lbl_Oy.AutoSize = True
        Me.lbl_Oy.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Oy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Oy.Location = New System.Drawing.Point(209, 337)
        Me.lbl_Oy.Name = "lbl_Oy"
        Me.lbl_Oy.Size = New System.Drawing.Size(25, 14)
        Me.lbl_Oy.TabIndex = 215
        Me.lbl_Oy.Text = "O Y"
        '
        'lbl_Ope
        '
        Me.lbl_Ope.AutoSize = True
        Me.lbl_Ope.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ope.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ope.Location = New System.Drawing.Point(79, 335)
        Me.lbl_Ope.Name = "lbl_Ope"
        Me.lbl_Ope.Size = New System.Drawing.Size(63, 14)
        Me.lbl_Ope.TabIndex = 214
        Me.lbl_Ope.Text = "Operatore"
        '
        'txt_FM
        '
        Me.txt_FM.BackColor = System.Drawing.Color.White
        Me.txt_FM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_FM.ForeColor = System.Drawing.Color.Blue
        Me.txt_FM.Location = New System.Drawing.Point(204, 351)
        Me.txt_FM.Name = "txt_FM"
        Me.txt_FM.ReadOnly = True
        Me.txt_FM.Size = New System.Drawing.Size(37, 22)
        Me.txt_FM.TabIndex = 212
        Me.txt_FM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Oper
        '
        Me.txt_Oper.BackColor = System.Drawing.Color.White
        Me.txt_Oper.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Oper.ForeColor = System.Drawing.Color.Blue
        Me.txt_Oper.Location = New System.Drawing.Point(7, 350)
        Me.txt_Oper.Name = "txt_Oper"
        Me.txt_Oper.ReadOnly = True
        Me.txt_Oper.Size = New System.Drawing.Size(190, 22)
        Me.txt_Oper.TabIndex = 211
        Me.txt_Oper.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Comm
        '
        Me.lbl_Comm.AutoSize = True
        Me.lbl_Comm.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Comm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Comm.Location = New System.Drawing.Point(149, -143)
        Me.lbl_Comm.Name = "lbl_Comm"
        Me.lbl_Comm.Size = New System.Drawing.Size(69, 14)
        Me.lbl_Comm.TabIndex = 217
        Me.lbl_Comm.Text = "Commento"
        '
        'txt_Qth
        '
        Me.txt_Qth.BackColor = System.Drawing.Color.White
        Me.txt_Qth.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Qth.ForeColor = System.Drawing.Color.Blue
        Me.txt_Qth.Location = New System.Drawing.Point(247, 350)
        Me.txt_Qth.Name = "txt_Qth"
        Me.txt_Qth.ReadOnly = True
        Me.txt_Qth.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Qth.Size = New System.Drawing.Size(365, 22)
        Me.txt_Qth.TabIndex = 213
        Me.txt_Qth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Comm
        '
        Me.txt_Comm.BackColor = System.Drawing.Color.White
        Me.txt_Comm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Comm.ForeColor = System.Drawing.Color.Blue
        Me.txt_Comm.Location = New System.Drawing.Point(422, 428)
        Me.txt_Comm.Multiline = True
        Me.txt_Comm.Name = "txt_Comm"
        Me.txt_Comm.ReadOnly = True
        Me.txt_Comm.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Comm.Size = New System.Drawing.Size(278, 22)
        Me.txt_Comm.TabIndex = 210
        Me.txt_Comm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Qth
        '
        Me.lbl_Qth.AutoSize = True
        Me.lbl_Qth.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Qth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qth.Location = New System.Drawing.Point(420, 335)
        Me.lbl_Qth.Name = "lbl_Qth"
        Me.lbl_Qth.Size = New System.Drawing.Size(26, 14)
        Me.lbl_Qth.TabIndex = 216
        Me.lbl_Qth.Text = "Qth"
        '
        'Pic_Flag_Qso
        '
        Me.Pic_Flag_Qso.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Flag_Qso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Flag_Qso.Location = New System.Drawing.Point(629, 27)
        Me.Pic_Flag_Qso.Name = "Pic_Flag_Qso"
        Me.Pic_Flag_Qso.Size = New System.Drawing.Size(68, 37)
        Me.Pic_Flag_Qso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Flag_Qso.TabIndex = 221
        Me.Pic_Flag_Qso.TabStop = False
        '
        'Pic_Flag_Att
        '
        Me.Pic_Flag_Att.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Flag_Att.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Flag_Att.Location = New System.Drawing.Point(12, 27)
        Me.Pic_Flag_Att.Name = "Pic_Flag_Att"
        Me.Pic_Flag_Att.Size = New System.Drawing.Size(68, 37)
        Me.Pic_Flag_Att.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Flag_Att.TabIndex = 222
        Me.Pic_Flag_Att.TabStop = False
        '
        'sts_Log
        '
        Me.sts_Log.BackColor = System.Drawing.Color.White
        Me.sts_Log.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Sp_01, Me.Sts_Qrg, Me.Sts_Q_Val, Me.Sts_Tcl, Me.Sts_Clt_Des, Me.Sts_Sp_02, Me.Sts_Sp_05, Me.Sts_Time})
        Me.sts_Log.Location = New System.Drawing.Point(0, 516)
        Me.sts_Log.Name = "sts_Log"
        Me.sts_Log.Size = New System.Drawing.Size(709, 22)
        Me.sts_Log.TabIndex = 557
        Me.sts_Log.Text = "StatusStrip1"
        '
        'Sts_Sp_01
        '
        Me.Sts_Sp_01.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Sp_01.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Sp_01.Name = "Sts_Sp_01"
        Me.Sts_Sp_01.Size = New System.Drawing.Size(70, 17)
        Me.Sts_Sp_01.Text = " Log Diretto"
        '
        'Sts_Qrg
        '
        Me.Sts_Qrg.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Qrg.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Qrg.Name = "Sts_Qrg"
        Me.Sts_Qrg.Size = New System.Drawing.Size(73, 17)
        Me.Sts_Qrg.Text = "Limiti Banda"
        '
        'Sts_Q_Val
        '
        Me.Sts_Q_Val.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Q_Val.ForeColor = System.Drawing.Color.Red
        Me.Sts_Q_Val.Name = "Sts_Q_Val"
        Me.Sts_Q_Val.Size = New System.Drawing.Size(38, 17)
        Me.Sts_Q_Val.Text = "3.650"
        '
        'Sts_Tcl
        '
        Me.Sts_Tcl.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Tcl.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Tcl.Name = "Sts_Tcl"
        Me.Sts_Tcl.Size = New System.Drawing.Size(82, 17)
        Me.Sts_Tcl.Text = "Tipo Classifica"
        '
        'Sts_Clt_Des
        '
        Me.Sts_Clt_Des.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Clt_Des.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Clt_Des.Name = "Sts_Clt_Des"
        Me.Sts_Clt_Des.Size = New System.Drawing.Size(361, 17)
        Me.Sts_Clt_Des.Spring = True
        Me.Sts_Clt_Des.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sts_Sp_02
        '
        Me.Sts_Sp_02.Name = "Sts_Sp_02"
        Me.Sts_Sp_02.Size = New System.Drawing.Size(10, 17)
        Me.Sts_Sp_02.Text = " "
        '
        'Sts_Sp_05
        '
        Me.Sts_Sp_05.BackColor = System.Drawing.Color.White
        Me.Sts_Sp_05.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sts_Sp_05.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Sp_05.Name = "Sts_Sp_05"
        Me.Sts_Sp_05.Size = New System.Drawing.Size(27, 17)
        Me.Sts_Sp_05.Text = "Utc"
        '
        'Sts_Time
        '
        Me.Sts_Time.ForeColor = System.Drawing.Color.Blue
        Me.Sts_Time.Name = "Sts_Time"
        Me.Sts_Time.Size = New System.Drawing.Size(33, 17)
        Me.Sts_Time.Text = "Time"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_File, Me.tsm_Uti, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(709, 24)
        Me.MenuStrip1.TabIndex = 558
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsm_File
        '
        Me.tsm_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Esci})
        Me.tsm_File.Name = "tsm_File"
        Me.tsm_File.Size = New System.Drawing.Size(37, 20)
        Me.tsm_File.Text = "File"
        '
        'tsm_Esci
        '
        Me.tsm_Esci.Name = "tsm_Esci"
        Me.tsm_Esci.Size = New System.Drawing.Size(94, 22)
        Me.tsm_Esci.Text = "esci"
        '
        'tsm_Uti
        '
        Me.tsm_Uti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsm_Back, Me.Tsm_Sugg_Call, Me.Tsm_Agg})
        Me.tsm_Uti.Name = "tsm_Uti"
        Me.tsm_Uti.Size = New System.Drawing.Size(50, 20)
        Me.tsm_Uti.Text = "Utilità"
        '
        'Tsm_Back
        '
        Me.Tsm_Back.Name = "Tsm_Back"
        Me.Tsm_Back.Size = New System.Drawing.Size(154, 22)
        Me.Tsm_Back.Text = "Backup"
        '
        'Tsm_Sugg_Call
        '
        Me.Tsm_Sugg_Call.Name = "Tsm_Sugg_Call"
        Me.Tsm_Sugg_Call.Size = New System.Drawing.Size(154, 22)
        Me.Tsm_Sugg_Call.Text = "Suggerisci Call"
        '
        'Tsm_Agg
        '
        Me.Tsm_Agg.Name = "Tsm_Agg"
        Me.Tsm_Agg.Size = New System.Drawing.Size(154, 22)
        Me.Tsm_Agg.Text = "Aggiornamenti"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsm_Guida_Ind, Me.Tsm_Guida, Me.tsm_Inf, Me.Tsm_Regol})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Tsm_Guida_Ind
        '
        Me.Tsm_Guida_Ind.Name = "Tsm_Guida_Ind"
        Me.Tsm_Guida_Ind.Size = New System.Drawing.Size(145, 22)
        Me.Tsm_Guida_Ind.Text = "Guida Indice"
        '
        'Tsm_Guida
        '
        Me.Tsm_Guida.Name = "Tsm_Guida"
        Me.Tsm_Guida.Size = New System.Drawing.Size(145, 22)
        Me.Tsm_Guida.Text = "Guida"
        '
        'tsm_Inf
        '
        Me.tsm_Inf.Name = "tsm_Inf"
        Me.tsm_Inf.Size = New System.Drawing.Size(145, 22)
        Me.tsm_Inf.Text = "Info"
        '
        'Tsm_Regol
        '
        Me.Tsm_Regol.Name = "Tsm_Regol"
        Me.Tsm_Regol.Size = New System.Drawing.Size(145, 22)
        Me.Tsm_Regol.Text = "Regolamento"
        '
        'Btn_Ann
        '
        Me.Btn_Ann.BackColor = System.Drawing.Color.White
        Me.Btn_Ann.Enabled = False
        Me.Btn_Ann.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Ann.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Ann.Location = New System.Drawing.Point(418, 458)
        Me.Btn_Ann.Name = "Btn_Ann"
        Me.Btn_Ann.Size = New System.Drawing.Size(52, 51)
        Me.Btn_Ann.TabIndex = 561
        Me.Btn_Ann.Text = "Annulla"
        Me.Btn_Ann.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Ann.UseVisualStyleBackColor = False
        '
        'Lbl_Call
        '
        Me.Lbl_Call.BackColor = System.Drawing.Color.White
        Me.Lbl_Call.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Call.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Call.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Call.Location = New System.Drawing.Point(181, 451)
        Me.Lbl_Call.Name = "Lbl_Call"
        Me.Lbl_Call.Size = New System.Drawing.Size(34, 24)
        Me.Lbl_Call.TabIndex = 562
        Me.Lbl_Call.Text = ".999"
        Me.Lbl_Call.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Call.Visible = False
        '
        'Btn_Insert
        '
        Me.Btn_Insert.BackColor = System.Drawing.Color.White
        Me.Btn_Insert.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Insert.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Insert.Location = New System.Drawing.Point(475, 459)
        Me.Btn_Insert.Name = "Btn_Insert"
        Me.Btn_Insert.Size = New System.Drawing.Size(52, 51)
        Me.Btn_Insert.TabIndex = 563
        Me.Btn_Insert.Text = "Inserim."
        Me.Btn_Insert.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Insert.UseVisualStyleBackColor = False
        Me.Btn_Insert.Visible = False
        '
        'Lbl_Flag
        '
        Me.Lbl_Flag.BackColor = System.Drawing.Color.White
        Me.Lbl_Flag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Flag.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Flag.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Flag.Location = New System.Drawing.Point(221, 453)
        Me.Lbl_Flag.Name = "Lbl_Flag"
        Me.Lbl_Flag.Size = New System.Drawing.Size(20, 22)
        Me.Lbl_Flag.TabIndex = 564
        Me.Lbl_Flag.Text = "0"
        Me.Lbl_Flag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Flag.Visible = False
        '
        'Txt_Locat
        '
        Me.Txt_Locat.BackColor = System.Drawing.Color.White
        Me.Txt_Locat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Locat.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Locat.Location = New System.Drawing.Point(208, 389)
        Me.Txt_Locat.Name = "Txt_Locat"
        Me.Txt_Locat.ReadOnly = True
        Me.Txt_Locat.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_Locat.Size = New System.Drawing.Size(123, 22)
        Me.Txt_Locat.TabIndex = 565
        Me.Txt_Locat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(249, 375)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 14)
        Me.Label2.TabIndex = 566
        Me.Label2.Text = "Locator"
        '
        'Txt_Qrg_K
        '
        Me.Txt_Qrg_K.BackColor = System.Drawing.Color.White
        Me.Txt_Qrg_K.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Qrg_K.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Qrg_K.Location = New System.Drawing.Point(382, 265)
        Me.Txt_Qrg_K.Name = "Txt_Qrg_K"
        Me.Txt_Qrg_K.Size = New System.Drawing.Size(31, 22)
        Me.Txt_Qrg_K.TabIndex = 567
        Me.Txt_Qrg_K.Text = "999"
        '
        'Pic_Spday
        '
        Me.Pic_Spday.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Spday.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Spday.Location = New System.Drawing.Point(534, 22)
        Me.Pic_Spday.Name = "Pic_Spday"
        Me.Pic_Spday.Size = New System.Drawing.Size(36, 42)
        Me.Pic_Spday.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Spday.TabIndex = 569
        Me.Pic_Spday.TabStop = False
        Me.Pic_Spday.Visible = False
        '
        'Lbl_Spd
        '
        Me.Lbl_Spd.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Spd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Spd.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Spd.Location = New System.Drawing.Point(576, 23)
        Me.Lbl_Spd.Name = "Lbl_Spd"
        Me.Lbl_Spd.Size = New System.Drawing.Size(47, 41)
        Me.Lbl_Spd.TabIndex = 570
        Me.Lbl_Spd.Text = "Sp." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Day" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Lbl_Spd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Spd.Visible = False
        '
        'Dgv_Nomi
        '
        Me.Dgv_Nomi.AllowUserToAddRows = False
        Me.Dgv_Nomi.AllowUserToDeleteRows = False
        Me.Dgv_Nomi.AllowUserToResizeColumns = False
        Me.Dgv_Nomi.AllowUserToResizeRows = False
        Me.Dgv_Nomi.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Dgv_Nomi.BackgroundColor = System.Drawing.Color.White
        Me.Dgv_Nomi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Nomi.GridColor = System.Drawing.Color.White
        Me.Dgv_Nomi.Location = New System.Drawing.Point(25, 86)
        Me.Dgv_Nomi.Name = "Dgv_Nomi"
        Me.Dgv_Nomi.ReadOnly = True
        Me.Dgv_Nomi.RowHeadersVisible = False
        Me.Dgv_Nomi.RowHeadersWidth = 25
        Me.Dgv_Nomi.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Nomi.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Dgv_Nomi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgv_Nomi.Size = New System.Drawing.Size(156, 154)
        Me.Dgv_Nomi.TabIndex = 131
        Me.Dgv_Nomi.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(622, 337)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 14)
        Me.Label5.TabIndex = 572
        Me.Label5.Text = "An."
        '
        'Txt_Annul
        '
        Me.Txt_Annul.BackColor = System.Drawing.Color.White
        Me.Txt_Annul.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Annul.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Annul.Location = New System.Drawing.Point(617, 351)
        Me.Txt_Annul.Name = "Txt_Annul"
        Me.Txt_Annul.ReadOnly = True
        Me.Txt_Annul.Size = New System.Drawing.Size(37, 22)
        Me.Txt_Annul.TabIndex = 571
        Me.Txt_Annul.Text = "N"
        Me.Txt_Annul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Note
        '
        Me.Txt_Note.BackColor = System.Drawing.Color.White
        Me.Txt_Note.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Note.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Note.Location = New System.Drawing.Point(8, 428)
        Me.Txt_Note.Multiline = True
        Me.Txt_Note.Name = "Txt_Note"
        Me.Txt_Note.ReadOnly = True
        Me.Txt_Note.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Txt_Note.Size = New System.Drawing.Size(409, 22)
        Me.Txt_Note.TabIndex = 573
        Me.Txt_Note.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Not
        '
        Me.Lbl_Not.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Not.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Not.Location = New System.Drawing.Point(14, 415)
        Me.Lbl_Not.Name = "Lbl_Not"
        Me.Lbl_Not.Size = New System.Drawing.Size(403, 14)
        Me.Lbl_Not.TabIndex = 574
        Me.Lbl_Not.Text = "Note"
        Me.Lbl_Not.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Id
        '
        Me.Lbl_Id.BackColor = System.Drawing.Color.White
        Me.Lbl_Id.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Id.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Id.Location = New System.Drawing.Point(655, 351)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(45, 22)
        Me.Lbl_Id.TabIndex = 575
        Me.Lbl_Id.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb_Coun
        '
        Me.Cmb_Coun.BackColor = System.Drawing.Color.White
        Me.Cmb_Coun.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Cmb_Coun.ForeColor = System.Drawing.Color.Blue
        Me.Cmb_Coun.FormattingEnabled = True
        Me.Cmb_Coun.Location = New System.Drawing.Point(7, 389)
        Me.Cmb_Coun.Name = "Cmb_Coun"
        Me.Cmb_Coun.Size = New System.Drawing.Size(190, 24)
        Me.Cmb_Coun.TabIndex = 652
        '
        'Txt_Cit
        '
        Me.Txt_Cit.BackColor = System.Drawing.Color.White
        Me.Txt_Cit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cit.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Cit.Location = New System.Drawing.Point(343, 389)
        Me.Txt_Cit.Name = "Txt_Cit"
        Me.Txt_Cit.ReadOnly = True
        Me.Txt_Cit.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_Cit.Size = New System.Drawing.Size(193, 22)
        Me.Txt_Cit.TabIndex = 648
        Me.Txt_Cit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Cit
        '
        Me.Lbl_Cit.AutoSize = True
        Me.Lbl_Cit.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Cit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cit.Location = New System.Drawing.Point(422, 375)
        Me.Lbl_Cit.Name = "Lbl_Cit"
        Me.Lbl_Cit.Size = New System.Drawing.Size(32, 14)
        Me.Lbl_Cit.TabIndex = 649
        Me.Lbl_Cit.Text = "Citta"
        '
        'Txt_Stat
        '
        Me.Txt_Stat.BackColor = System.Drawing.Color.White
        Me.Txt_Stat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Stat.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Stat.Location = New System.Drawing.Point(545, 389)
        Me.Txt_Stat.Name = "Txt_Stat"
        Me.Txt_Stat.ReadOnly = True
        Me.Txt_Stat.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_Stat.Size = New System.Drawing.Size(155, 22)
        Me.Txt_Stat.TabIndex = 650
        Me.Txt_Stat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_St
        '
        Me.Lbl_St.AutoSize = True
        Me.Lbl_St.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_St.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_St.Location = New System.Drawing.Point(603, 375)
        Me.Lbl_St.Name = "Lbl_St"
        Me.Lbl_St.Size = New System.Drawing.Size(35, 14)
        Me.Lbl_St.TabIndex = 651
        Me.Lbl_St.Text = "Stato"
        '
        'Lbl_Day
        '
        Me.Lbl_Day.BackColor = System.Drawing.Color.White
        Me.Lbl_Day.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Day.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Day.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Day.Location = New System.Drawing.Point(655, 313)
        Me.Lbl_Day.Name = "Lbl_Day"
        Me.Lbl_Day.Size = New System.Drawing.Size(44, 22)
        Me.Lbl_Day.TabIndex = 653
        Me.Lbl_Day.Text = "0"
        Me.Lbl_Day.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_D
        '
        Me.Lbl_D.AutoSize = True
        Me.Lbl_D.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_D.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_D.Location = New System.Drawing.Point(658, 297)
        Me.Lbl_D.Name = "Lbl_D"
        Me.Lbl_D.Size = New System.Drawing.Size(44, 14)
        Me.Lbl_D.TabIndex = 654
        Me.Lbl_D.Text = "Giorno"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(373, 260)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 44)
        Me.Label7.TabIndex = 655
        Me.Label7.Text = "."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Tim_Rit
        '
        Me.Tim_Rit.Interval = 500
        '
        'tim_A_Qrz
        '
        Me.tim_A_Qrz.Interval = 6000
        '
        'tim_A_Ham
        '
        Me.tim_A_Ham.Interval = 6000
        '
        'Tim_Rit1
        '
        Me.Tim_Rit1.Enabled = True
        Me.Tim_Rit1.Interval = 500
        '
        'Tim_Rit2
        '
        Me.Tim_Rit2.Interval = 200
        '
        'Lbl_Ema
        '
        Me.Lbl_Ema.BackColor = System.Drawing.Color.White
        Me.Lbl_Ema.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Ema.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ema.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Ema.Location = New System.Drawing.Point(307, 458)
        Me.Lbl_Ema.Name = "Lbl_Ema"
        Me.Lbl_Ema.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Ema.TabIndex = 656
        Me.Lbl_Ema.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Ema.Visible = False
        '
        'Lbl_Cap
        '
        Me.Lbl_Cap.BackColor = System.Drawing.Color.White
        Me.Lbl_Cap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Cap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cap.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Cap.Location = New System.Drawing.Point(321, 458)
        Me.Lbl_Cap.Name = "Lbl_Cap"
        Me.Lbl_Cap.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Cap.TabIndex = 657
        Me.Lbl_Cap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Cap.Visible = False
        '
        'Lbl_Ci
        '
        Me.Lbl_Ci.BackColor = System.Drawing.Color.White
        Me.Lbl_Ci.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Ci.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ci.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Ci.Location = New System.Drawing.Point(334, 458)
        Me.Lbl_Ci.Name = "Lbl_Ci"
        Me.Lbl_Ci.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Ci.TabIndex = 658
        Me.Lbl_Ci.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Ci.Visible = False
        '
        'Lbl_Pvs
        '
        Me.Lbl_Pvs.BackColor = System.Drawing.Color.White
        Me.Lbl_Pvs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Pvs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Pvs.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Pvs.Location = New System.Drawing.Point(346, 459)
        Me.Lbl_Pvs.Name = "Lbl_Pvs"
        Me.Lbl_Pvs.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Pvs.TabIndex = 659
        Me.Lbl_Pvs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Pvs.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(668, 338)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 14)
        Me.Label8.TabIndex = 660
        Me.Label8.Text = "Id"
        '
        'Tim_Rit3
        '
        Me.Tim_Rit3.Interval = 500
        '
        'Cmb_Mhz
        '
        Me.Cmb_Mhz.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Mhz.ForeColor = System.Drawing.Color.Blue
        Me.Cmb_Mhz.FormattingEnabled = True
        Me.Cmb_Mhz.Location = New System.Drawing.Point(336, 265)
        Me.Cmb_Mhz.Name = "Cmb_Mhz"
        Me.Cmb_Mhz.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Mhz.Size = New System.Drawing.Size(40, 24)
        Me.Cmb_Mhz.TabIndex = 661
        Me.Cmb_Mhz.Text = "145"
        '
        'Dgv_Time_S
        '
        Me.Dgv_Time_S.AllowUserToAddRows = False
        Me.Dgv_Time_S.AllowUserToDeleteRows = False
        Me.Dgv_Time_S.AllowUserToResizeColumns = False
        Me.Dgv_Time_S.AllowUserToResizeRows = False
        Me.Dgv_Time_S.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dgv_Time_S.ColumnHeadersHeight = 20
        Me.Dgv_Time_S.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Time_S.ColumnHeadersVisible = False
        Me.Dgv_Time_S.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        Me.Dgv_Time_S.Location = New System.Drawing.Point(203, 72)
        Me.Dgv_Time_S.MultiSelect = False
        Me.Dgv_Time_S.Name = "Dgv_Time_S"
        Me.Dgv_Time_S.ReadOnly = True
        Me.Dgv_Time_S.RowHeadersVisible = False
        Me.Dgv_Time_S.RowHeadersWidth = 25
        Me.Dgv_Time_S.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Time_S.RowTemplate.Height = 14
        Me.Dgv_Time_S.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Dgv_Time_S.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dgv_Time_S.Size = New System.Drawing.Size(119, 170)
        Me.Dgv_Time_S.TabIndex = 799
        Me.Dgv_Time_S.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "m1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 25
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "m2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 25
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "m3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 25
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "m4"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 25
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "m5"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 25
        '
        'Lbl_Qrb
        '
        Me.Lbl_Qrb.AutoSize = True
        Me.Lbl_Qrb.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Qrb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Qrb.Location = New System.Drawing.Point(168, 273)
        Me.Lbl_Qrb.Name = "Lbl_Qrb"
        Me.Lbl_Qrb.Size = New System.Drawing.Size(13, 14)
        Me.Lbl_Qrb.TabIndex = 800
        Me.Lbl_Qrb.Text = "0"
        '
        'Lbl_Az
        '
        Me.Lbl_Az.AutoSize = True
        Me.Lbl_Az.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Az.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Az.Location = New System.Drawing.Point(169, 250)
        Me.Lbl_Az.Name = "Lbl_Az"
        Me.Lbl_Az.Size = New System.Drawing.Size(13, 14)
        Me.Lbl_Az.TabIndex = 801
        Me.Lbl_Az.Text = "0"
        '
        'Lbl_Dxcc_Cod
        '
        Me.Lbl_Dxcc_Cod.BackColor = System.Drawing.Color.White
        Me.Lbl_Dxcc_Cod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Dxcc_Cod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dxcc_Cod.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Dxcc_Cod.Location = New System.Drawing.Point(307, 483)
        Me.Lbl_Dxcc_Cod.Name = "Lbl_Dxcc_Cod"
        Me.Lbl_Dxcc_Cod.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Dxcc_Cod.TabIndex = 802
        Me.Lbl_Dxcc_Cod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Dxcc_Cod.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(117, 250)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 14)
        Me.Label6.TabIndex = 804
        Me.Label6.Text = "Azimut"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(117, 270)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 14)
        Me.Label9.TabIndex = 803
        Me.Label9.Text = "Km"
        '
        'Lbl_Cqz
        '
        Me.Lbl_Cqz.BackColor = System.Drawing.Color.White
        Me.Lbl_Cqz.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Cqz.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cqz.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Cqz.Location = New System.Drawing.Point(187, 483)
        Me.Lbl_Cqz.Name = "Lbl_Cqz"
        Me.Lbl_Cqz.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Cqz.TabIndex = 805
        Me.Lbl_Cqz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Cqz.Visible = False
        '
        'Lbl_Itz
        '
        Me.Lbl_Itz.BackColor = System.Drawing.Color.White
        Me.Lbl_Itz.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Itz.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Itz.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Itz.Location = New System.Drawing.Point(203, 483)
        Me.Lbl_Itz.Name = "Lbl_Itz"
        Me.Lbl_Itz.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Itz.TabIndex = 806
        Me.Lbl_Itz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Itz.Visible = False
        '
        'Lbl_Region
        '
        Me.Lbl_Region.BackColor = System.Drawing.Color.White
        Me.Lbl_Region.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Region.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Region.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Region.Location = New System.Drawing.Point(219, 483)
        Me.Lbl_Region.Name = "Lbl_Region"
        Me.Lbl_Region.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Region.TabIndex = 807
        Me.Lbl_Region.Text = "0"
        Me.Lbl_Region.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Region.Visible = False
        '
        'Lbl_Tcod_Ou
        '
        Me.Lbl_Tcod_Ou.BackColor = System.Drawing.Color.White
        Me.Lbl_Tcod_Ou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Tcod_Ou.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tcod_Ou.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Tcod_Ou.Location = New System.Drawing.Point(334, 483)
        Me.Lbl_Tcod_Ou.Name = "Lbl_Tcod_Ou"
        Me.Lbl_Tcod_Ou.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Tcod_Ou.TabIndex = 809
        Me.Lbl_Tcod_Ou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Tcod_Ou.Visible = False
        '
        'Lbl_Tcod_In
        '
        Me.Lbl_Tcod_In.BackColor = System.Drawing.Color.White
        Me.Lbl_Tcod_In.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Tcod_In.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tcod_In.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Tcod_In.Location = New System.Drawing.Point(322, 482)
        Me.Lbl_Tcod_In.Name = "Lbl_Tcod_In"
        Me.Lbl_Tcod_In.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_Tcod_In.TabIndex = 808
        Me.Lbl_Tcod_In.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Tcod_In.Visible = False
        '
        'Lbl_Com
        '
        Me.Lbl_Com.AutoSize = True
        Me.Lbl_Com.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Com.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Com.Location = New System.Drawing.Point(537, 413)
        Me.Lbl_Com.Name = "Lbl_Com"
        Me.Lbl_Com.Size = New System.Drawing.Size(69, 14)
        Me.Lbl_Com.TabIndex = 810
        Me.Lbl_Com.Text = "Commento"
        '
        'lbl_Scor
        '
        Me.lbl_Scor.BackColor = System.Drawing.Color.White
        Me.lbl_Scor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Scor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Scor.ForeColor = System.Drawing.Color.Red
        Me.lbl_Scor.Location = New System.Drawing.Point(641, 265)
        Me.lbl_Scor.Name = "lbl_Scor"
        Me.lbl_Scor.Size = New System.Drawing.Size(56, 22)
        Me.lbl_Scor.TabIndex = 811
        Me.lbl_Scor.Text = "0"
        Me.lbl_Scor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Ann
        '
        Me.Lbl_Ann.BackColor = System.Drawing.Color.White
        Me.Lbl_Ann.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Ann.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ann.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Ann.Location = New System.Drawing.Point(543, 265)
        Me.Lbl_Ann.Name = "Lbl_Ann"
        Me.Lbl_Ann.Size = New System.Drawing.Size(30, 22)
        Me.Lbl_Ann.TabIndex = 812
        Me.Lbl_Ann.Text = "0"
        Me.Lbl_Ann.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_An
        '
        Me.Lbl_An.AutoSize = True
        Me.Lbl_An.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_An.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_An.Location = New System.Drawing.Point(540, 249)
        Me.Lbl_An.Name = "Lbl_An"
        Me.Lbl_An.Size = New System.Drawing.Size(39, 14)
        Me.Lbl_An.TabIndex = 813
        Me.Lbl_An.Text = "Annul"
        '
        'Tim_Log_W
        '
        Me.Tim_Log_W.Interval = 10000
        '
        'Frm_Log_Att
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 538)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Avvisa)
        Me.Controls.Add(Me.Lbl_Ann)
        Me.Controls.Add(Me.Lbl_An)
        Me.Controls.Add(Me.lbl_Scor)
        Me.Controls.Add(Me.Lbl_Tcod_Ou)
        Me.Controls.Add(Me.Lbl_Tcod_In)
        Me.Controls.Add(Me.Dgv_Time_S)
        Me.Controls.Add(Me.Lbl_Region)
        Me.Controls.Add(Me.Lbl_Itz)
        Me.Controls.Add(Me.Lbl_Cqz)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Lbl_Dxcc_Cod)
        Me.Controls.Add(Me.Lbl_Az)
        Me.Controls.Add(Me.Lbl_Qrb)
        Me.Controls.Add(Me.Cmb_Mhz)
        Me.Controls.Add(Me.Txt_Qrg_K)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Dgv_Nomi)
        Me.Controls.Add(Me.Pan_Time_C)
        Me.Controls.Add(Me.Lbl_Pvs)
        Me.Controls.Add(Me.Lbl_Ci)
        Me.Controls.Add(Me.Lbl_Cap)
        Me.Controls.Add(Me.Lbl_Ema)
        Me.Controls.Add(Me.Dgv_Time_M)
        Me.Controls.Add(Me.Dgv_Time_H)
        Me.Controls.Add(Me.Lbl_D)
        Me.Controls.Add(Me.Lbl_Day)
        Me.Controls.Add(Me.txt_Comm)
        Me.Controls.Add(Me.Lbl_St)
        Me.Controls.Add(Me.Txt_Stat)
        Me.Controls.Add(Me.Lbl_Cit)
        Me.Controls.Add(Me.Txt_Cit)
        Me.Controls.Add(Me.Lbl_Id)
        Me.Controls.Add(Me.Txt_Note)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Txt_Annul)
        Me.Controls.Add(Me.Pic_Spday)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_Locat)
        Me.Controls.Add(Me.Lbl_Flag)
        Me.Controls.Add(Me.Lbl_Call)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.sts_Log)
        Me.Controls.Add(Me.Pic_Flag_Att)
        Me.Controls.Add(Me.Pic_Flag_Qso)
        Me.Controls.Add(Me.lbl_Tit_Coun)
        Me.Controls.Add(Me.lbl_Oy)
        Me.Controls.Add(Me.lbl_Ope)
        Me.Controls.Add(Me.txt_FM)
        Me.Controls.Add(Me.txt_Oper)
        Me.Controls.Add(Me.lbl_Comm)
        Me.Controls.Add(Me.txt_Qth)
        Me.Controls.Add(Me.lbl_Qth)
        Me.Controls.Add(Me.lbl_Cal)
        Me.Controls.Add(Me.txt_Rice)
        Me.Controls.Add(Me.btn_Ham)
        Me.Controls.Add(Me.btn_Fin)
        Me.Controls.Add(Me.btn_Clea)
        Me.Controls.Add(Me.btn_Qrz)
        Me.Controls.Add(Me.btn_fine)
        Me.Controls.Add(Me.btn_Sav)
        Me.Controls.Add(Me.chk_Jol)
        Me.Controls.Add(Me.lbl_Time)
        Me.Controls.Add(Me.cmb_Banda)
        Me.Controls.Add(Me.cmb_Mod)
        Me.Controls.Add(Me.lbl_Mod)
        Me.Controls.Add(Me.lbl_Band)
        Me.Controls.Add(Me.lbl_Pro)
        Me.Controls.Add(Me.lbl_Prg)
        Me.Controls.Add(Me.lbl_Pun)
        Me.Controls.Add(Me.Lbl_Coll)
        Me.Controls.Add(Me.Pic_J)
        Me.Controls.Add(Me.lbl_Qso_Val)
        Me.Controls.Add(Me.lbl_Tit_Scor)
        Me.Controls.Add(Me.lbl_P)
        Me.Controls.Add(Me.btn_Vedi_Q)
        Me.Controls.Add(Me.Lbl_Not)
        Me.Controls.Add(Me.Lbl_Spd)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Dtp_Data_L)
        Me.Controls.Add(Me.lbl_Titolo)
        Me.Controls.Add(Me.Dgv_Log_A)
        Me.Controls.Add(Me.Cmb_Coun)
        Me.Controls.Add(Me.Btn_Ann)
        Me.Controls.Add(Me.Btn_Del_Last)
        Me.Controls.Add(Me.btn_Date_A)
        Me.Controls.Add(Me.Lbl_Com)
        Me.Controls.Add(Me.Btn_Date_M)
        Me.Controls.Add(Me.Btn_Modi)
        Me.Controls.Add(Me.Btn_Insert)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Log_Att"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.Dgv_Log_A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_J, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Time_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Time_M, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Time_C.ResumeLayout(False)
        CType(Me.Pic_Flag_Qso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Flag_Att, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sts_Log.ResumeLayout(False)
        Me.sts_Log.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Pic_Spday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Nomi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Time_S, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Class Frm_Mod_Log_Hu
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tim_A_Qrz = New System.Windows.Forms.Timer(Me.components)
        Me.Tim_Rit = New System.Windows.Forms.Timer(Me.components)
        Me.Lbl_Qrb_M = New System.Windows.Forms.Label()
        Me.Lbl_Cap = New System.Windows.Forms.Label()
        Me.Lbl_Modi = New System.Windows.Forms.Label()
        Me.Lbl_Scor = New System.Windows.Forms.Label()
        Me.Cmb_Coun = New System.Windows.Forms.ComboBox()
        Me.Pic_Qso = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tim_A_Ham = New System.Windows.Forms.Timer(Me.components)
        Me.Txt_Sta = New System.Windows.Forms.TextBox()
        Me.Lbl_St = New System.Windows.Forms.Label()
        Me.Lbl_Ci = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Lbl_Sp_Day = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lbl_Flag = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_Call = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lbl_Id = New System.Windows.Forms.Label()
        Me.Tim_Rit1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Lbl_Dxcc_M = New System.Windows.Forms.Label()
        Me.Lbl_Code_Tou = New System.Windows.Forms.Label()
        Me.Lbl_Cod_Tin = New System.Windows.Forms.Label()
        Me.Dgv_Time_H = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dgv_Time_S = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_Zon_Itu = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Tim_Rit2 = New System.Windows.Forms.Timer(Me.components)
        Me.Txt_Zon_Cq = New System.Windows.Forms.TextBox()
        Me.Txt_Ema_M = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lbl_Sco = New System.Windows.Forms.Label()
        Me.Txt_Note = New System.Windows.Forms.TextBox()
        Me.Tim_cmb = New System.Windows.Forms.Timer(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_Annul = New System.Windows.Forms.TextBox()
        Me.Txt_Qrg_K = New System.Windows.Forms.TextBox()
        Me.Txt_Locat = New System.Windows.Forms.TextBox()
        Me.Lbl_Tip_Class = New System.Windows.Forms.Label()
        Me.Lbl_Ti_Cl = New System.Windows.Forms.Label()
        Me.lbl_Tit_Coun = New System.Windows.Forms.Label()
        Me.lbl_Oy = New System.Windows.Forms.Label()
        Me.lbl_Ope = New System.Windows.Forms.Label()
        Me.txt_FM = New System.Windows.Forms.TextBox()
        Me.txt_Oper = New System.Windows.Forms.TextBox()
        Me.txt_Qth = New System.Windows.Forms.TextBox()
        Me.lbl_Qth = New System.Windows.Forms.Label()
        Me.lbl_Time = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmb_Banda = New System.Windows.Forms.ComboBox()
        Me.cmb_Mod_Hu = New System.Windows.Forms.ComboBox()
        Me.lbl_Mod = New System.Windows.Forms.Label()
        Me.lbl_Band = New System.Windows.Forms.Label()
        Me.lbl_Pro = New System.Windows.Forms.Label()
        Me.lbl_Prg = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_Pun_Hu = New System.Windows.Forms.Label()
        Me.Pic_J = New System.Windows.Forms.PictureBox()
        Me.lbl_Avvisa = New System.Windows.Forms.Label()
        Me.lbl_Cal = New System.Windows.Forms.Label()
        Me.txt_Rice = New System.Windows.Forms.TextBox()
        Me.btn_Fin = New System.Windows.Forms.Button()
        Me.btn_fine = New System.Windows.Forms.Button()
        Me.btn_Sav = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Pan_Time_C = New System.Windows.Forms.Panel()
        Me.Lbl_H_L = New System.Windows.Forms.Label()
        Me.Lbl_M_L = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lbl_S_L = New System.Windows.Forms.Label()
        Me.lbl_P = New System.Windows.Forms.Label()
        Me.Lbl_N = New System.Windows.Forms.Label()
        Me.btn_Clea = New System.Windows.Forms.Button()
        Me.Dtp_Data_M = New System.Windows.Forms.DateTimePicker()
        Me.Pic_Spday = New System.Windows.Forms.PictureBox()
        Me.Txt_City = New System.Windows.Forms.TextBox()
        Me.Lbl_Y_Day = New System.Windows.Forms.Label()
        Me.lbl_Prog_Hu = New System.Windows.Forms.Label()
        Me.txt_Prog_ric_Hu = New System.Windows.Forms.TextBox()
        Me.Dgv_Time_M = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Txt_Comm = New System.Windows.Forms.TextBox()
        Me.Lbl_Com = New System.Windows.Forms.Label()
        Me.Cmb_Mhz = New System.Windows.Forms.ComboBox()
        CType(Me.Pic_Qso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Time_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Time_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_J, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Time_C.SuspendLayout()
        CType(Me.Pic_Spday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Time_M, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tim_A_Qrz
        '
        Me.tim_A_Qrz.Interval = 6000
        '
        'Tim_Rit
        '
        Me.Tim_Rit.Interval = 500
        '
        'Lbl_Qrb_M
        '
        Me.Lbl_Qrb_M.BackColor = System.Drawing.Color.White
        Me.Lbl_Qrb_M.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Qrb_M.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Qrb_M.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Qrb_M.Location = New System.Drawing.Point(40, 217)
        Me.Lbl_Qrb_M.Name = "Lbl_Qrb_M"
        Me.Lbl_Qrb_M.Size = New System.Drawing.Size(10, 21)
        Me.Lbl_Qrb_M.TabIndex = 881
        Me.Lbl_Qrb_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Qrb_M.Visible = False
        '
        'Lbl_Cap
        '
        Me.Lbl_Cap.BackColor = System.Drawing.Color.White
        Me.Lbl_Cap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Cap.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cap.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Cap.Location = New System.Drawing.Point(116, 215)
        Me.Lbl_Cap.Name = "Lbl_Cap"
        Me.Lbl_Cap.Size = New System.Drawing.Size(10, 21)
        Me.Lbl_Cap.TabIndex = 868
        Me.Lbl_Cap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Cap.Visible = False
        '
        'Lbl_Modi
        '
        Me.Lbl_Modi.BackColor = System.Drawing.Color.White
        Me.Lbl_Modi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Modi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Modi.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Modi.Location = New System.Drawing.Point(100, 215)
        Me.Lbl_Modi.Name = "Lbl_Modi"
        Me.Lbl_Modi.Size = New System.Drawing.Size(10, 21)
        Me.Lbl_Modi.TabIndex = 866
        Me.Lbl_Modi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Modi.Visible = False
        '
        'Lbl_Scor
        '
        Me.Lbl_Scor.BackColor = System.Drawing.Color.White
        Me.Lbl_Scor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Scor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Scor.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Scor.Location = New System.Drawing.Point(660, 187)
        Me.Lbl_Scor.Name = "Lbl_Scor"
        Me.Lbl_Scor.Size = New System.Drawing.Size(37, 21)
        Me.Lbl_Scor.TabIndex = 865
        Me.Lbl_Scor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb_Coun
        '
        Me.Cmb_Coun.BackColor = System.Drawing.Color.PowderBlue
        Me.Cmb_Coun.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Cmb_Coun.ForeColor = System.Drawing.Color.Blue
        Me.Cmb_Coun.FormattingEnabled = True
        Me.Cmb_Coun.Location = New System.Drawing.Point(517, 109)
        Me.Cmb_Coun.Name = "Cmb_Coun"
        Me.Cmb_Coun.Size = New System.Drawing.Size(180, 24)
        Me.Cmb_Coun.TabIndex = 864
        Me.Cmb_Coun.Text = "Select"
        '
        'Pic_Qso
        '
        Me.Pic_Qso.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Qso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Qso.Location = New System.Drawing.Point(649, 67)
        Me.Pic_Qso.Name = "Pic_Qso"
        Me.Pic_Qso.Size = New System.Drawing.Size(48, 32)
        Me.Pic_Qso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Qso.TabIndex = 863
        Me.Pic_Qso.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(560, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 14)
        Me.Label11.TabIndex = 862
        Me.Label11.Text = "Day"
        '
        'tim_A_Ham
        '
        Me.tim_A_Ham.Interval = 6000
        '
        'Txt_Sta
        '
        Me.Txt_Sta.BackColor = System.Drawing.Color.White
        Me.Txt_Sta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sta.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Sta.Location = New System.Drawing.Point(517, 146)
        Me.Txt_Sta.Name = "Txt_Sta"
        Me.Txt_Sta.ReadOnly = True
        Me.Txt_Sta.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_Sta.Size = New System.Drawing.Size(180, 22)
        Me.Txt_Sta.TabIndex = 859
        '
        'Lbl_St
        '
        Me.Lbl_St.AutoSize = True
        Me.Lbl_St.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_St.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_St.ForeColor = System.Drawing.Color.Black
        Me.Lbl_St.Location = New System.Drawing.Point(581, 131)
        Me.Lbl_St.Name = "Lbl_St"
        Me.Lbl_St.Size = New System.Drawing.Size(35, 14)
        Me.Lbl_St.TabIndex = 860
        Me.Lbl_St.Text = "Stato"
        '
        'Lbl_Ci
        '
        Me.Lbl_Ci.AutoSize = True
        Me.Lbl_Ci.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ci.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ci.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Ci.Location = New System.Drawing.Point(414, 131)
        Me.Lbl_Ci.Name = "Lbl_Ci"
        Me.Lbl_Ci.Size = New System.Drawing.Size(32, 14)
        Me.Lbl_Ci.TabIndex = 858
        Me.Lbl_Ci.Text = "Città"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(135, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 14)
        Me.Label10.TabIndex = 856
        Me.Label10.Text = "S. day"
        Me.Label10.Visible = False
        '
        'Lbl_Sp_Day
        '
        Me.Lbl_Sp_Day.BackColor = System.Drawing.Color.White
        Me.Lbl_Sp_Day.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Sp_Day.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sp_Day.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Sp_Day.Location = New System.Drawing.Point(140, 22)
        Me.Lbl_Sp_Day.Name = "Lbl_Sp_Day"
        Me.Lbl_Sp_Day.Size = New System.Drawing.Size(27, 22)
        Me.Lbl_Sp_Day.TabIndex = 855
        Me.Lbl_Sp_Day.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Sp_Day.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(607, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 14)
        Me.Label9.TabIndex = 854
        Me.Label9.Text = "Flag"
        '
        'Lbl_Flag
        '
        Me.Lbl_Flag.BackColor = System.Drawing.Color.White
        Me.Lbl_Flag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Flag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Flag.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Flag.Location = New System.Drawing.Point(597, 69)
        Me.Lbl_Flag.Name = "Lbl_Flag"
        Me.Lbl_Flag.Size = New System.Drawing.Size(44, 22)
        Me.Lbl_Flag.TabIndex = 853
        Me.Lbl_Flag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(49, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 14)
        Me.Label1.TabIndex = 852
        Me.Label1.Text = "Call"
        '
        'Lbl_Call
        '
        Me.Lbl_Call.BackColor = System.Drawing.Color.White
        Me.Lbl_Call.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Call.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Call.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Call.Location = New System.Drawing.Point(12, 72)
        Me.Lbl_Call.Name = "Lbl_Call"
        Me.Lbl_Call.Size = New System.Drawing.Size(114, 22)
        Me.Lbl_Call.TabIndex = 851
        Me.Lbl_Call.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(662, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 14)
        Me.Label8.TabIndex = 850
        Me.Label8.Text = "Id"
        '
        'Lbl_Id
        '
        Me.Lbl_Id.BackColor = System.Drawing.Color.White
        Me.Lbl_Id.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Id.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Id.Location = New System.Drawing.Point(656, 23)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(41, 21)
        Me.Lbl_Id.TabIndex = 849
        Me.Lbl_Id.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tim_Rit1
        '
        Me.Tim_Rit1.Enabled = True
        Me.Tim_Rit1.Interval = 500
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(338, 169)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 14)
        Me.Label14.TabIndex = 880
        Me.Label14.Text = "Dxcc"
        Me.Label14.Visible = False
        '
        'Lbl_Dxcc_M
        '
        Me.Lbl_Dxcc_M.BackColor = System.Drawing.Color.White
        Me.Lbl_Dxcc_M.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Dxcc_M.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dxcc_M.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Dxcc_M.Location = New System.Drawing.Point(338, 186)
        Me.Lbl_Dxcc_M.Name = "Lbl_Dxcc_M"
        Me.Lbl_Dxcc_M.Size = New System.Drawing.Size(34, 21)
        Me.Lbl_Dxcc_M.TabIndex = 879
        Me.Lbl_Dxcc_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Dxcc_M.Visible = False
        '
        'Lbl_Code_Tou
        '
        Me.Lbl_Code_Tou.BackColor = System.Drawing.Color.White
        Me.Lbl_Code_Tou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Code_Tou.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Code_Tou.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Code_Tou.Location = New System.Drawing.Point(24, 215)
        Me.Lbl_Code_Tou.Name = "Lbl_Code_Tou"
        Me.Lbl_Code_Tou.Size = New System.Drawing.Size(10, 21)
        Me.Lbl_Code_Tou.TabIndex = 878
        Me.Lbl_Code_Tou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Code_Tou.Visible = False
        '
        'Lbl_Cod_Tin
        '
        Me.Lbl_Cod_Tin.BackColor = System.Drawing.Color.White
        Me.Lbl_Cod_Tin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Cod_Tin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cod_Tin.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Cod_Tin.Location = New System.Drawing.Point(8, 215)
        Me.Lbl_Cod_Tin.Name = "Lbl_Cod_Tin"
        Me.Lbl_Cod_Tin.Size = New System.Drawing.Size(10, 21)
        Me.Lbl_Cod_Tin.TabIndex = 877
        Me.Lbl_Cod_Tin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Cod_Tin.Visible = False
        '
        'Dgv_Time_H
        '
        Me.Dgv_Time_H.AllowUserToAddRows = False
        Me.Dgv_Time_H.AllowUserToDeleteRows = False
        Me.Dgv_Time_H.AllowUserToResizeColumns = False
        Me.Dgv_Time_H.AllowUserToResizeRows = False
        Me.Dgv_Time_H.ColumnHeadersHeight = 20
        Me.Dgv_Time_H.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Time_H.ColumnHeadersVisible = False
        Me.Dgv_Time_H.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.Dgv_Time_H.Location = New System.Drawing.Point(476, 42)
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
        Me.Dgv_Time_H.Size = New System.Drawing.Size(49, 172)
        Me.Dgv_Time_H.TabIndex = 815
        Me.Dgv_Time_H.Visible = False
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Blue
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.HeaderText = "h0"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.Width = 25
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column2.HeaderText = "h1"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 25
        '
        'Dgv_Time_S
        '
        Me.Dgv_Time_S.AllowUserToAddRows = False
        Me.Dgv_Time_S.AllowUserToDeleteRows = False
        Me.Dgv_Time_S.AllowUserToResizeColumns = False
        Me.Dgv_Time_S.AllowUserToResizeRows = False
        Me.Dgv_Time_S.ColumnHeadersHeight = 20
        Me.Dgv_Time_S.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Time_S.ColumnHeadersVisible = False
        Me.Dgv_Time_S.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        Me.Dgv_Time_S.Location = New System.Drawing.Point(444, 45)
        Me.Dgv_Time_S.MultiSelect = False
        Me.Dgv_Time_S.Name = "Dgv_Time_S"
        Me.Dgv_Time_S.ReadOnly = True
        Me.Dgv_Time_S.RowHeadersVisible = False
        Me.Dgv_Time_S.RowHeadersWidth = 25
        Me.Dgv_Time_S.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Time_S.RowTemplate.Height = 14
        Me.Dgv_Time_S.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Dgv_Time_S.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dgv_Time_S.Size = New System.Drawing.Size(121, 170)
        Me.Dgv_Time_S.TabIndex = 876
        Me.Dgv_Time_S.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "m1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Width = 25
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "m2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Width = 25
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "m3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.Width = 25
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn9.HeaderText = "m4"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.Width = 25
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn10.HeaderText = "m5"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn10.Width = 25
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(425, 169)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 14)
        Me.Label13.TabIndex = 875
        Me.Label13.Text = "Itu Zon"
        '
        'Txt_Zon_Itu
        '
        Me.Txt_Zon_Itu.BackColor = System.Drawing.Color.PowderBlue
        Me.Txt_Zon_Itu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Zon_Itu.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Zon_Itu.Location = New System.Drawing.Point(427, 186)
        Me.Txt_Zon_Itu.Name = "Txt_Zon_Itu"
        Me.Txt_Zon_Itu.Size = New System.Drawing.Size(37, 22)
        Me.Txt_Zon_Itu.TabIndex = 874
        Me.Txt_Zon_Itu.Text = "0"
        Me.Txt_Zon_Itu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(377, 169)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 14)
        Me.Label12.TabIndex = 873
        Me.Label12.Text = "Cq Zon"
        '
        'Tim_Rit2
        '
        Me.Tim_Rit2.Interval = 200
        '
        'Txt_Zon_Cq
        '
        Me.Txt_Zon_Cq.BackColor = System.Drawing.Color.PowderBlue
        Me.Txt_Zon_Cq.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Zon_Cq.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Zon_Cq.Location = New System.Drawing.Point(380, 187)
        Me.Txt_Zon_Cq.Name = "Txt_Zon_Cq"
        Me.Txt_Zon_Cq.Size = New System.Drawing.Size(37, 22)
        Me.Txt_Zon_Cq.TabIndex = 872
        Me.Txt_Zon_Cq.Text = "0"
        Me.Txt_Zon_Cq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Ema_M
        '
        Me.Txt_Ema_M.BackColor = System.Drawing.Color.PowderBlue
        Me.Txt_Ema_M.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ema_M.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Ema_M.Location = New System.Drawing.Point(472, 187)
        Me.Txt_Ema_M.Name = "Txt_Ema_M"
        Me.Txt_Ema_M.Size = New System.Drawing.Size(182, 22)
        Me.Txt_Ema_M.TabIndex = 871
        Me.Txt_Ema_M.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(538, 169)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 14)
        Me.Label7.TabIndex = 870
        Me.Label7.Text = "Email"
        '
        'Lbl_Sco
        '
        Me.Lbl_Sco.AutoSize = True
        Me.Lbl_Sco.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Sco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sco.Location = New System.Drawing.Point(662, 169)
        Me.Lbl_Sco.Name = "Lbl_Sco"
        Me.Lbl_Sco.Size = New System.Drawing.Size(39, 14)
        Me.Lbl_Sco.TabIndex = 869
        Me.Lbl_Sco.Text = "Score"
        '
        'Txt_Note
        '
        Me.Txt_Note.BackColor = System.Drawing.Color.PowderBlue
        Me.Txt_Note.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Note.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Note.Location = New System.Drawing.Point(12, 146)
        Me.Txt_Note.Multiline = True
        Me.Txt_Note.Name = "Txt_Note"
        Me.Txt_Note.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_Note.Size = New System.Drawing.Size(350, 22)
        Me.Txt_Note.TabIndex = 847
        Me.Txt_Note.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tim_cmb
        '
        Me.Tim_cmb.Interval = 750
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(609, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 14)
        Me.Label5.TabIndex = 846
        Me.Label5.Text = "An."
        '
        'Txt_Annul
        '
        Me.Txt_Annul.BackColor = System.Drawing.Color.PowderBlue
        Me.Txt_Annul.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Annul.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Annul.Location = New System.Drawing.Point(604, 23)
        Me.Txt_Annul.Name = "Txt_Annul"
        Me.Txt_Annul.Size = New System.Drawing.Size(37, 22)
        Me.Txt_Annul.TabIndex = 845
        Me.Txt_Annul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Qrg_K
        '
        Me.Txt_Qrg_K.BackColor = System.Drawing.Color.PowderBlue
        Me.Txt_Qrg_K.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Qrg_K.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Qrg_K.Location = New System.Drawing.Point(426, 23)
        Me.Txt_Qrg_K.Name = "Txt_Qrg_K"
        Me.Txt_Qrg_K.Size = New System.Drawing.Size(48, 22)
        Me.Txt_Qrg_K.TabIndex = 843
        Me.Txt_Qrg_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Locat
        '
        Me.Txt_Locat.BackColor = System.Drawing.Color.PowderBlue
        Me.Txt_Locat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Locat.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Locat.Location = New System.Drawing.Point(402, 109)
        Me.Txt_Locat.Name = "Txt_Locat"
        Me.Txt_Locat.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_Locat.Size = New System.Drawing.Size(103, 22)
        Me.Txt_Locat.TabIndex = 841
        Me.Txt_Locat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Tip_Class
        '
        Me.Lbl_Tip_Class.BackColor = System.Drawing.Color.White
        Me.Lbl_Tip_Class.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Tip_Class.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tip_Class.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Tip_Class.Location = New System.Drawing.Point(173, 23)
        Me.Lbl_Tip_Class.Name = "Lbl_Tip_Class"
        Me.Lbl_Tip_Class.Size = New System.Drawing.Size(48, 22)
        Me.Lbl_Tip_Class.TabIndex = 839
        Me.Lbl_Tip_Class.Text = "0"
        Me.Lbl_Tip_Class.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Ti_Cl
        '
        Me.Lbl_Ti_Cl.AutoSize = True
        Me.Lbl_Ti_Cl.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ti_Cl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ti_Cl.Location = New System.Drawing.Point(180, 7)
        Me.Lbl_Ti_Cl.Name = "Lbl_Ti_Cl"
        Me.Lbl_Ti_Cl.Size = New System.Drawing.Size(41, 14)
        Me.Lbl_Ti_Cl.TabIndex = 840
        Me.Lbl_Ti_Cl.Text = "Class."
        '
        'lbl_Tit_Coun
        '
        Me.lbl_Tit_Coun.AutoSize = True
        Me.lbl_Tit_Coun.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Coun.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Coun.ForeColor = System.Drawing.Color.Black
        Me.lbl_Tit_Coun.Location = New System.Drawing.Point(579, 94)
        Me.lbl_Tit_Coun.Name = "lbl_Tit_Coun"
        Me.lbl_Tit_Coun.Size = New System.Drawing.Size(51, 14)
        Me.lbl_Tit_Coun.TabIndex = 838
        Me.lbl_Tit_Coun.Text = "Country"
        '
        'lbl_Oy
        '
        Me.lbl_Oy.AutoSize = True
        Me.lbl_Oy.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Oy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Oy.ForeColor = System.Drawing.Color.Black
        Me.lbl_Oy.Location = New System.Drawing.Point(306, 54)
        Me.lbl_Oy.Name = "lbl_Oy"
        Me.lbl_Oy.Size = New System.Drawing.Size(25, 14)
        Me.lbl_Oy.TabIndex = 836
        Me.lbl_Oy.Text = "O Y"
        '
        'lbl_Ope
        '
        Me.lbl_Ope.AutoSize = True
        Me.lbl_Ope.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ope.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ope.ForeColor = System.Drawing.Color.Black
        Me.lbl_Ope.Location = New System.Drawing.Point(184, 54)
        Me.lbl_Ope.Name = "lbl_Ope"
        Me.lbl_Ope.Size = New System.Drawing.Size(63, 14)
        Me.lbl_Ope.TabIndex = 835
        Me.lbl_Ope.Text = "Operatore"
        '
        'txt_FM
        '
        Me.txt_FM.BackColor = System.Drawing.Color.PowderBlue
        Me.txt_FM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_FM.ForeColor = System.Drawing.Color.Blue
        Me.txt_FM.Location = New System.Drawing.Point(301, 72)
        Me.txt_FM.Name = "txt_FM"
        Me.txt_FM.Size = New System.Drawing.Size(37, 22)
        Me.txt_FM.TabIndex = 833
        Me.txt_FM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Oper
        '
        Me.txt_Oper.BackColor = System.Drawing.Color.White
        Me.txt_Oper.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Oper.ForeColor = System.Drawing.Color.Blue
        Me.txt_Oper.Location = New System.Drawing.Point(132, 72)
        Me.txt_Oper.Name = "txt_Oper"
        Me.txt_Oper.Size = New System.Drawing.Size(163, 22)
        Me.txt_Oper.TabIndex = 832
        Me.txt_Oper.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Qth
        '
        Me.txt_Qth.BackColor = System.Drawing.Color.PowderBlue
        Me.txt_Qth.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Qth.ForeColor = System.Drawing.Color.Blue
        Me.txt_Qth.Location = New System.Drawing.Point(12, 109)
        Me.txt_Qth.Name = "txt_Qth"
        Me.txt_Qth.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Qth.Size = New System.Drawing.Size(384, 22)
        Me.txt_Qth.TabIndex = 834
        Me.txt_Qth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Qth
        '
        Me.lbl_Qth.AutoSize = True
        Me.lbl_Qth.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Qth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qth.ForeColor = System.Drawing.Color.Black
        Me.lbl_Qth.Location = New System.Drawing.Point(173, 94)
        Me.lbl_Qth.Name = "lbl_Qth"
        Me.lbl_Qth.Size = New System.Drawing.Size(26, 14)
        Me.lbl_Qth.TabIndex = 837
        Me.lbl_Qth.Text = "Qth"
        '
        'lbl_Time
        '
        Me.lbl_Time.AutoSize = True
        Me.lbl_Time.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Time.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Time.ForeColor = System.Drawing.Color.Black
        Me.lbl_Time.Location = New System.Drawing.Point(379, 54)
        Me.lbl_Time.Name = "lbl_Time"
        Me.lbl_Time.Size = New System.Drawing.Size(105, 14)
        Me.lbl_Time.TabIndex = 828
        Me.lbl_Time.Text = "Date and Time Utc"
        Me.lbl_Time.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(413, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 14)
        Me.Label6.TabIndex = 827
        Me.Label6.Text = "Qrg"
        '
        'cmb_Banda
        '
        Me.cmb_Banda.BackColor = System.Drawing.Color.PowderBlue
        Me.cmb_Banda.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Banda.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Banda.FormattingEnabled = True
        Me.cmb_Banda.Location = New System.Drawing.Point(301, 23)
        Me.cmb_Banda.Name = "cmb_Banda"
        Me.cmb_Banda.Size = New System.Drawing.Size(66, 24)
        Me.cmb_Banda.TabIndex = 821
        Me.cmb_Banda.Text = "Band"
        '
        'cmb_Mod_Hu
        '
        Me.cmb_Mod_Hu.BackColor = System.Drawing.Color.PowderBlue
        Me.cmb_Mod_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Mod_Hu.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Mod_Hu.FormattingEnabled = True
        Me.cmb_Mod_Hu.Location = New System.Drawing.Point(480, 23)
        Me.cmb_Mod_Hu.Name = "cmb_Mod_Hu"
        Me.cmb_Mod_Hu.Size = New System.Drawing.Size(73, 24)
        Me.cmb_Mod_Hu.TabIndex = 820
        Me.cmb_Mod_Hu.Text = "Mode"
        '
        'lbl_Mod
        '
        Me.lbl_Mod.AutoSize = True
        Me.lbl_Mod.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Mod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mod.ForeColor = System.Drawing.Color.Black
        Me.lbl_Mod.Location = New System.Drawing.Point(491, 7)
        Me.lbl_Mod.Name = "lbl_Mod"
        Me.lbl_Mod.Size = New System.Drawing.Size(38, 14)
        Me.lbl_Mod.TabIndex = 826
        Me.lbl_Mod.Text = "Modo"
        '
        'lbl_Band
        '
        Me.lbl_Band.AutoSize = True
        Me.lbl_Band.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Band.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Band.ForeColor = System.Drawing.Color.Black
        Me.lbl_Band.Location = New System.Drawing.Point(310, 7)
        Me.lbl_Band.Name = "lbl_Band"
        Me.lbl_Band.Size = New System.Drawing.Size(40, 14)
        Me.lbl_Band.TabIndex = 825
        Me.lbl_Band.Text = "Banda"
        '
        'lbl_Pro
        '
        Me.lbl_Pro.BackColor = System.Drawing.Color.White
        Me.lbl_Pro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Pro.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pro.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Pro.Location = New System.Drawing.Point(15, 19)
        Me.lbl_Pro.Name = "lbl_Pro"
        Me.lbl_Pro.Size = New System.Drawing.Size(54, 30)
        Me.lbl_Pro.TabIndex = 817
        Me.lbl_Pro.Text = "0"
        Me.lbl_Pro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Prg
        '
        Me.lbl_Prg.AutoSize = True
        Me.lbl_Prg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Prg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prg.Location = New System.Drawing.Point(21, 3)
        Me.lbl_Prg.Name = "lbl_Prg"
        Me.lbl_Prg.Size = New System.Drawing.Size(42, 14)
        Me.lbl_Prg.TabIndex = 818
        Me.lbl_Prg.Text = "Qso n."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(30, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 20)
        Me.Label3.TabIndex = 204
        Me.Label3.Text = ":"
        '
        'lbl_Pun_Hu
        '
        Me.lbl_Pun_Hu.BackColor = System.Drawing.Color.White
        Me.lbl_Pun_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Pun_Hu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pun_Hu.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Pun_Hu.Location = New System.Drawing.Point(256, 23)
        Me.lbl_Pun_Hu.Name = "lbl_Pun_Hu"
        Me.lbl_Pun_Hu.Size = New System.Drawing.Size(30, 22)
        Me.lbl_Pun_Hu.TabIndex = 822
        Me.lbl_Pun_Hu.Text = "0"
        Me.lbl_Pun_Hu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pic_J
        '
        Me.Pic_J.BackColor = System.Drawing.Color.Transparent
        Me.Pic_J.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_J.Location = New System.Drawing.Point(102, 17)
        Me.Pic_J.Name = "Pic_J"
        Me.Pic_J.Size = New System.Drawing.Size(32, 32)
        Me.Pic_J.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_J.TabIndex = 824
        Me.Pic_J.TabStop = False
        Me.Pic_J.Visible = False
        '
        'lbl_Avvisa
        '
        Me.lbl_Avvisa.BackColor = System.Drawing.Color.White
        Me.lbl_Avvisa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avvisa.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avvisa.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avvisa.Location = New System.Drawing.Point(208, 218)
        Me.lbl_Avvisa.Name = "lbl_Avvisa"
        Me.lbl_Avvisa.Size = New System.Drawing.Size(298, 51)
        Me.lbl_Avvisa.TabIndex = 814
        Me.lbl_Avvisa.Text = "Avvisi"
        Me.lbl_Avvisa.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Cal
        '
        Me.lbl_Cal.AutoSize = True
        Me.lbl_Cal.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_Cal.ForeColor = System.Drawing.Color.Black
        Me.lbl_Cal.Location = New System.Drawing.Point(60, 225)
        Me.lbl_Cal.Name = "lbl_Cal"
        Me.lbl_Cal.Size = New System.Drawing.Size(27, 14)
        Me.lbl_Cal.TabIndex = 813
        Me.lbl_Cal.Text = "Call"
        Me.lbl_Cal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Rice
        '
        Me.txt_Rice.BackColor = System.Drawing.Color.PowderBlue
        Me.txt_Rice.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Rice.ForeColor = System.Drawing.Color.Blue
        Me.txt_Rice.Location = New System.Drawing.Point(12, 241)
        Me.txt_Rice.Name = "txt_Rice"
        Me.txt_Rice.Size = New System.Drawing.Size(132, 26)
        Me.txt_Rice.TabIndex = 809
        Me.txt_Rice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Fin
        '
        Me.btn_Fin.BackColor = System.Drawing.Color.White
        Me.btn_Fin.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Fin.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Fin.Location = New System.Drawing.Point(150, 237)
        Me.btn_Fin.Name = "btn_Fin"
        Me.btn_Fin.Size = New System.Drawing.Size(29, 31)
        Me.btn_Fin.TabIndex = 810
        Me.btn_Fin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Fin.UseVisualStyleBackColor = False
        '
        'btn_fine
        '
        Me.btn_fine.BackColor = System.Drawing.Color.White
        Me.btn_fine.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_fine.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_fine.Location = New System.Drawing.Point(646, 218)
        Me.btn_fine.Name = "btn_fine"
        Me.btn_fine.Size = New System.Drawing.Size(51, 51)
        Me.btn_fine.TabIndex = 806
        Me.btn_fine.Text = "Exit"
        Me.btn_fine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_fine.UseVisualStyleBackColor = False
        '
        'btn_Sav
        '
        Me.btn_Sav.BackColor = System.Drawing.Color.White
        Me.btn_Sav.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sav.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sav.Location = New System.Drawing.Point(534, 218)
        Me.btn_Sav.Name = "btn_Sav"
        Me.btn_Sav.Size = New System.Drawing.Size(51, 51)
        Me.btn_Sav.TabIndex = 807
        Me.btn_Sav.Text = "Salva"
        Me.btn_Sav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(425, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 14)
        Me.Label2.TabIndex = 842
        Me.Label2.Text = "Locator"
        '
        'Pan_Time_C
        '
        Me.Pan_Time_C.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Time_C.Controls.Add(Me.Lbl_H_L)
        Me.Pan_Time_C.Controls.Add(Me.Lbl_M_L)
        Me.Pan_Time_C.Controls.Add(Me.Label4)
        Me.Pan_Time_C.Controls.Add(Me.Lbl_S_L)
        Me.Pan_Time_C.Controls.Add(Me.Label3)
        Me.Pan_Time_C.Location = New System.Drawing.Point(441, 65)
        Me.Pan_Time_C.Name = "Pan_Time_C"
        Me.Pan_Time_C.Size = New System.Drawing.Size(105, 29)
        Me.Pan_Time_C.TabIndex = 831
        '
        'Lbl_H_L
        '
        Me.Lbl_H_L.BackColor = System.Drawing.Color.PowderBlue
        Me.Lbl_H_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_H_L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_H_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_H_L.Location = New System.Drawing.Point(5, 7)
        Me.Lbl_H_L.Name = "Lbl_H_L"
        Me.Lbl_H_L.Size = New System.Drawing.Size(27, 20)
        Me.Lbl_H_L.TabIndex = 188
        Me.Lbl_H_L.Text = "h"
        Me.Lbl_H_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_M_L
        '
        Me.Lbl_M_L.BackColor = System.Drawing.Color.PowderBlue
        Me.Lbl_M_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_M_L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_M_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_M_L.Location = New System.Drawing.Point(38, 7)
        Me.Lbl_M_L.Name = "Lbl_M_L"
        Me.Lbl_M_L.Size = New System.Drawing.Size(27, 20)
        Me.Lbl_M_L.TabIndex = 202
        Me.Lbl_M_L.Text = "m"
        Me.Lbl_M_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(64, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 20)
        Me.Label4.TabIndex = 205
        Me.Label4.Text = ":"
        '
        'Lbl_S_L
        '
        Me.Lbl_S_L.BackColor = System.Drawing.Color.PowderBlue
        Me.Lbl_S_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_S_L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_S_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_S_L.Location = New System.Drawing.Point(74, 7)
        Me.Lbl_S_L.Name = "Lbl_S_L"
        Me.Lbl_S_L.Size = New System.Drawing.Size(27, 20)
        Me.Lbl_S_L.TabIndex = 203
        Me.Lbl_S_L.Text = "s"
        Me.Lbl_S_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_P
        '
        Me.lbl_P.AutoSize = True
        Me.lbl_P.BackColor = System.Drawing.Color.Transparent
        Me.lbl_P.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_P.Location = New System.Drawing.Point(242, 7)
        Me.lbl_P.Name = "lbl_P"
        Me.lbl_P.Size = New System.Drawing.Size(60, 14)
        Me.lbl_P.TabIndex = 823
        Me.lbl_P.Text = "Punti Qso"
        Me.lbl_P.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_N
        '
        Me.Lbl_N.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_N.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_N.ForeColor = System.Drawing.Color.Black
        Me.Lbl_N.Location = New System.Drawing.Point(12, 131)
        Me.Lbl_N.Name = "Lbl_N"
        Me.Lbl_N.Size = New System.Drawing.Size(350, 14)
        Me.Lbl_N.TabIndex = 848
        Me.Lbl_N.Text = "Note"
        Me.Lbl_N.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Clea
        '
        Me.btn_Clea.BackColor = System.Drawing.Color.White
        Me.btn_Clea.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clea.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clea.Location = New System.Drawing.Point(590, 218)
        Me.btn_Clea.Name = "btn_Clea"
        Me.btn_Clea.Size = New System.Drawing.Size(51, 51)
        Me.btn_Clea.TabIndex = 808
        Me.btn_Clea.Text = "Pulisci"
        Me.btn_Clea.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clea.UseVisualStyleBackColor = False
        '
        'Dtp_Data_M
        '
        Me.Dtp_Data_M.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_M.CalendarForeColor = System.Drawing.Color.Red
        Me.Dtp_Data_M.CalendarMonthBackground = System.Drawing.Color.Cyan
        Me.Dtp_Data_M.CalendarTitleForeColor = System.Drawing.Color.Blue
        Me.Dtp_Data_M.CustomFormat = "dd/MM/yyyy"
        Me.Dtp_Data_M.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Data_M.Location = New System.Drawing.Point(349, 72)
        Me.Dtp_Data_M.MinDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.Dtp_Data_M.Name = "Dtp_Data_M"
        Me.Dtp_Data_M.Size = New System.Drawing.Size(88, 21)
        Me.Dtp_Data_M.TabIndex = 829
        '
        'Pic_Spday
        '
        Me.Pic_Spday.BackColor = System.Drawing.Color.White
        Me.Pic_Spday.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Spday.Location = New System.Drawing.Point(98, 7)
        Me.Pic_Spday.Name = "Pic_Spday"
        Me.Pic_Spday.Size = New System.Drawing.Size(36, 42)
        Me.Pic_Spday.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Spday.TabIndex = 844
        Me.Pic_Spday.TabStop = False
        Me.Pic_Spday.Visible = False
        '
        'Txt_City
        '
        Me.Txt_City.BackColor = System.Drawing.Color.PowderBlue
        Me.Txt_City.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_City.ForeColor = System.Drawing.Color.Blue
        Me.Txt_City.Location = New System.Drawing.Point(368, 146)
        Me.Txt_City.Name = "Txt_City"
        Me.Txt_City.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_City.Size = New System.Drawing.Size(137, 22)
        Me.Txt_City.TabIndex = 857
        Me.Txt_City.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Y_Day
        '
        Me.Lbl_Y_Day.BackColor = System.Drawing.Color.White
        Me.Lbl_Y_Day.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Y_Day.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Y_Day.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Y_Day.Location = New System.Drawing.Point(554, 69)
        Me.Lbl_Y_Day.Name = "Lbl_Y_Day"
        Me.Lbl_Y_Day.Size = New System.Drawing.Size(37, 22)
        Me.Lbl_Y_Day.TabIndex = 861
        Me.Lbl_Y_Day.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Prog_Hu
        '
        Me.lbl_Prog_Hu.AutoSize = True
        Me.lbl_Prog_Hu.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Prog_Hu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prog_Hu.Location = New System.Drawing.Point(9, 169)
        Me.lbl_Prog_Hu.Name = "lbl_Prog_Hu"
        Me.lbl_Prog_Hu.Size = New System.Drawing.Size(73, 13)
        Me.lbl_Prog_Hu.TabIndex = 883
        Me.lbl_Prog_Hu.Text = "Progressivo"
        '
        'txt_Prog_ric_Hu
        '
        Me.txt_Prog_ric_Hu.BackColor = System.Drawing.Color.PowderBlue
        Me.txt_Prog_ric_Hu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Prog_ric_Hu.ForeColor = System.Drawing.Color.Red
        Me.txt_Prog_ric_Hu.Location = New System.Drawing.Point(12, 184)
        Me.txt_Prog_ric_Hu.Name = "txt_Prog_ric_Hu"
        Me.txt_Prog_ric_Hu.Size = New System.Drawing.Size(57, 26)
        Me.txt_Prog_ric_Hu.TabIndex = 882
        Me.txt_Prog_ric_Hu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dgv_Time_M
        '
        Me.Dgv_Time_M.AllowUserToAddRows = False
        Me.Dgv_Time_M.AllowUserToDeleteRows = False
        Me.Dgv_Time_M.AllowUserToResizeColumns = False
        Me.Dgv_Time_M.AllowUserToResizeRows = False
        Me.Dgv_Time_M.ColumnHeadersHeight = 20
        Me.Dgv_Time_M.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Time_M.ColumnHeadersVisible = False
        Me.Dgv_Time_M.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.Dgv_Time_M.Location = New System.Drawing.Point(441, 42)
        Me.Dgv_Time_M.MultiSelect = False
        Me.Dgv_Time_M.Name = "Dgv_Time_M"
        Me.Dgv_Time_M.ReadOnly = True
        Me.Dgv_Time_M.RowHeadersVisible = False
        Me.Dgv_Time_M.RowHeadersWidth = 25
        Me.Dgv_Time_M.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Time_M.RowTemplate.Height = 14
        Me.Dgv_Time_M.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Dgv_Time_M.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dgv_Time_M.Size = New System.Drawing.Size(121, 170)
        Me.Dgv_Time_M.TabIndex = 884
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
        'Txt_Comm
        '
        Me.Txt_Comm.BackColor = System.Drawing.Color.PowderBlue
        Me.Txt_Comm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Comm.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Comm.Location = New System.Drawing.Point(88, 186)
        Me.Txt_Comm.Name = "Txt_Comm"
        Me.Txt_Comm.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_Comm.Size = New System.Drawing.Size(243, 22)
        Me.Txt_Comm.TabIndex = 885
        '
        'Lbl_Com
        '
        Me.Lbl_Com.AutoSize = True
        Me.Lbl_Com.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Com.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Com.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Com.Location = New System.Drawing.Point(174, 169)
        Me.Lbl_Com.Name = "Lbl_Com"
        Me.Lbl_Com.Size = New System.Drawing.Size(69, 14)
        Me.Lbl_Com.TabIndex = 886
        Me.Lbl_Com.Text = "Commento"
        '
        'Cmb_Mhz
        '
        Me.Cmb_Mhz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Cmb_Mhz.ForeColor = System.Drawing.Color.Blue
        Me.Cmb_Mhz.FormattingEnabled = True
        Me.Cmb_Mhz.Location = New System.Drawing.Point(371, 22)
        Me.Cmb_Mhz.Name = "Cmb_Mhz"
        Me.Cmb_Mhz.Size = New System.Drawing.Size(49, 24)
        Me.Cmb_Mhz.TabIndex = 887
        '
        'Frm_Mod_Log_Hu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(705, 273)
        Me.Controls.Add(Me.Cmb_Mhz)
        Me.Controls.Add(Me.Txt_Comm)
        Me.Controls.Add(Me.Lbl_Com)
        Me.Controls.Add(Me.Dgv_Time_S)
        Me.Controls.Add(Me.Dgv_Time_H)
        Me.Controls.Add(Me.Dgv_Time_M)
        Me.Controls.Add(Me.lbl_Prog_Hu)
        Me.Controls.Add(Me.txt_Prog_ric_Hu)
        Me.Controls.Add(Me.Lbl_Qrb_M)
        Me.Controls.Add(Me.Lbl_Cap)
        Me.Controls.Add(Me.Lbl_Modi)
        Me.Controls.Add(Me.Lbl_Scor)
        Me.Controls.Add(Me.Cmb_Coun)
        Me.Controls.Add(Me.Pic_Qso)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Txt_Sta)
        Me.Controls.Add(Me.Lbl_St)
        Me.Controls.Add(Me.Lbl_Ci)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Lbl_Sp_Day)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Lbl_Flag)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl_Call)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Lbl_Id)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Lbl_Dxcc_M)
        Me.Controls.Add(Me.Lbl_Code_Tou)
        Me.Controls.Add(Me.Lbl_Cod_Tin)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Txt_Zon_Itu)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Txt_Zon_Cq)
        Me.Controls.Add(Me.Txt_Ema_M)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Lbl_Sco)
        Me.Controls.Add(Me.Txt_Note)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Txt_Annul)
        Me.Controls.Add(Me.Txt_Qrg_K)
        Me.Controls.Add(Me.Txt_Locat)
        Me.Controls.Add(Me.Lbl_Tip_Class)
        Me.Controls.Add(Me.Lbl_Ti_Cl)
        Me.Controls.Add(Me.lbl_Tit_Coun)
        Me.Controls.Add(Me.lbl_Oy)
        Me.Controls.Add(Me.lbl_Ope)
        Me.Controls.Add(Me.txt_FM)
        Me.Controls.Add(Me.txt_Oper)
        Me.Controls.Add(Me.txt_Qth)
        Me.Controls.Add(Me.lbl_Qth)
        Me.Controls.Add(Me.lbl_Time)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmb_Banda)
        Me.Controls.Add(Me.cmb_Mod_Hu)
        Me.Controls.Add(Me.lbl_Mod)
        Me.Controls.Add(Me.lbl_Band)
        Me.Controls.Add(Me.lbl_Pro)
        Me.Controls.Add(Me.lbl_Prg)
        Me.Controls.Add(Me.lbl_Pun_Hu)
        Me.Controls.Add(Me.Pic_J)
        Me.Controls.Add(Me.lbl_Avvisa)
        Me.Controls.Add(Me.lbl_Cal)
        Me.Controls.Add(Me.txt_Rice)
        Me.Controls.Add(Me.btn_Fin)
        Me.Controls.Add(Me.btn_fine)
        Me.Controls.Add(Me.btn_Sav)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Pan_Time_C)
        Me.Controls.Add(Me.lbl_P)
        Me.Controls.Add(Me.Lbl_N)
        Me.Controls.Add(Me.btn_Clea)
        Me.Controls.Add(Me.Dtp_Data_M)
        Me.Controls.Add(Me.Pic_Spday)
        Me.Controls.Add(Me.Txt_City)
        Me.Controls.Add(Me.Lbl_Y_Day)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Frm_Mod_Log_Hu"
        Me.Text = "Frm_Mod_Log_Hu"
        Me.TopMost = True
        CType(Me.Pic_Qso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Time_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Time_S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_J, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Time_C.ResumeLayout(False)
        CType(Me.Pic_Spday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Time_M, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

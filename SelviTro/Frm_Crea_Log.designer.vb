Partial Class Frm_Crea_Log
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Crea_Log))
        Me.lbl_Call_L = New System.Windows.Forms.Label
        Me.txt_Find_L = New System.Windows.Forms.TextBox
        Me.btn_Find_L = New System.Windows.Forms.Button
        Me.lbl_Tit_At = New System.Windows.Forms.Label
        Me.btn_Clear = New System.Windows.Forms.Button
        Me.btn_Esci = New System.Windows.Forms.Button
        Me.btn_Crea = New System.Windows.Forms.Button
        Me.btn_Modif = New System.Windows.Forms.Button
        Me.lbl_Avv_At = New System.Windows.Forms.Label
        Me.Cmb_Tip_Cl = New System.Windows.Forms.ComboBox
        Me.Lbl_T_Lo = New System.Windows.Forms.Label
        Me.Lbl_Res_Log_Hu = New System.Windows.Forms.Label
        Me.Txt_Find_R_Hu = New System.Windows.Forms.TextBox
        Me.Btn_Find_R_Hu = New System.Windows.Forms.Button
        Me.Lbl_Lo_Na = New System.Windows.Forms.Label
        Me.Lbl_No_Lo = New System.Windows.Forms.Label
        Me.Lbl_Dir = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Lbl_Op_Re_Hu = New System.Windows.Forms.Label
        Me.Lbl_Ope_Log = New System.Windows.Forms.Label
        Me.Lbl_Ope_Res_Hu = New System.Windows.Forms.Label
        Me.Lbl_Log_Ope = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Lbl_Gen_La = New System.Windows.Forms.Label
        Me.Lbl_Sect_Desc = New System.Windows.Forms.Label
        Me.Lbl_Des_L = New System.Windows.Forms.Label
        Me.Pan_Res_H = New System.Windows.Forms.Panel
        Me.Btn_Camb_Hu = New System.Windows.Forms.Button
        Me.Btn_Mod_R_Hu = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Lbl_Ema_Re_Hu = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lbl_Gen_Re_Hu = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Lbl_Sp_Iq_At = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Lbl_Id = New System.Windows.Forms.Label
        Me.Lbl_Cod_Fl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Lbl_Prg_yn = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Pic_Flag_Log = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Lbl_Log_Num = New System.Windows.Forms.Label
        Me.cmb_Band = New System.Windows.Forms.ComboBox
        Me.cmb_Mod = New System.Windows.Forms.ComboBox
        Me.Lbl_Pref_At = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Lbl_Ema_At = New System.Windows.Forms.Label
        Me.Txt_Loc_St = New System.Windows.Forms.TextBox
        Me.Lbl_Loc = New System.Windows.Forms.Label
        Me.Pan_Scelta = New System.Windows.Forms.Panel
        Me.Lbl_Tit_Sc = New System.Windows.Forms.Label
        Me.Rdb_Att = New System.Windows.Forms.RadioButton
        Me.Pic_St_01 = New System.Windows.Forms.PictureBox
        Me.Pic_St_02 = New System.Windows.Forms.PictureBox
        Me.Btn_Cont = New System.Windows.Forms.Button
        Me.Rdb_Swl = New System.Windows.Forms.RadioButton
        Me.Rdb_Hun = New System.Windows.Forms.RadioButton
        Me.lbl_Avv_Ini = New System.Windows.Forms.Label
        Me.Pan_Hunt = New System.Windows.Forms.Panel
        Me.Chb_Cart_Hu = New System.Windows.Forms.CheckBox
        Me.Chb_Check_Hu = New System.Windows.Forms.CheckBox
        Me.Txt_Loc_St_Hu = New System.Windows.Forms.TextBox
        Me.Lbl_Tit_Hu = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Lbl_Lo_Nh = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Lbl_Name_Lat = New System.Windows.Forms.Label
        Me.Lbl_Ema_Hu = New System.Windows.Forms.Label
        Me.Lbl_Ope_Hu = New System.Windows.Forms.Label
        Me.cmb_Band_Hu = New System.Windows.Forms.ComboBox
        Me.Lbl_Log_Ope_H = New System.Windows.Forms.Label
        Me.cmb_Mod_Hu = New System.Windows.Forms.ComboBox
        Me.Lbl_Gen_Lh = New System.Windows.Forms.Label
        Me.Lbl_Pref_Hu = New System.Windows.Forms.Label
        Me.Lbl_Gen_At = New System.Windows.Forms.Label
        Me.Lbl_Sp_Iq_Hu = New System.Windows.Forms.Label
        Me.Pic_Flag_Cod_H = New System.Windows.Forms.PictureBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Lbl_Prg_H = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Lbl_Log_Num_H = New System.Windows.Forms.Label
        Me.Lbl_Cod_Fl_H = New System.Windows.Forms.Label
        Me.Lbl_Id_H = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Lbl_Sect_Desc_H = New System.Windows.Forms.Label
        Me.Lbl_Sec_Des_Hu = New System.Windows.Forms.Label
        Me.Cmb_Tip_Clh = New System.Windows.Forms.ComboBox
        Me.Lbl_Sec_Hu = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Lbl_Dir_Hu = New System.Windows.Forms.Label
        Me.lbl_Avv_Hu = New System.Windows.Forms.Label
        Me.Pan_Att = New System.Windows.Forms.Panel
        Me.Chb_Cart_At = New System.Windows.Forms.CheckBox
        Me.Pan_Res_A = New System.Windows.Forms.Panel
        Me.Btn_Camb_At = New System.Windows.Forms.Button
        Me.Btn_Mod_R_At = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Lbl_Ema_Re_At = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Lbl_Gen_Re_At = New System.Windows.Forms.Label
        Me.Lbl_Op_Re_At = New System.Windows.Forms.Label
        Me.Btn_Find_R_At = New System.Windows.Forms.Button
        Me.Txt_Find_R_At = New System.Windows.Forms.TextBox
        Me.Lbl_Res_At = New System.Windows.Forms.Label
        Me.Lbl_Res_Ope_At = New System.Windows.Forms.Label
        Me.Chb_Check_At = New System.Windows.Forms.CheckBox
        Me.Btn_Ind = New System.Windows.Forms.Button
        Me.Pan_Find = New System.Windows.Forms.Panel
        Me.Pan_Stsp = New System.Windows.Forms.Panel
        Me.Lbl_Nsp0 = New System.Windows.Forms.Label
        Me.Btn_Respo = New System.Windows.Forms.Button
        Me.Btn_Qr = New System.Windows.Forms.Button
        Me.Cms_Empty = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Pan_Res_H.SuspendLayout()
        CType(Me.Pic_Flag_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Scelta.SuspendLayout()
        CType(Me.Pic_St_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_St_02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Hunt.SuspendLayout()
        CType(Me.Pic_Flag_Cod_H, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Att.SuspendLayout()
        Me.Pan_Res_A.SuspendLayout()
        Me.Pan_Find.SuspendLayout()
        Me.Pan_Stsp.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Call_L
        '
        Me.lbl_Call_L.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Call_L.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_Call_L.Location = New System.Drawing.Point(13, 6)
        Me.lbl_Call_L.Name = "lbl_Call_L"
        Me.lbl_Call_L.Size = New System.Drawing.Size(111, 16)
        Me.lbl_Call_L.TabIndex = 26
        Me.lbl_Call_L.Text = "Nominativo del Log"
        Me.lbl_Call_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Find_L
        '
        Me.txt_Find_L.ContextMenuStrip = Me.Cms_Empty
        Me.txt_Find_L.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Find_L.ForeColor = System.Drawing.Color.Blue
        Me.txt_Find_L.Location = New System.Drawing.Point(7, 24)
        Me.txt_Find_L.Name = "txt_Find_L"
        Me.txt_Find_L.Size = New System.Drawing.Size(125, 22)
        Me.txt_Find_L.TabIndex = 24
        Me.txt_Find_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Find_L
        '
        Me.btn_Find_L.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find_L.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Find_L.Location = New System.Drawing.Point(142, 18)
        Me.btn_Find_L.Name = "btn_Find_L"
        Me.btn_Find_L.Size = New System.Drawing.Size(32, 32)
        Me.btn_Find_L.TabIndex = 25
        Me.btn_Find_L.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find_L.UseVisualStyleBackColor = True
        '
        'lbl_Tit_At
        '
        Me.lbl_Tit_At.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_At.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_At.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_At.Location = New System.Drawing.Point(6, 5)
        Me.lbl_Tit_At.Name = "lbl_Tit_At"
        Me.lbl_Tit_At.Size = New System.Drawing.Size(559, 40)
        Me.lbl_Tit_At.TabIndex = 27
        Me.lbl_Tit_At.Text = "Crea Nuovo Log Attivatore"
        Me.lbl_Tit_At.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.White
        Me.btn_Clear.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear.Location = New System.Drawing.Point(470, 330)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(52, 52)
        Me.btn_Clear.TabIndex = 615
        Me.btn_Clear.Text = "Clear"
        Me.btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear.UseVisualStyleBackColor = False
        '
        'btn_Esci
        '
        Me.btn_Esci.BackColor = System.Drawing.Color.White
        Me.btn_Esci.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Esci.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Esci.Location = New System.Drawing.Point(524, 330)
        Me.btn_Esci.Name = "btn_Esci"
        Me.btn_Esci.Size = New System.Drawing.Size(52, 52)
        Me.btn_Esci.TabIndex = 616
        Me.btn_Esci.Text = "Esci"
        Me.btn_Esci.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Esci.UseVisualStyleBackColor = False
        '
        'btn_Crea
        '
        Me.btn_Crea.BackColor = System.Drawing.Color.White
        Me.btn_Crea.Enabled = False
        Me.btn_Crea.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Crea.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Crea.Location = New System.Drawing.Point(416, 330)
        Me.btn_Crea.Name = "btn_Crea"
        Me.btn_Crea.Size = New System.Drawing.Size(52, 52)
        Me.btn_Crea.TabIndex = 614
        Me.btn_Crea.Text = "Salva"
        Me.btn_Crea.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Crea.UseVisualStyleBackColor = False
        '
        'btn_Modif
        '
        Me.btn_Modif.BackColor = System.Drawing.Color.White
        Me.btn_Modif.Enabled = False
        Me.btn_Modif.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Modif.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Modif.Location = New System.Drawing.Point(362, 330)
        Me.btn_Modif.Name = "btn_Modif"
        Me.btn_Modif.Size = New System.Drawing.Size(52, 52)
        Me.btn_Modif.TabIndex = 618
        Me.btn_Modif.Text = "Modif."
        Me.btn_Modif.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Modif.UseVisualStyleBackColor = False
        '
        'lbl_Avv_At
        '
        Me.lbl_Avv_At.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_At.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_At.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_At.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_At.Location = New System.Drawing.Point(6, 45)
        Me.lbl_Avv_At.Name = "lbl_Avv_At"
        Me.lbl_Avv_At.Size = New System.Drawing.Size(559, 86)
        Me.lbl_Avv_At.TabIndex = 621
        Me.lbl_Avv_At.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Cmb_Tip_Cl
        '
        Me.Cmb_Tip_Cl.BackColor = System.Drawing.Color.White
        Me.Cmb_Tip_Cl.ContextMenuStrip = Me.Cms_Empty
        Me.Cmb_Tip_Cl.Enabled = False
        Me.Cmb_Tip_Cl.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Cmb_Tip_Cl.ForeColor = System.Drawing.Color.Blue
        Me.Cmb_Tip_Cl.FormattingEnabled = True
        Me.Cmb_Tip_Cl.Location = New System.Drawing.Point(6, 209)
        Me.Cmb_Tip_Cl.Name = "Cmb_Tip_Cl"
        Me.Cmb_Tip_Cl.Size = New System.Drawing.Size(115, 24)
        Me.Cmb_Tip_Cl.TabIndex = 622
        '
        'Lbl_T_Lo
        '
        Me.Lbl_T_Lo.AutoSize = True
        Me.Lbl_T_Lo.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_T_Lo.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_T_Lo.Location = New System.Drawing.Point(6, 190)
        Me.Lbl_T_Lo.Name = "Lbl_T_Lo"
        Me.Lbl_T_Lo.Size = New System.Drawing.Size(117, 16)
        Me.Lbl_T_Lo.TabIndex = 623
        Me.Lbl_T_Lo.Text = "Tipo di Log - Settore"
        '
        'Lbl_Res_Log_Hu
        '
        Me.Lbl_Res_Log_Hu.AutoSize = True
        Me.Lbl_Res_Log_Hu.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Res_Log_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Res_Log_Hu.Location = New System.Drawing.Point(17, 4)
        Me.Lbl_Res_Log_Hu.Name = "Lbl_Res_Log_Hu"
        Me.Lbl_Res_Log_Hu.Size = New System.Drawing.Size(80, 16)
        Me.Lbl_Res_Log_Hu.TabIndex = 627
        Me.Lbl_Res_Log_Hu.Text = "Responsabile"
        Me.Lbl_Res_Log_Hu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_Find_R_Hu
        '
        Me.Txt_Find_R_Hu.ContextMenuStrip = Me.Cms_Empty
        Me.Txt_Find_R_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Find_R_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Find_R_Hu.Location = New System.Drawing.Point(12, 22)
        Me.Txt_Find_R_Hu.Name = "Txt_Find_R_Hu"
        Me.Txt_Find_R_Hu.Size = New System.Drawing.Size(88, 22)
        Me.Txt_Find_R_Hu.TabIndex = 625
        Me.Txt_Find_R_Hu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Btn_Find_R_Hu
        '
        Me.Btn_Find_R_Hu.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Find_R_Hu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Find_R_Hu.Location = New System.Drawing.Point(106, 18)
        Me.Btn_Find_R_Hu.Name = "Btn_Find_R_Hu"
        Me.Btn_Find_R_Hu.Size = New System.Drawing.Size(30, 30)
        Me.Btn_Find_R_Hu.TabIndex = 626
        Me.Btn_Find_R_Hu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Find_R_Hu.UseVisualStyleBackColor = True
        '
        'Lbl_Lo_Na
        '
        Me.Lbl_Lo_Na.BackColor = System.Drawing.Color.White
        Me.Lbl_Lo_Na.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Lo_Na.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Lo_Na.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Lo_Na.Location = New System.Drawing.Point(6, 157)
        Me.Lbl_Lo_Na.Name = "Lbl_Lo_Na"
        Me.Lbl_Lo_Na.Size = New System.Drawing.Size(185, 22)
        Me.Lbl_Lo_Na.TabIndex = 628
        Me.Lbl_Lo_Na.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_No_Lo
        '
        Me.Lbl_No_Lo.AutoSize = True
        Me.Lbl_No_Lo.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_No_Lo.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_No_Lo.Location = New System.Drawing.Point(50, 141)
        Me.Lbl_No_Lo.Name = "Lbl_No_Lo"
        Me.Lbl_No_Lo.Size = New System.Drawing.Size(81, 16)
        Me.Lbl_No_Lo.TabIndex = 629
        Me.Lbl_No_Lo.Text = "Nome del Log"
        '
        'Lbl_Dir
        '
        Me.Lbl_Dir.BackColor = System.Drawing.Color.White
        Me.Lbl_Dir.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Dir.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dir.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Dir.Location = New System.Drawing.Point(184, 252)
        Me.Lbl_Dir.Name = "Lbl_Dir"
        Me.Lbl_Dir.Size = New System.Drawing.Size(381, 22)
        Me.Lbl_Dir.TabIndex = 630
        Me.Lbl_Dir.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(344, 236)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 16)
        Me.Label6.TabIndex = 631
        Me.Label6.Text = "Directory - Log"
        '
        'Lbl_Op_Re_Hu
        '
        Me.Lbl_Op_Re_Hu.BackColor = System.Drawing.Color.White
        Me.Lbl_Op_Re_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Op_Re_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Op_Re_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Op_Re_Hu.Location = New System.Drawing.Point(148, 22)
        Me.Lbl_Op_Re_Hu.Name = "Lbl_Op_Re_Hu"
        Me.Lbl_Op_Re_Hu.Size = New System.Drawing.Size(138, 22)
        Me.Lbl_Op_Re_Hu.TabIndex = 632
        Me.Lbl_Op_Re_Hu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Ope_Log
        '
        Me.Lbl_Ope_Log.AutoSize = True
        Me.Lbl_Ope_Log.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ope_Log.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Ope_Log.Location = New System.Drawing.Point(263, 141)
        Me.Lbl_Ope_Log.Name = "Lbl_Ope_Log"
        Me.Lbl_Ope_Log.Size = New System.Drawing.Size(60, 16)
        Me.Lbl_Ope_Log.TabIndex = 633
        Me.Lbl_Ope_Log.Text = "Operatore"
        '
        'Lbl_Ope_Res_Hu
        '
        Me.Lbl_Ope_Res_Hu.AutoSize = True
        Me.Lbl_Ope_Res_Hu.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ope_Res_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Ope_Res_Hu.Location = New System.Drawing.Point(189, 3)
        Me.Lbl_Ope_Res_Hu.Name = "Lbl_Ope_Res_Hu"
        Me.Lbl_Ope_Res_Hu.Size = New System.Drawing.Size(60, 16)
        Me.Lbl_Ope_Res_Hu.TabIndex = 635
        Me.Lbl_Ope_Res_Hu.Text = "Operatore"
        '
        'Lbl_Log_Ope
        '
        Me.Lbl_Log_Ope.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Ope.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Ope.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Ope.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Ope.Location = New System.Drawing.Point(197, 157)
        Me.Lbl_Log_Ope.Name = "Lbl_Log_Ope"
        Me.Lbl_Log_Ope.Size = New System.Drawing.Size(189, 22)
        Me.Lbl_Log_Ope.TabIndex = 634
        Me.Lbl_Log_Ope.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(394, 141)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.TabIndex = 637
        Me.Label11.Text = "Gen."
        '
        'Lbl_Gen_La
        '
        Me.Lbl_Gen_La.BackColor = System.Drawing.Color.White
        Me.Lbl_Gen_La.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Gen_La.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Gen_La.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Gen_La.Location = New System.Drawing.Point(393, 157)
        Me.Lbl_Gen_La.Name = "Lbl_Gen_La"
        Me.Lbl_Gen_La.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Gen_La.TabIndex = 636
        Me.Lbl_Gen_La.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Sect_Desc
        '
        Me.Lbl_Sect_Desc.BackColor = System.Drawing.Color.White
        Me.Lbl_Sect_Desc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Sect_Desc.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sect_Desc.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Sect_Desc.Location = New System.Drawing.Point(139, 209)
        Me.Lbl_Sect_Desc.Name = "Lbl_Sect_Desc"
        Me.Lbl_Sect_Desc.Size = New System.Drawing.Size(259, 22)
        Me.Lbl_Sect_Desc.TabIndex = 638
        Me.Lbl_Sect_Desc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Des_L
        '
        Me.Lbl_Des_L.AutoSize = True
        Me.Lbl_Des_L.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Des_L.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Des_L.Location = New System.Drawing.Point(215, 190)
        Me.Lbl_Des_L.Name = "Lbl_Des_L"
        Me.Lbl_Des_L.Size = New System.Drawing.Size(111, 16)
        Me.Lbl_Des_L.TabIndex = 639
        Me.Lbl_Des_L.Text = "Descrizione Settore"
        '
        'Pan_Res_H
        '
        Me.Pan_Res_H.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Res_H.Controls.Add(Me.Btn_Camb_Hu)
        Me.Pan_Res_H.Controls.Add(Me.Btn_Mod_R_Hu)
        Me.Pan_Res_H.Controls.Add(Me.Label10)
        Me.Pan_Res_H.Controls.Add(Me.Lbl_Ema_Re_Hu)
        Me.Pan_Res_H.Controls.Add(Me.Label2)
        Me.Pan_Res_H.Controls.Add(Me.Lbl_Gen_Re_Hu)
        Me.Pan_Res_H.Controls.Add(Me.Lbl_Op_Re_Hu)
        Me.Pan_Res_H.Controls.Add(Me.Btn_Find_R_Hu)
        Me.Pan_Res_H.Controls.Add(Me.Txt_Find_R_Hu)
        Me.Pan_Res_H.Controls.Add(Me.Lbl_Res_Log_Hu)
        Me.Pan_Res_H.Controls.Add(Me.Lbl_Ope_Res_Hu)
        Me.Pan_Res_H.Location = New System.Drawing.Point(245, 44)
        Me.Pan_Res_H.Name = "Pan_Res_H"
        Me.Pan_Res_H.Size = New System.Drawing.Size(329, 89)
        Me.Pan_Res_H.TabIndex = 640
        Me.Pan_Res_H.Visible = False
        '
        'Btn_Camb_Hu
        '
        Me.Btn_Camb_Hu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Camb_Hu.Location = New System.Drawing.Point(164, 63)
        Me.Btn_Camb_Hu.Name = "Btn_Camb_Hu"
        Me.Btn_Camb_Hu.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Camb_Hu.TabIndex = 660
        Me.Btn_Camb_Hu.Text = "Cambia"
        Me.Btn_Camb_Hu.UseVisualStyleBackColor = True
        '
        'Btn_Mod_R_Hu
        '
        Me.Btn_Mod_R_Hu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Mod_R_Hu.Location = New System.Drawing.Point(245, 63)
        Me.Btn_Mod_R_Hu.Name = "Btn_Mod_R_Hu"
        Me.Btn_Mod_R_Hu.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Mod_R_Hu.TabIndex = 659
        Me.Btn_Mod_R_Hu.Text = "Modifica"
        Me.Btn_Mod_R_Hu.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(56, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 16)
        Me.Label10.TabIndex = 658
        Me.Label10.Text = "Email"
        '
        'Lbl_Ema_Re_Hu
        '
        Me.Lbl_Ema_Re_Hu.BackColor = System.Drawing.Color.White
        Me.Lbl_Ema_Re_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Ema_Re_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ema_Re_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Ema_Re_Hu.Location = New System.Drawing.Point(9, 63)
        Me.Lbl_Ema_Re_Hu.Name = "Lbl_Ema_Re_Hu"
        Me.Lbl_Ema_Re_Hu.Size = New System.Drawing.Size(148, 22)
        Me.Lbl_Ema_Re_Hu.TabIndex = 640
        Me.Lbl_Ema_Re_Hu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(293, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 639
        Me.Label2.Text = "Gen."
        '
        'Lbl_Gen_Re_Hu
        '
        Me.Lbl_Gen_Re_Hu.BackColor = System.Drawing.Color.White
        Me.Lbl_Gen_Re_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Gen_Re_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Gen_Re_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Gen_Re_Hu.Location = New System.Drawing.Point(294, 22)
        Me.Lbl_Gen_Re_Hu.Name = "Lbl_Gen_Re_Hu"
        Me.Lbl_Gen_Re_Hu.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Gen_Re_Hu.TabIndex = 638
        Me.Lbl_Gen_Re_Hu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(543, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 16)
        Me.Label1.TabIndex = 642
        Me.Label1.Text = "Id"
        '
        'Lbl_Sp_Iq_At
        '
        Me.Lbl_Sp_Iq_At.BackColor = System.Drawing.Color.White
        Me.Lbl_Sp_Iq_At.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Sp_Iq_At.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sp_Iq_At.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Sp_Iq_At.Location = New System.Drawing.Point(444, 157)
        Me.Lbl_Sp_Iq_At.Name = "Lbl_Sp_Iq_At"
        Me.Lbl_Sp_Iq_At.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Sp_Iq_At.TabIndex = 641
        Me.Lbl_Sp_Iq_At.Text = "N"
        Me.Lbl_Sp_Iq_At.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(438, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 644
        Me.Label4.Text = "Sp. Iq"
        '
        'Lbl_Id
        '
        Me.Lbl_Id.BackColor = System.Drawing.Color.White
        Me.Lbl_Id.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Id.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Id.Location = New System.Drawing.Point(539, 157)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Id.TabIndex = 643
        Me.Lbl_Id.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Cod_Fl
        '
        Me.Lbl_Cod_Fl.BackColor = System.Drawing.Color.White
        Me.Lbl_Cod_Fl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Cod_Fl.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cod_Fl.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Cod_Fl.Location = New System.Drawing.Point(464, 209)
        Me.Lbl_Cod_Fl.Name = "Lbl_Cod_Fl"
        Me.Lbl_Cod_Fl.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Cod_Fl.TabIndex = 646
        Me.Lbl_Cod_Fl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(468, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 16)
        Me.Label5.TabIndex = 645
        Me.Label5.Text = "Code"
        '
        'Lbl_Prg_yn
        '
        Me.Lbl_Prg_yn.BackColor = System.Drawing.Color.White
        Me.Lbl_Prg_yn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Prg_yn.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Prg_yn.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Prg_yn.Location = New System.Drawing.Point(425, 209)
        Me.Lbl_Prg_yn.Name = "Lbl_Prg_yn"
        Me.Lbl_Prg_yn.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Prg_yn.TabIndex = 648
        Me.Lbl_Prg_yn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(426, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 16)
        Me.Label8.TabIndex = 647
        Me.Label8.Text = "Prg."
        '
        'Pic_Flag_Log
        '
        Me.Pic_Flag_Log.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Flag_Log.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Flag_Log.Location = New System.Drawing.Point(517, 204)
        Me.Pic_Flag_Log.Name = "Pic_Flag_Log"
        Me.Pic_Flag_Log.Size = New System.Drawing.Size(48, 28)
        Me.Pic_Flag_Log.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Flag_Log.TabIndex = 649
        Me.Pic_Flag_Log.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(492, 141)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 16)
        Me.Label3.TabIndex = 651
        Me.Label3.Text = "L. n."
        '
        'Lbl_Log_Num
        '
        Me.Lbl_Log_Num.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Num.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Num.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Num.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Num.Location = New System.Drawing.Point(495, 157)
        Me.Lbl_Log_Num.Name = "Lbl_Log_Num"
        Me.Lbl_Log_Num.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Log_Num.TabIndex = 650
        Me.Lbl_Log_Num.Text = "0"
        Me.Lbl_Log_Num.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb_Band
        '
        Me.cmb_Band.BackColor = System.Drawing.SystemColors.Window
        Me.cmb_Band.ContextMenuStrip = Me.Cms_Empty
        Me.cmb_Band.Enabled = False
        Me.cmb_Band.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Band.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Band.FormattingEnabled = True
        Me.cmb_Band.Location = New System.Drawing.Point(103, 293)
        Me.cmb_Band.Name = "cmb_Band"
        Me.cmb_Band.Size = New System.Drawing.Size(66, 24)
        Me.cmb_Band.TabIndex = 654
        Me.cmb_Band.Text = "Band"
        '
        'cmb_Mod
        '
        Me.cmb_Mod.ContextMenuStrip = Me.Cms_Empty
        Me.cmb_Mod.Enabled = False
        Me.cmb_Mod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Mod.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Mod.FormattingEnabled = True
        Me.cmb_Mod.Location = New System.Drawing.Point(181, 292)
        Me.cmb_Mod.Name = "cmb_Mod"
        Me.cmb_Mod.Size = New System.Drawing.Size(73, 24)
        Me.cmb_Mod.TabIndex = 653
        Me.cmb_Mod.Text = "Mode"
        '
        'Lbl_Pref_At
        '
        Me.Lbl_Pref_At.AutoSize = True
        Me.Lbl_Pref_At.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Pref_At.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Pref_At.Location = New System.Drawing.Point(150, 278)
        Me.Lbl_Pref_At.Name = "Lbl_Pref_At"
        Me.Lbl_Pref_At.Size = New System.Drawing.Size(52, 14)
        Me.Lbl_Pref_At.TabIndex = 655
        Me.Lbl_Pref_At.Text = "Preferiti"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(65, 236)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 16)
        Me.Label7.TabIndex = 657
        Me.Label7.Text = "Email"
        '
        'Lbl_Ema_At
        '
        Me.Lbl_Ema_At.BackColor = System.Drawing.Color.White
        Me.Lbl_Ema_At.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Ema_At.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ema_At.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Ema_At.Location = New System.Drawing.Point(6, 252)
        Me.Lbl_Ema_At.Name = "Lbl_Ema_At"
        Me.Lbl_Ema_At.Size = New System.Drawing.Size(169, 22)
        Me.Lbl_Ema_At.TabIndex = 656
        Me.Lbl_Ema_At.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Loc_St
        '
        Me.Txt_Loc_St.ContextMenuStrip = Me.Cms_Empty
        Me.Txt_Loc_St.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Loc_St.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Loc_St.Location = New System.Drawing.Point(6, 295)
        Me.Txt_Loc_St.Name = "Txt_Loc_St"
        Me.Txt_Loc_St.Size = New System.Drawing.Size(85, 22)
        Me.Txt_Loc_St.TabIndex = 658
        Me.Txt_Loc_St.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Loc
        '
        Me.Lbl_Loc.AutoSize = True
        Me.Lbl_Loc.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Loc.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Loc.Location = New System.Drawing.Point(32, 278)
        Me.Lbl_Loc.Name = "Lbl_Loc"
        Me.Lbl_Loc.Size = New System.Drawing.Size(52, 16)
        Me.Lbl_Loc.TabIndex = 659
        Me.Lbl_Loc.Text = "Locator "
        Me.Lbl_Loc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_Scelta
        '
        Me.Pan_Scelta.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Scelta.Controls.Add(Me.Lbl_Tit_Sc)
        Me.Pan_Scelta.Controls.Add(Me.Rdb_Att)
        Me.Pan_Scelta.Controls.Add(Me.Pic_St_01)
        Me.Pan_Scelta.Controls.Add(Me.Pic_St_02)
        Me.Pan_Scelta.Controls.Add(Me.Btn_Cont)
        Me.Pan_Scelta.Controls.Add(Me.Rdb_Swl)
        Me.Pan_Scelta.Controls.Add(Me.Rdb_Hun)
        Me.Pan_Scelta.Controls.Add(Me.lbl_Avv_Ini)
        Me.Pan_Scelta.Location = New System.Drawing.Point(3, 3)
        Me.Pan_Scelta.Name = "Pan_Scelta"
        Me.Pan_Scelta.Size = New System.Drawing.Size(575, 320)
        Me.Pan_Scelta.TabIndex = 660
        '
        'Lbl_Tit_Sc
        '
        Me.Lbl_Tit_Sc.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Tit_Sc.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tit_Sc.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Tit_Sc.Location = New System.Drawing.Point(8, 6)
        Me.Lbl_Tit_Sc.Name = "Lbl_Tit_Sc"
        Me.Lbl_Tit_Sc.Size = New System.Drawing.Size(559, 40)
        Me.Lbl_Tit_Sc.TabIndex = 661
        Me.Lbl_Tit_Sc.Text = "Crea un Nuovo Log"
        Me.Lbl_Tit_Sc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Rdb_Att
        '
        Me.Rdb_Att.AutoSize = True
        Me.Rdb_Att.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Att.ForeColor = System.Drawing.Color.Blue
        Me.Rdb_Att.Location = New System.Drawing.Point(125, 211)
        Me.Rdb_Att.Name = "Rdb_Att"
        Me.Rdb_Att.Size = New System.Drawing.Size(86, 24)
        Me.Rdb_Att.TabIndex = 652
        Me.Rdb_Att.Text = "Attivatore"
        Me.Rdb_Att.UseVisualStyleBackColor = True
        '
        'Pic_St_01
        '
        Me.Pic_St_01.Location = New System.Drawing.Point(15, 175)
        Me.Pic_St_01.Name = "Pic_St_01"
        Me.Pic_St_01.Size = New System.Drawing.Size(87, 123)
        Me.Pic_St_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_St_01.TabIndex = 649
        Me.Pic_St_01.TabStop = False
        '
        'Pic_St_02
        '
        Me.Pic_St_02.Location = New System.Drawing.Point(498, 175)
        Me.Pic_St_02.Name = "Pic_St_02"
        Me.Pic_St_02.Size = New System.Drawing.Size(65, 91)
        Me.Pic_St_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_St_02.TabIndex = 650
        Me.Pic_St_02.TabStop = False
        '
        'Btn_Cont
        '
        Me.Btn_Cont.BackColor = System.Drawing.Color.Gray
        Me.Btn_Cont.Enabled = False
        Me.Btn_Cont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cont.Location = New System.Drawing.Point(254, 275)
        Me.Btn_Cont.Name = "Btn_Cont"
        Me.Btn_Cont.Size = New System.Drawing.Size(67, 30)
        Me.Btn_Cont.TabIndex = 626
        Me.Btn_Cont.Text = "Continua"
        Me.Btn_Cont.UseVisualStyleBackColor = False
        Me.Btn_Cont.Visible = False
        '
        'Rdb_Swl
        '
        Me.Rdb_Swl.AutoSize = True
        Me.Rdb_Swl.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Swl.ForeColor = System.Drawing.Color.Blue
        Me.Rdb_Swl.Location = New System.Drawing.Point(249, 245)
        Me.Rdb_Swl.Name = "Rdb_Swl"
        Me.Rdb_Swl.Size = New System.Drawing.Size(102, 24)
        Me.Rdb_Swl.TabIndex = 624
        Me.Rdb_Swl.Text = "Swl -Ascolto"
        Me.Rdb_Swl.UseVisualStyleBackColor = True
        Me.Rdb_Swl.Visible = False
        '
        'Rdb_Hun
        '
        Me.Rdb_Hun.AutoSize = True
        Me.Rdb_Hun.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Hun.ForeColor = System.Drawing.Color.Blue
        Me.Rdb_Hun.Location = New System.Drawing.Point(368, 211)
        Me.Rdb_Hun.Name = "Rdb_Hun"
        Me.Rdb_Hun.Size = New System.Drawing.Size(114, 24)
        Me.Rdb_Hun.TabIndex = 623
        Me.Rdb_Hun.Text = "Cacciatore Rtx"
        Me.Rdb_Hun.UseVisualStyleBackColor = True
        '
        'lbl_Avv_Ini
        '
        Me.lbl_Avv_Ini.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_Ini.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_Ini.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_Ini.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_Ini.Location = New System.Drawing.Point(13, 60)
        Me.lbl_Avv_Ini.Name = "lbl_Avv_Ini"
        Me.lbl_Avv_Ini.Size = New System.Drawing.Size(550, 94)
        Me.lbl_Avv_Ini.TabIndex = 622
        Me.lbl_Avv_Ini.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_Hunt
        '
        Me.Pan_Hunt.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Hunt.Controls.Add(Me.Chb_Cart_Hu)
        Me.Pan_Hunt.Controls.Add(Me.Chb_Check_Hu)
        Me.Pan_Hunt.Controls.Add(Me.Txt_Loc_St_Hu)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Tit_Hu)
        Me.Pan_Hunt.Controls.Add(Me.Label13)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Lo_Nh)
        Me.Pan_Hunt.Controls.Add(Me.Pan_Res_H)
        Me.Pan_Hunt.Controls.Add(Me.Label15)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Name_Lat)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Ema_Hu)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Ope_Hu)
        Me.Pan_Hunt.Controls.Add(Me.cmb_Band_Hu)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Log_Ope_H)
        Me.Pan_Hunt.Controls.Add(Me.cmb_Mod_Hu)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Gen_Lh)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Pref_Hu)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Gen_At)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Sp_Iq_Hu)
        Me.Pan_Hunt.Controls.Add(Me.Pic_Flag_Cod_H)
        Me.Pan_Hunt.Controls.Add(Me.Label24)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Prg_H)
        Me.Pan_Hunt.Controls.Add(Me.Label26)
        Me.Pan_Hunt.Controls.Add(Me.Label27)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Log_Num_H)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Cod_Fl_H)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Id_H)
        Me.Pan_Hunt.Controls.Add(Me.Label31)
        Me.Pan_Hunt.Controls.Add(Me.Label32)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Sect_Desc_H)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Sec_Des_Hu)
        Me.Pan_Hunt.Controls.Add(Me.Cmb_Tip_Clh)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Sec_Hu)
        Me.Pan_Hunt.Controls.Add(Me.Label43)
        Me.Pan_Hunt.Controls.Add(Me.Lbl_Dir_Hu)
        Me.Pan_Hunt.Controls.Add(Me.lbl_Avv_Hu)
        Me.Pan_Hunt.Location = New System.Drawing.Point(2, 2)
        Me.Pan_Hunt.Name = "Pan_Hunt"
        Me.Pan_Hunt.Size = New System.Drawing.Size(576, 322)
        Me.Pan_Hunt.TabIndex = 653
        Me.Pan_Hunt.Visible = False
        '
        'Chb_Cart_Hu
        '
        Me.Chb_Cart_Hu.BackColor = System.Drawing.Color.Transparent
        Me.Chb_Cart_Hu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chb_Cart_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_Cart_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Chb_Cart_Hu.Location = New System.Drawing.Point(289, 296)
        Me.Chb_Cart_Hu.Name = "Chb_Cart_Hu"
        Me.Chb_Cart_Hu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chb_Cart_Hu.Size = New System.Drawing.Size(135, 23)
        Me.Chb_Cart_Hu.TabIndex = 693
        Me.Chb_Cart_Hu.Text = "Cartaceo - Differito"
        Me.Chb_Cart_Hu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chb_Cart_Hu.UseVisualStyleBackColor = False
        '
        'Chb_Check_Hu
        '
        Me.Chb_Check_Hu.BackColor = System.Drawing.Color.Transparent
        Me.Chb_Check_Hu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chb_Check_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_Check_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Chb_Check_Hu.Location = New System.Drawing.Point(432, 296)
        Me.Chb_Check_Hu.Name = "Chb_Check_Hu"
        Me.Chb_Check_Hu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chb_Check_Hu.Size = New System.Drawing.Size(135, 23)
        Me.Chb_Check_Hu.TabIndex = 694
        Me.Chb_Check_Hu.Text = "Check Log"
        Me.Chb_Check_Hu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chb_Check_Hu.UseVisualStyleBackColor = False
        '
        'Txt_Loc_St_Hu
        '
        Me.Txt_Loc_St_Hu.ContextMenuStrip = Me.Cms_Empty
        Me.Txt_Loc_St_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Loc_St_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Loc_St_Hu.Location = New System.Drawing.Point(9, 296)
        Me.Txt_Loc_St_Hu.Name = "Txt_Loc_St_Hu"
        Me.Txt_Loc_St_Hu.Size = New System.Drawing.Size(109, 22)
        Me.Txt_Loc_St_Hu.TabIndex = 691
        Me.Txt_Loc_St_Hu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Tit_Hu
        '
        Me.Lbl_Tit_Hu.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Tit_Hu.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tit_Hu.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Tit_Hu.Location = New System.Drawing.Point(9, 3)
        Me.Lbl_Tit_Hu.Name = "Lbl_Tit_Hu"
        Me.Lbl_Tit_Hu.Size = New System.Drawing.Size(559, 40)
        Me.Lbl_Tit_Hu.TabIndex = 660
        Me.Lbl_Tit_Hu.Text = "Crea Nuovo Log Cacciatore"
        Me.Lbl_Tit_Hu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(38, 279)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 16)
        Me.Label13.TabIndex = 692
        Me.Label13.Text = "Locator "
        '
        'Lbl_Lo_Nh
        '
        Me.Lbl_Lo_Nh.BackColor = System.Drawing.Color.White
        Me.Lbl_Lo_Nh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Lo_Nh.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Lo_Nh.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Lo_Nh.Location = New System.Drawing.Point(9, 155)
        Me.Lbl_Lo_Nh.Name = "Lbl_Lo_Nh"
        Me.Lbl_Lo_Nh.Size = New System.Drawing.Size(185, 22)
        Me.Lbl_Lo_Nh.TabIndex = 664
        Me.Lbl_Lo_Nh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(59, 234)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 16)
        Me.Label15.TabIndex = 690
        Me.Label15.Text = "Email"
        '
        'Lbl_Name_Lat
        '
        Me.Lbl_Name_Lat.AutoSize = True
        Me.Lbl_Name_Lat.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Name_Lat.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Name_Lat.Location = New System.Drawing.Point(53, 139)
        Me.Lbl_Name_Lat.Name = "Lbl_Name_Lat"
        Me.Lbl_Name_Lat.Size = New System.Drawing.Size(81, 16)
        Me.Lbl_Name_Lat.TabIndex = 665
        Me.Lbl_Name_Lat.Text = "Nome del Log"
        '
        'Lbl_Ema_Hu
        '
        Me.Lbl_Ema_Hu.BackColor = System.Drawing.Color.White
        Me.Lbl_Ema_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Ema_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ema_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Ema_Hu.Location = New System.Drawing.Point(9, 250)
        Me.Lbl_Ema_Hu.Name = "Lbl_Ema_Hu"
        Me.Lbl_Ema_Hu.Size = New System.Drawing.Size(169, 22)
        Me.Lbl_Ema_Hu.TabIndex = 689
        Me.Lbl_Ema_Hu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Ope_Hu
        '
        Me.Lbl_Ope_Hu.AutoSize = True
        Me.Lbl_Ope_Hu.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ope_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Ope_Hu.Location = New System.Drawing.Point(266, 139)
        Me.Lbl_Ope_Hu.Name = "Lbl_Ope_Hu"
        Me.Lbl_Ope_Hu.Size = New System.Drawing.Size(60, 16)
        Me.Lbl_Ope_Hu.TabIndex = 668
        Me.Lbl_Ope_Hu.Text = "Operatore"
        '
        'cmb_Band_Hu
        '
        Me.cmb_Band_Hu.BackColor = System.Drawing.SystemColors.Window
        Me.cmb_Band_Hu.ContextMenuStrip = Me.Cms_Empty
        Me.cmb_Band_Hu.Enabled = False
        Me.cmb_Band_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Band_Hu.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Band_Hu.FormattingEnabled = True
        Me.cmb_Band_Hu.Location = New System.Drawing.Point(125, 295)
        Me.cmb_Band_Hu.Name = "cmb_Band_Hu"
        Me.cmb_Band_Hu.Size = New System.Drawing.Size(66, 24)
        Me.cmb_Band_Hu.TabIndex = 687
        Me.cmb_Band_Hu.Text = "Band"
        '
        'Lbl_Log_Ope_H
        '
        Me.Lbl_Log_Ope_H.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Ope_H.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Ope_H.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Ope_H.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Ope_H.Location = New System.Drawing.Point(200, 155)
        Me.Lbl_Log_Ope_H.Name = "Lbl_Log_Ope_H"
        Me.Lbl_Log_Ope_H.Size = New System.Drawing.Size(189, 22)
        Me.Lbl_Log_Ope_H.TabIndex = 669
        Me.Lbl_Log_Ope_H.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb_Mod_Hu
        '
        Me.cmb_Mod_Hu.ContextMenuStrip = Me.Cms_Empty
        Me.cmb_Mod_Hu.Enabled = False
        Me.cmb_Mod_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Mod_Hu.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Mod_Hu.FormattingEnabled = True
        Me.cmb_Mod_Hu.Location = New System.Drawing.Point(196, 294)
        Me.cmb_Mod_Hu.Name = "cmb_Mod_Hu"
        Me.cmb_Mod_Hu.Size = New System.Drawing.Size(73, 24)
        Me.cmb_Mod_Hu.TabIndex = 686
        Me.cmb_Mod_Hu.Text = "Mode"
        '
        'Lbl_Gen_Lh
        '
        Me.Lbl_Gen_Lh.BackColor = System.Drawing.Color.White
        Me.Lbl_Gen_Lh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Gen_Lh.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Gen_Lh.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Gen_Lh.Location = New System.Drawing.Point(396, 155)
        Me.Lbl_Gen_Lh.Name = "Lbl_Gen_Lh"
        Me.Lbl_Gen_Lh.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Gen_Lh.TabIndex = 670
        Me.Lbl_Gen_Lh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Pref_Hu
        '
        Me.Lbl_Pref_Hu.AutoSize = True
        Me.Lbl_Pref_Hu.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Pref_Hu.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Pref_Hu.Location = New System.Drawing.Point(169, 280)
        Me.Lbl_Pref_Hu.Name = "Lbl_Pref_Hu"
        Me.Lbl_Pref_Hu.Size = New System.Drawing.Size(52, 14)
        Me.Lbl_Pref_Hu.TabIndex = 688
        Me.Lbl_Pref_Hu.Text = "Preferiti"
        '
        'Lbl_Gen_At
        '
        Me.Lbl_Gen_At.AutoSize = True
        Me.Lbl_Gen_At.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Gen_At.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Gen_At.Location = New System.Drawing.Point(395, 139)
        Me.Lbl_Gen_At.Name = "Lbl_Gen_At"
        Me.Lbl_Gen_At.Size = New System.Drawing.Size(32, 16)
        Me.Lbl_Gen_At.TabIndex = 671
        Me.Lbl_Gen_At.Text = "Gen."
        '
        'Lbl_Sp_Iq_Hu
        '
        Me.Lbl_Sp_Iq_Hu.BackColor = System.Drawing.Color.White
        Me.Lbl_Sp_Iq_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Sp_Iq_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sp_Iq_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Sp_Iq_Hu.Location = New System.Drawing.Point(447, 155)
        Me.Lbl_Sp_Iq_Hu.Name = "Lbl_Sp_Iq_Hu"
        Me.Lbl_Sp_Iq_Hu.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Sp_Iq_Hu.TabIndex = 675
        Me.Lbl_Sp_Iq_Hu.Text = "N"
        Me.Lbl_Sp_Iq_Hu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Pic_Flag_Cod_H
        '
        Me.Pic_Flag_Cod_H.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Flag_Cod_H.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Flag_Cod_H.Location = New System.Drawing.Point(520, 202)
        Me.Pic_Flag_Cod_H.Name = "Pic_Flag_Cod_H"
        Me.Pic_Flag_Cod_H.Size = New System.Drawing.Size(48, 28)
        Me.Pic_Flag_Cod_H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Flag_Cod_H.TabIndex = 683
        Me.Pic_Flag_Cod_H.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label24.Location = New System.Drawing.Point(493, 139)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 16)
        Me.Label24.TabIndex = 685
        Me.Label24.Text = "L. n."
        '
        'Lbl_Prg_H
        '
        Me.Lbl_Prg_H.BackColor = System.Drawing.Color.White
        Me.Lbl_Prg_H.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Prg_H.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Prg_H.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Prg_H.Location = New System.Drawing.Point(428, 207)
        Me.Lbl_Prg_H.Name = "Lbl_Prg_H"
        Me.Lbl_Prg_H.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Prg_H.TabIndex = 682
        Me.Lbl_Prg_H.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.Point(546, 139)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 16)
        Me.Label26.TabIndex = 676
        Me.Label26.Text = "Id"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label27.Location = New System.Drawing.Point(429, 188)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 16)
        Me.Label27.TabIndex = 681
        Me.Label27.Text = "Prg."
        '
        'Lbl_Log_Num_H
        '
        Me.Lbl_Log_Num_H.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Num_H.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Num_H.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Num_H.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Num_H.Location = New System.Drawing.Point(498, 155)
        Me.Lbl_Log_Num_H.Name = "Lbl_Log_Num_H"
        Me.Lbl_Log_Num_H.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Log_Num_H.TabIndex = 684
        Me.Lbl_Log_Num_H.Text = "0"
        Me.Lbl_Log_Num_H.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Cod_Fl_H
        '
        Me.Lbl_Cod_Fl_H.BackColor = System.Drawing.Color.White
        Me.Lbl_Cod_Fl_H.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Cod_Fl_H.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cod_Fl_H.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Cod_Fl_H.Location = New System.Drawing.Point(467, 207)
        Me.Lbl_Cod_Fl_H.Name = "Lbl_Cod_Fl_H"
        Me.Lbl_Cod_Fl_H.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Cod_Fl_H.TabIndex = 680
        Me.Lbl_Cod_Fl_H.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Id_H
        '
        Me.Lbl_Id_H.BackColor = System.Drawing.Color.White
        Me.Lbl_Id_H.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Id_H.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_H.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Id_H.Location = New System.Drawing.Point(542, 155)
        Me.Lbl_Id_H.Name = "Lbl_Id_H"
        Me.Lbl_Id_H.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Id_H.TabIndex = 677
        Me.Lbl_Id_H.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label31.Location = New System.Drawing.Point(471, 188)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(36, 16)
        Me.Label31.TabIndex = 679
        Me.Label31.Text = "Code"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label32.Location = New System.Drawing.Point(442, 139)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 16)
        Me.Label32.TabIndex = 678
        Me.Label32.Text = "Sp. Iq"
        '
        'Lbl_Sect_Desc_H
        '
        Me.Lbl_Sect_Desc_H.BackColor = System.Drawing.Color.White
        Me.Lbl_Sect_Desc_H.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Sect_Desc_H.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sect_Desc_H.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Sect_Desc_H.Location = New System.Drawing.Point(142, 207)
        Me.Lbl_Sect_Desc_H.Name = "Lbl_Sect_Desc_H"
        Me.Lbl_Sect_Desc_H.Size = New System.Drawing.Size(259, 22)
        Me.Lbl_Sect_Desc_H.TabIndex = 672
        Me.Lbl_Sect_Desc_H.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Sec_Des_Hu
        '
        Me.Lbl_Sec_Des_Hu.AutoSize = True
        Me.Lbl_Sec_Des_Hu.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Sec_Des_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Sec_Des_Hu.Location = New System.Drawing.Point(218, 188)
        Me.Lbl_Sec_Des_Hu.Name = "Lbl_Sec_Des_Hu"
        Me.Lbl_Sec_Des_Hu.Size = New System.Drawing.Size(111, 16)
        Me.Lbl_Sec_Des_Hu.TabIndex = 673
        Me.Lbl_Sec_Des_Hu.Text = "Descrizione Settore"
        '
        'Cmb_Tip_Clh
        '
        Me.Cmb_Tip_Clh.BackColor = System.Drawing.Color.White
        Me.Cmb_Tip_Clh.ContextMenuStrip = Me.Cms_Empty
        Me.Cmb_Tip_Clh.Enabled = False
        Me.Cmb_Tip_Clh.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Cmb_Tip_Clh.ForeColor = System.Drawing.Color.Blue
        Me.Cmb_Tip_Clh.FormattingEnabled = True
        Me.Cmb_Tip_Clh.Location = New System.Drawing.Point(9, 207)
        Me.Cmb_Tip_Clh.Name = "Cmb_Tip_Clh"
        Me.Cmb_Tip_Clh.Size = New System.Drawing.Size(115, 24)
        Me.Cmb_Tip_Clh.TabIndex = 662
        '
        'Lbl_Sec_Hu
        '
        Me.Lbl_Sec_Hu.AutoSize = True
        Me.Lbl_Sec_Hu.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Sec_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Sec_Hu.Location = New System.Drawing.Point(12, 188)
        Me.Lbl_Sec_Hu.Name = "Lbl_Sec_Hu"
        Me.Lbl_Sec_Hu.Size = New System.Drawing.Size(117, 16)
        Me.Lbl_Sec_Hu.TabIndex = 663
        Me.Lbl_Sec_Hu.Text = "Tipo di Log - Settore"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label43.Location = New System.Drawing.Point(347, 234)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(87, 16)
        Me.Label43.TabIndex = 667
        Me.Label43.Text = "Directory - Log"
        '
        'Lbl_Dir_Hu
        '
        Me.Lbl_Dir_Hu.BackColor = System.Drawing.Color.White
        Me.Lbl_Dir_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Dir_Hu.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dir_Hu.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Dir_Hu.Location = New System.Drawing.Point(184, 250)
        Me.Lbl_Dir_Hu.Name = "Lbl_Dir_Hu"
        Me.Lbl_Dir_Hu.Size = New System.Drawing.Size(384, 22)
        Me.Lbl_Dir_Hu.TabIndex = 666
        Me.Lbl_Dir_Hu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Avv_Hu
        '
        Me.lbl_Avv_Hu.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_Hu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_Hu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_Hu.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_Hu.Location = New System.Drawing.Point(8, 43)
        Me.lbl_Avv_Hu.Name = "lbl_Avv_Hu"
        Me.lbl_Avv_Hu.Size = New System.Drawing.Size(560, 86)
        Me.lbl_Avv_Hu.TabIndex = 661
        Me.lbl_Avv_Hu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Pan_Att
        '
        Me.Pan_Att.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Att.Controls.Add(Me.Chb_Cart_At)
        Me.Pan_Att.Controls.Add(Me.Pan_Res_A)
        Me.Pan_Att.Controls.Add(Me.Chb_Check_At)
        Me.Pan_Att.Controls.Add(Me.lbl_Avv_At)
        Me.Pan_Att.Controls.Add(Me.Txt_Loc_St)
        Me.Pan_Att.Controls.Add(Me.lbl_Tit_At)
        Me.Pan_Att.Controls.Add(Me.Lbl_Loc)
        Me.Pan_Att.Controls.Add(Me.Lbl_Lo_Na)
        Me.Pan_Att.Controls.Add(Me.Label7)
        Me.Pan_Att.Controls.Add(Me.Lbl_No_Lo)
        Me.Pan_Att.Controls.Add(Me.Lbl_Ema_At)
        Me.Pan_Att.Controls.Add(Me.Lbl_Ope_Log)
        Me.Pan_Att.Controls.Add(Me.cmb_Band)
        Me.Pan_Att.Controls.Add(Me.Lbl_Log_Ope)
        Me.Pan_Att.Controls.Add(Me.cmb_Mod)
        Me.Pan_Att.Controls.Add(Me.Lbl_Gen_La)
        Me.Pan_Att.Controls.Add(Me.Lbl_Pref_At)
        Me.Pan_Att.Controls.Add(Me.Label11)
        Me.Pan_Att.Controls.Add(Me.Lbl_Sp_Iq_At)
        Me.Pan_Att.Controls.Add(Me.Pic_Flag_Log)
        Me.Pan_Att.Controls.Add(Me.Label3)
        Me.Pan_Att.Controls.Add(Me.Lbl_Prg_yn)
        Me.Pan_Att.Controls.Add(Me.Label1)
        Me.Pan_Att.Controls.Add(Me.Label8)
        Me.Pan_Att.Controls.Add(Me.Lbl_Log_Num)
        Me.Pan_Att.Controls.Add(Me.Lbl_Cod_Fl)
        Me.Pan_Att.Controls.Add(Me.Lbl_Id)
        Me.Pan_Att.Controls.Add(Me.Label5)
        Me.Pan_Att.Controls.Add(Me.Label4)
        Me.Pan_Att.Controls.Add(Me.Lbl_Sect_Desc)
        Me.Pan_Att.Controls.Add(Me.Lbl_Des_L)
        Me.Pan_Att.Controls.Add(Me.Cmb_Tip_Cl)
        Me.Pan_Att.Controls.Add(Me.Lbl_T_Lo)
        Me.Pan_Att.Controls.Add(Me.Label6)
        Me.Pan_Att.Controls.Add(Me.Lbl_Dir)
        Me.Pan_Att.Location = New System.Drawing.Point(1, 0)
        Me.Pan_Att.Name = "Pan_Att"
        Me.Pan_Att.Size = New System.Drawing.Size(575, 323)
        Me.Pan_Att.TabIndex = 0
        Me.Pan_Att.Visible = False
        '
        'Chb_Cart_At
        '
        Me.Chb_Cart_At.BackColor = System.Drawing.Color.Transparent
        Me.Chb_Cart_At.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chb_Cart_At.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Chb_Cart_At.ForeColor = System.Drawing.Color.Blue
        Me.Chb_Cart_At.Location = New System.Drawing.Point(276, 292)
        Me.Chb_Cart_At.Name = "Chb_Cart_At"
        Me.Chb_Cart_At.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chb_Cart_At.Size = New System.Drawing.Size(135, 23)
        Me.Chb_Cart_At.TabIndex = 663
        Me.Chb_Cart_At.Text = "Cartaceo"
        Me.Chb_Cart_At.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chb_Cart_At.UseVisualStyleBackColor = False
        '
        'Pan_Res_A
        '
        Me.Pan_Res_A.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Res_A.Controls.Add(Me.Btn_Camb_At)
        Me.Pan_Res_A.Controls.Add(Me.Btn_Mod_R_At)
        Me.Pan_Res_A.Controls.Add(Me.Label9)
        Me.Pan_Res_A.Controls.Add(Me.Lbl_Ema_Re_At)
        Me.Pan_Res_A.Controls.Add(Me.Label33)
        Me.Pan_Res_A.Controls.Add(Me.Lbl_Gen_Re_At)
        Me.Pan_Res_A.Controls.Add(Me.Lbl_Op_Re_At)
        Me.Pan_Res_A.Controls.Add(Me.Btn_Find_R_At)
        Me.Pan_Res_A.Controls.Add(Me.Txt_Find_R_At)
        Me.Pan_Res_A.Controls.Add(Me.Lbl_Res_At)
        Me.Pan_Res_A.Controls.Add(Me.Lbl_Res_Ope_At)
        Me.Pan_Res_A.Location = New System.Drawing.Point(243, 45)
        Me.Pan_Res_A.Name = "Pan_Res_A"
        Me.Pan_Res_A.Size = New System.Drawing.Size(329, 89)
        Me.Pan_Res_A.TabIndex = 662
        Me.Pan_Res_A.Visible = False
        '
        'Btn_Camb_At
        '
        Me.Btn_Camb_At.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Camb_At.Location = New System.Drawing.Point(164, 63)
        Me.Btn_Camb_At.Name = "Btn_Camb_At"
        Me.Btn_Camb_At.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Camb_At.TabIndex = 660
        Me.Btn_Camb_At.Text = "Cambia"
        Me.Btn_Camb_At.UseVisualStyleBackColor = True
        '
        'Btn_Mod_R_At
        '
        Me.Btn_Mod_R_At.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Mod_R_At.Location = New System.Drawing.Point(245, 63)
        Me.Btn_Mod_R_At.Name = "Btn_Mod_R_At"
        Me.Btn_Mod_R_At.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Mod_R_At.TabIndex = 659
        Me.Btn_Mod_R_At.Text = "Modifica"
        Me.Btn_Mod_R_At.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(56, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 16)
        Me.Label9.TabIndex = 658
        Me.Label9.Text = "Email"
        '
        'Lbl_Ema_Re_At
        '
        Me.Lbl_Ema_Re_At.BackColor = System.Drawing.Color.White
        Me.Lbl_Ema_Re_At.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Ema_Re_At.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ema_Re_At.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Ema_Re_At.Location = New System.Drawing.Point(9, 63)
        Me.Lbl_Ema_Re_At.Name = "Lbl_Ema_Re_At"
        Me.Lbl_Ema_Re_At.Size = New System.Drawing.Size(148, 22)
        Me.Lbl_Ema_Re_At.TabIndex = 640
        Me.Lbl_Ema_Re_At.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label33.Location = New System.Drawing.Point(293, 4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 16)
        Me.Label33.TabIndex = 639
        Me.Label33.Text = "Gen."
        '
        'Lbl_Gen_Re_At
        '
        Me.Lbl_Gen_Re_At.BackColor = System.Drawing.Color.White
        Me.Lbl_Gen_Re_At.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Gen_Re_At.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Gen_Re_At.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Gen_Re_At.Location = New System.Drawing.Point(294, 22)
        Me.Lbl_Gen_Re_At.Name = "Lbl_Gen_Re_At"
        Me.Lbl_Gen_Re_At.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Gen_Re_At.TabIndex = 638
        Me.Lbl_Gen_Re_At.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Op_Re_At
        '
        Me.Lbl_Op_Re_At.BackColor = System.Drawing.Color.White
        Me.Lbl_Op_Re_At.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Op_Re_At.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Op_Re_At.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Op_Re_At.Location = New System.Drawing.Point(148, 22)
        Me.Lbl_Op_Re_At.Name = "Lbl_Op_Re_At"
        Me.Lbl_Op_Re_At.Size = New System.Drawing.Size(138, 22)
        Me.Lbl_Op_Re_At.TabIndex = 632
        Me.Lbl_Op_Re_At.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_Find_R_At
        '
        Me.Btn_Find_R_At.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Find_R_At.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Find_R_At.Location = New System.Drawing.Point(111, 18)
        Me.Btn_Find_R_At.Name = "Btn_Find_R_At"
        Me.Btn_Find_R_At.Size = New System.Drawing.Size(30, 30)
        Me.Btn_Find_R_At.TabIndex = 626
        Me.Btn_Find_R_At.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Find_R_At.UseVisualStyleBackColor = True
        '
        'Txt_Find_R_At
        '
        Me.Txt_Find_R_At.ContextMenuStrip = Me.Cms_Empty
        Me.Txt_Find_R_At.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Find_R_At.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Find_R_At.Location = New System.Drawing.Point(12, 22)
        Me.Txt_Find_R_At.Name = "Txt_Find_R_At"
        Me.Txt_Find_R_At.Size = New System.Drawing.Size(88, 22)
        Me.Txt_Find_R_At.TabIndex = 625
        Me.Txt_Find_R_At.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Res_At
        '
        Me.Lbl_Res_At.AutoSize = True
        Me.Lbl_Res_At.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Res_At.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Res_At.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_Res_At.Name = "Lbl_Res_At"
        Me.Lbl_Res_At.Size = New System.Drawing.Size(104, 16)
        Me.Lbl_Res_At.TabIndex = 627
        Me.Lbl_Res_At.Text = "Responsabile Log"
        Me.Lbl_Res_At.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Res_Ope_At
        '
        Me.Lbl_Res_Ope_At.AutoSize = True
        Me.Lbl_Res_Ope_At.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Res_Ope_At.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Res_Ope_At.Location = New System.Drawing.Point(189, 3)
        Me.Lbl_Res_Ope_At.Name = "Lbl_Res_Ope_At"
        Me.Lbl_Res_Ope_At.Size = New System.Drawing.Size(60, 16)
        Me.Lbl_Res_Ope_At.TabIndex = 635
        Me.Lbl_Res_Ope_At.Text = "Operatore"
        '
        'Chb_Check_At
        '
        Me.Chb_Check_At.BackColor = System.Drawing.Color.Transparent
        Me.Chb_Check_At.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chb_Check_At.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Chb_Check_At.ForeColor = System.Drawing.Color.Blue
        Me.Chb_Check_At.Location = New System.Drawing.Point(429, 292)
        Me.Chb_Check_At.Name = "Chb_Check_At"
        Me.Chb_Check_At.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chb_Check_At.Size = New System.Drawing.Size(135, 23)
        Me.Chb_Check_At.TabIndex = 661
        Me.Chb_Check_At.Text = "Check Log"
        Me.Chb_Check_At.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chb_Check_At.UseVisualStyleBackColor = False
        '
        'Btn_Ind
        '
        Me.Btn_Ind.BackColor = System.Drawing.Color.White
        Me.Btn_Ind.Enabled = False
        Me.Btn_Ind.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Ind.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Ind.Location = New System.Drawing.Point(308, 330)
        Me.Btn_Ind.Name = "Btn_Ind"
        Me.Btn_Ind.Size = New System.Drawing.Size(52, 52)
        Me.Btn_Ind.TabIndex = 661
        Me.Btn_Ind.Text = "Indietro"
        Me.Btn_Ind.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Ind.UseVisualStyleBackColor = False
        '
        'Pan_Find
        '
        Me.Pan_Find.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Find.Controls.Add(Me.txt_Find_L)
        Me.Pan_Find.Controls.Add(Me.btn_Find_L)
        Me.Pan_Find.Controls.Add(Me.lbl_Call_L)
        Me.Pan_Find.Location = New System.Drawing.Point(3, 329)
        Me.Pan_Find.Name = "Pan_Find"
        Me.Pan_Find.Size = New System.Drawing.Size(177, 52)
        Me.Pan_Find.TabIndex = 655
        Me.Pan_Find.Visible = False
        '
        'Pan_Stsp
        '
        Me.Pan_Stsp.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Stsp.Controls.Add(Me.Lbl_Nsp0)
        Me.Pan_Stsp.Controls.Add(Me.Btn_Respo)
        Me.Pan_Stsp.Location = New System.Drawing.Point(223, 330)
        Me.Pan_Stsp.Name = "Pan_Stsp"
        Me.Pan_Stsp.Size = New System.Drawing.Size(79, 53)
        Me.Pan_Stsp.TabIndex = 27
        Me.Pan_Stsp.Visible = False
        '
        'Lbl_Nsp0
        '
        Me.Lbl_Nsp0.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Nsp0.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Nsp0.Location = New System.Drawing.Point(4, 5)
        Me.Lbl_Nsp0.Name = "Lbl_Nsp0"
        Me.Lbl_Nsp0.Size = New System.Drawing.Size(72, 17)
        Me.Lbl_Nsp0.TabIndex = 634
        Me.Lbl_Nsp0.Text = "Operatore"
        Me.Lbl_Nsp0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_Respo
        '
        Me.Btn_Respo.BackColor = System.Drawing.Color.White
        Me.Btn_Respo.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Respo.Location = New System.Drawing.Point(2, 25)
        Me.Btn_Respo.Name = "Btn_Respo"
        Me.Btn_Respo.Size = New System.Drawing.Size(76, 23)
        Me.Btn_Respo.TabIndex = 0
        Me.Btn_Respo.Text = "Responsabile"
        Me.Btn_Respo.UseVisualStyleBackColor = False
        '
        'Btn_Qr
        '
        Me.Btn_Qr.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Qr.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Qr.Location = New System.Drawing.Point(185, 349)
        Me.Btn_Qr.Name = "Btn_Qr"
        Me.Btn_Qr.Size = New System.Drawing.Size(32, 32)
        Me.Btn_Qr.TabIndex = 662
        Me.Btn_Qr.Text = "Qrz"
        Me.Btn_Qr.UseVisualStyleBackColor = True
        Me.Btn_Qr.Visible = False
        '
        'Cms_Empty
        '
        Me.Cms_Empty.Name = "Cms_Empty"
        Me.Cms_Empty.Size = New System.Drawing.Size(61, 4)
        '
        'Frm_Crea_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 387)
        Me.ContextMenuStrip = Me.Cms_Empty
        Me.Controls.Add(Me.Btn_Qr)
        Me.Controls.Add(Me.Pan_Stsp)
        Me.Controls.Add(Me.Pan_Find)
        Me.Controls.Add(Me.Btn_Ind)
        Me.Controls.Add(Me.btn_Esci)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.btn_Crea)
        Me.Controls.Add(Me.btn_Modif)
        Me.Controls.Add(Me.Pan_Hunt)
        Me.Controls.Add(Me.Pan_Att)
        Me.Controls.Add(Me.Pan_Scelta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Crea_Log"
        Me.Text = "Frm_Crea_Log"
        Me.TopMost = True
        Me.Pan_Res_H.ResumeLayout(False)
        Me.Pan_Res_H.PerformLayout()
        CType(Me.Pic_Flag_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Scelta.ResumeLayout(False)
        Me.Pan_Scelta.PerformLayout()
        CType(Me.Pic_St_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_St_02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Hunt.ResumeLayout(False)
        Me.Pan_Hunt.PerformLayout()
        CType(Me.Pic_Flag_Cod_H, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Att.ResumeLayout(False)
        Me.Pan_Att.PerformLayout()
        Me.Pan_Res_A.ResumeLayout(False)
        Me.Pan_Res_A.PerformLayout()
        Me.Pan_Find.ResumeLayout(False)
        Me.Pan_Find.PerformLayout()
        Me.Pan_Stsp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

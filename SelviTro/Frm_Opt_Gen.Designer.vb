Partial Class Frm_Opt_Gen
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Opt_Gen))
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.Cms_Empty = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lbl_Dir_L = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_Dir_B = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lbl_Dir_D = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lbl_Dir_Ei = New System.Windows.Forms.Label()
        Me.Btn_M03 = New System.Windows.Forms.Button()
        Me.Btn_M02 = New System.Windows.Forms.Button()
        Me.Btn_M01 = New System.Windows.Forms.Button()
        Me.Btn_C01 = New System.Windows.Forms.Button()
        Me.Btn_C02 = New System.Windows.Forms.Button()
        Me.Btn_C03 = New System.Windows.Forms.Button()
        Me.Btn_C04 = New System.Windows.Forms.Button()
        Me.Btn_M04 = New System.Windows.Forms.Button()
        Me.Btn_Clear = New System.Windows.Forms.Button()
        Me.lbl_Tit_O = New System.Windows.Forms.Label()
        Me.Pan_Pref_2 = New System.Windows.Forms.Panel()
        Me.Lbl_Abi = New System.Windows.Forms.Label()
        Me.Chb_Int = New System.Windows.Forms.CheckBox()
        Me.Pic_Vis_Q = New System.Windows.Forms.PictureBox()
        Me.Pic_Vis_H = New System.Windows.Forms.PictureBox()
        Me.Btn_Test_H = New System.Windows.Forms.Button()
        Me.Btn_Test_Q = New System.Windows.Forms.Button()
        Me.Chb_Ham_YN = New System.Windows.Forms.CheckBox()
        Me.txt_Hamq_Pwd = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_Hamq_Login = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_Qr_Pwd = New System.Windows.Forms.TextBox()
        Me.lbl_Qr_Pwd = New System.Windows.Forms.Label()
        Me.txt_Qr_Login = New System.Windows.Forms.TextBox()
        Me.lbl_Qrz = New System.Windows.Forms.Label()
        Me.Chb_Qrz_YN = New System.Windows.Forms.CheckBox()
        Me.lbl_Avv_Op = New System.Windows.Forms.Label()
        Me.lbl_Opt_Avv = New System.Windows.Forms.Label()
        Me.Pan_Pref_1 = New System.Windows.Forms.Panel()
        Me.Lbl_I_Nome = New System.Windows.Forms.Label()
        Me.Txt_No_In = New System.Windows.Forms.TextBox()
        Me.Lbl_I_Call = New System.Windows.Forms.Label()
        Me.Txt_Ca_In = New System.Windows.Forms.TextBox()
        Me.lbl_Comm = New System.Windows.Forms.Label()
        Me.txt_Comm = New System.Windows.Forms.TextBox()
        Me.Pic_Flag_Att = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Rdb_Ted = New System.Windows.Forms.RadioButton()
        Me.Rdb_Esp = New System.Windows.Forms.RadioButton()
        Me.Rdb_Fra = New System.Windows.Forms.RadioButton()
        Me.Rdb_Eng = New System.Windows.Forms.RadioButton()
        Me.Rdb_Ita = New System.Windows.Forms.RadioButton()
        Me.Lbl_Lang = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_Pref_D = New System.Windows.Forms.TextBox()
        Me.Txt_Pref_F = New System.Windows.Forms.TextBox()
        Me.Chk_Back = New System.Windows.Forms.CheckBox()
        Me.Chk_Qso = New System.Windows.Forms.CheckBox()
        Me.lbl_Ban_P = New System.Windows.Forms.Label()
        Me.cmb_Ban_P = New System.Windows.Forms.ComboBox()
        Me.cmb_Mod_P = New System.Windows.Forms.ComboBox()
        Me.lbl_Mod_P = New System.Windows.Forms.Label()
        Me.chk_Color = New System.Windows.Forms.CheckBox()
        Me.Chk_Call = New System.Windows.Forms.CheckBox()
        Me.chk_Nomi_El = New System.Windows.Forms.CheckBox()
        Me.Pan_Pref_3 = New System.Windows.Forms.Panel()
        Me.Btn_Def = New System.Windows.Forms.Button()
        Me.Btn_Pan1 = New System.Windows.Forms.Button()
        Me.Btn_Pan3 = New System.Windows.Forms.Button()
        Me.Fdb_Gen = New System.Windows.Forms.FolderBrowserDialog()
        Me.Btn_Pan2 = New System.Windows.Forms.Button()
        Me.Lbl_Avv_Q = New System.Windows.Forms.Label()
        Me.Pan_Pref_2.SuspendLayout()
        CType(Me.Pic_Vis_Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Vis_H, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Pref_1.SuspendLayout()
        CType(Me.Pic_Flag_Att, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Pan_Pref_3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Save
        '
        Me.Btn_Save.BackColor = System.Drawing.Color.White
        Me.Btn_Save.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_Save.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Save.ForeColor = System.Drawing.Color.Black
        Me.Btn_Save.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Save.Location = New System.Drawing.Point(465, 308)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(52, 52)
        Me.Btn_Save.TabIndex = 61
        Me.Btn_Save.Text = "Salva"
        Me.Btn_Save.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Save.UseVisualStyleBackColor = False
        '
        'Cms_Empty
        '
        Me.Cms_Empty.Name = "Cms_Empty"
        Me.Cms_Empty.Size = New System.Drawing.Size(61, 4)
        '
        'Btn_Exit
        '
        Me.Btn_Exit.BackColor = System.Drawing.Color.White
        Me.Btn_Exit.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_Exit.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Exit.ForeColor = System.Drawing.Color.Black
        Me.Btn_Exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Exit.Location = New System.Drawing.Point(520, 308)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(52, 52)
        Me.Btn_Exit.TabIndex = 60
        Me.Btn_Exit.Text = "Uscita"
        Me.Btn_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Exit.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(222, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 16)
        Me.Label6.TabIndex = 633
        Me.Label6.Text = "Directory - Logs"
        '
        'Lbl_Dir_L
        '
        Me.Lbl_Dir_L.BackColor = System.Drawing.Color.White
        Me.Lbl_Dir_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Dir_L.ContextMenuStrip = Me.Cms_Empty
        Me.Lbl_Dir_L.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dir_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Dir_L.Location = New System.Drawing.Point(4, 27)
        Me.Lbl_Dir_L.Name = "Lbl_Dir_L"
        Me.Lbl_Dir_L.Size = New System.Drawing.Size(519, 22)
        Me.Lbl_Dir_L.TabIndex = 632
        Me.Lbl_Dir_L.Text = "20"
        Me.Lbl_Dir_L.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(222, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 16)
        Me.Label1.TabIndex = 635
        Me.Label1.Text = "Directory - Backup"
        '
        'Lbl_Dir_B
        '
        Me.Lbl_Dir_B.BackColor = System.Drawing.Color.White
        Me.Lbl_Dir_B.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Dir_B.ContextMenuStrip = Me.Cms_Empty
        Me.Lbl_Dir_B.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dir_B.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Dir_B.Location = New System.Drawing.Point(4, 71)
        Me.Lbl_Dir_B.Name = "Lbl_Dir_B"
        Me.Lbl_Dir_B.Size = New System.Drawing.Size(519, 22)
        Me.Lbl_Dir_B.TabIndex = 634
        Me.Lbl_Dir_B.Text = "18"
        Me.Lbl_Dir_B.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(222, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 16)
        Me.Label3.TabIndex = 637
        Me.Label3.Text = "Directory - Download"
        '
        'Lbl_Dir_D
        '
        Me.Lbl_Dir_D.BackColor = System.Drawing.Color.White
        Me.Lbl_Dir_D.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Dir_D.ContextMenuStrip = Me.Cms_Empty
        Me.Lbl_Dir_D.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dir_D.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Dir_D.Location = New System.Drawing.Point(4, 112)
        Me.Lbl_Dir_D.Name = "Lbl_Dir_D"
        Me.Lbl_Dir_D.Size = New System.Drawing.Size(519, 22)
        Me.Lbl_Dir_D.TabIndex = 636
        Me.Lbl_Dir_D.Text = "22"
        Me.Lbl_Dir_D.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(222, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(139, 16)
        Me.Label5.TabIndex = 639
        Me.Label5.Text = "Directory - Export/Import"
        '
        'Lbl_Dir_Ei
        '
        Me.Lbl_Dir_Ei.BackColor = System.Drawing.Color.White
        Me.Lbl_Dir_Ei.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Dir_Ei.ContextMenuStrip = Me.Cms_Empty
        Me.Lbl_Dir_Ei.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dir_Ei.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Dir_Ei.Location = New System.Drawing.Point(4, 154)
        Me.Lbl_Dir_Ei.Name = "Lbl_Dir_Ei"
        Me.Lbl_Dir_Ei.Size = New System.Drawing.Size(519, 22)
        Me.Lbl_Dir_Ei.TabIndex = 638
        Me.Lbl_Dir_Ei.Text = "21"
        Me.Lbl_Dir_Ei.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_M03
        '
        Me.Btn_M03.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_M03.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_M03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_M03.Location = New System.Drawing.Point(528, 108)
        Me.Btn_M03.Name = "Btn_M03"
        Me.Btn_M03.Size = New System.Drawing.Size(30, 30)
        Me.Btn_M03.TabIndex = 641
        Me.Btn_M03.UseVisualStyleBackColor = False
        '
        'Btn_M02
        '
        Me.Btn_M02.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_M02.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_M02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_M02.Location = New System.Drawing.Point(528, 67)
        Me.Btn_M02.Name = "Btn_M02"
        Me.Btn_M02.Size = New System.Drawing.Size(30, 30)
        Me.Btn_M02.TabIndex = 642
        Me.Btn_M02.UseVisualStyleBackColor = False
        '
        'Btn_M01
        '
        Me.Btn_M01.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_M01.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_M01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_M01.Location = New System.Drawing.Point(529, 23)
        Me.Btn_M01.Name = "Btn_M01"
        Me.Btn_M01.Size = New System.Drawing.Size(30, 30)
        Me.Btn_M01.TabIndex = 643
        Me.Btn_M01.UseVisualStyleBackColor = False
        '
        'Btn_C01
        '
        Me.Btn_C01.BackColor = System.Drawing.Color.Yellow
        Me.Btn_C01.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_C01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_C01.Location = New System.Drawing.Point(528, 23)
        Me.Btn_C01.Name = "Btn_C01"
        Me.Btn_C01.Size = New System.Drawing.Size(30, 30)
        Me.Btn_C01.TabIndex = 647
        Me.Btn_C01.UseVisualStyleBackColor = False
        Me.Btn_C01.Visible = False
        '
        'Btn_C02
        '
        Me.Btn_C02.BackColor = System.Drawing.Color.Yellow
        Me.Btn_C02.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_C02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_C02.Location = New System.Drawing.Point(528, 67)
        Me.Btn_C02.Name = "Btn_C02"
        Me.Btn_C02.Size = New System.Drawing.Size(30, 30)
        Me.Btn_C02.TabIndex = 646
        Me.Btn_C02.UseVisualStyleBackColor = False
        Me.Btn_C02.Visible = False
        '
        'Btn_C03
        '
        Me.Btn_C03.BackColor = System.Drawing.Color.Yellow
        Me.Btn_C03.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_C03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_C03.Location = New System.Drawing.Point(528, 108)
        Me.Btn_C03.Name = "Btn_C03"
        Me.Btn_C03.Size = New System.Drawing.Size(30, 30)
        Me.Btn_C03.TabIndex = 645
        Me.Btn_C03.UseVisualStyleBackColor = False
        Me.Btn_C03.Visible = False
        '
        'Btn_C04
        '
        Me.Btn_C04.BackColor = System.Drawing.Color.Yellow
        Me.Btn_C04.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_C04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_C04.Location = New System.Drawing.Point(528, 150)
        Me.Btn_C04.Name = "Btn_C04"
        Me.Btn_C04.Size = New System.Drawing.Size(30, 30)
        Me.Btn_C04.TabIndex = 644
        Me.Btn_C04.UseVisualStyleBackColor = False
        Me.Btn_C04.Visible = False
        '
        'Btn_M04
        '
        Me.Btn_M04.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_M04.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_M04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_M04.Location = New System.Drawing.Point(528, 150)
        Me.Btn_M04.Name = "Btn_M04"
        Me.Btn_M04.Size = New System.Drawing.Size(30, 30)
        Me.Btn_M04.TabIndex = 640
        Me.Btn_M04.UseVisualStyleBackColor = False
        '
        'Btn_Clear
        '
        Me.Btn_Clear.BackColor = System.Drawing.Color.White
        Me.Btn_Clear.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_Clear.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Clear.Location = New System.Drawing.Point(407, 308)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(52, 52)
        Me.Btn_Clear.TabIndex = 59
        Me.Btn_Clear.Text = "Pulisce"
        Me.Btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Clear.UseVisualStyleBackColor = False
        '
        'lbl_Tit_O
        '
        Me.lbl_Tit_O.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_O.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_O.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_O.Location = New System.Drawing.Point(4, 4)
        Me.lbl_Tit_O.Name = "lbl_Tit_O"
        Me.lbl_Tit_O.Size = New System.Drawing.Size(568, 40)
        Me.lbl_Tit_O.TabIndex = 649
        Me.lbl_Tit_O.Text = "Préférences"
        Me.lbl_Tit_O.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Pan_Pref_2
        '
        Me.Pan_Pref_2.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Pref_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pan_Pref_2.ContextMenuStrip = Me.Cms_Empty
        Me.Pan_Pref_2.Controls.Add(Me.Lbl_Avv_Q)
        Me.Pan_Pref_2.Controls.Add(Me.Lbl_Abi)
        Me.Pan_Pref_2.Controls.Add(Me.Chb_Int)
        Me.Pan_Pref_2.Controls.Add(Me.Pic_Vis_Q)
        Me.Pan_Pref_2.Controls.Add(Me.Pic_Vis_H)
        Me.Pan_Pref_2.Controls.Add(Me.Btn_Test_H)
        Me.Pan_Pref_2.Controls.Add(Me.Btn_Test_Q)
        Me.Pan_Pref_2.Controls.Add(Me.Chb_Ham_YN)
        Me.Pan_Pref_2.Controls.Add(Me.txt_Hamq_Pwd)
        Me.Pan_Pref_2.Controls.Add(Me.Label2)
        Me.Pan_Pref_2.Controls.Add(Me.txt_Hamq_Login)
        Me.Pan_Pref_2.Controls.Add(Me.Label4)
        Me.Pan_Pref_2.Controls.Add(Me.txt_Qr_Pwd)
        Me.Pan_Pref_2.Controls.Add(Me.lbl_Qr_Pwd)
        Me.Pan_Pref_2.Controls.Add(Me.txt_Qr_Login)
        Me.Pan_Pref_2.Controls.Add(Me.lbl_Qrz)
        Me.Pan_Pref_2.Controls.Add(Me.Chb_Qrz_YN)
        Me.Pan_Pref_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pan_Pref_2.Location = New System.Drawing.Point(0, 73)
        Me.Pan_Pref_2.Name = "Pan_Pref_2"
        Me.Pan_Pref_2.Size = New System.Drawing.Size(567, 229)
        Me.Pan_Pref_2.TabIndex = 650
        '
        'Lbl_Abi
        '
        Me.Lbl_Abi.AutoSize = True
        Me.Lbl_Abi.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Abi.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Abi.Location = New System.Drawing.Point(15, 9)
        Me.Lbl_Abi.Name = "Lbl_Abi"
        Me.Lbl_Abi.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_Abi.TabIndex = 245
        Me.Lbl_Abi.Text = "Abilitare"
        '
        'Chb_Int
        '
        Me.Chb_Int.AutoSize = True
        Me.Chb_Int.BackColor = System.Drawing.Color.Transparent
        Me.Chb_Int.ContextMenuStrip = Me.Cms_Empty
        Me.Chb_Int.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_Int.Location = New System.Drawing.Point(12, 103)
        Me.Chb_Int.Name = "Chb_Int"
        Me.Chb_Int.Size = New System.Drawing.Size(83, 20)
        Me.Chb_Int.TabIndex = 244
        Me.Chb_Int.Text = "Uso Internet"
        Me.Chb_Int.UseVisualStyleBackColor = False
        '
        'Pic_Vis_Q
        '
        Me.Pic_Vis_Q.ContextMenuStrip = Me.Cms_Empty
        Me.Pic_Vis_Q.Enabled = False
        Me.Pic_Vis_Q.Location = New System.Drawing.Point(493, 34)
        Me.Pic_Vis_Q.Name = "Pic_Vis_Q"
        Me.Pic_Vis_Q.Size = New System.Drawing.Size(20, 15)
        Me.Pic_Vis_Q.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Vis_Q.TabIndex = 241
        Me.Pic_Vis_Q.TabStop = False
        '
        'Pic_Vis_H
        '
        Me.Pic_Vis_H.ContextMenuStrip = Me.Cms_Empty
        Me.Pic_Vis_H.Enabled = False
        Me.Pic_Vis_H.Location = New System.Drawing.Point(493, 72)
        Me.Pic_Vis_H.Name = "Pic_Vis_H"
        Me.Pic_Vis_H.Size = New System.Drawing.Size(20, 15)
        Me.Pic_Vis_H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Vis_H.TabIndex = 240
        Me.Pic_Vis_H.TabStop = False
        '
        'Btn_Test_H
        '
        Me.Btn_Test_H.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_Test_H.Enabled = False
        Me.Btn_Test_H.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Test_H.ForeColor = System.Drawing.Color.Blue
        Me.Btn_Test_H.Location = New System.Drawing.Point(517, 67)
        Me.Btn_Test_H.Name = "Btn_Test_H"
        Me.Btn_Test_H.Size = New System.Drawing.Size(45, 23)
        Me.Btn_Test_H.TabIndex = 239
        Me.Btn_Test_H.Text = "Test"
        Me.Btn_Test_H.UseVisualStyleBackColor = True
        '
        'Btn_Test_Q
        '
        Me.Btn_Test_Q.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_Test_Q.Enabled = False
        Me.Btn_Test_Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Test_Q.ForeColor = System.Drawing.Color.Blue
        Me.Btn_Test_Q.Location = New System.Drawing.Point(517, 29)
        Me.Btn_Test_Q.Name = "Btn_Test_Q"
        Me.Btn_Test_Q.Size = New System.Drawing.Size(45, 23)
        Me.Btn_Test_Q.TabIndex = 238
        Me.Btn_Test_Q.Text = "Test"
        Me.Btn_Test_Q.UseVisualStyleBackColor = True
        '
        'Chb_Ham_YN
        '
        Me.Chb_Ham_YN.AutoSize = True
        Me.Chb_Ham_YN.BackColor = System.Drawing.Color.Transparent
        Me.Chb_Ham_YN.ContextMenuStrip = Me.Cms_Empty
        Me.Chb_Ham_YN.Enabled = False
        Me.Chb_Ham_YN.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_Ham_YN.Location = New System.Drawing.Point(12, 68)
        Me.Chb_Ham_YN.Name = "Chb_Ham_YN"
        Me.Chb_Ham_YN.Size = New System.Drawing.Size(85, 20)
        Me.Chb_Ham_YN.TabIndex = 235
        Me.Chb_Ham_YN.Text = "Usa HamQth"
        Me.Chb_Ham_YN.UseVisualStyleBackColor = False
        '
        'txt_Hamq_Pwd
        '
        Me.txt_Hamq_Pwd.ContextMenuStrip = Me.Cms_Empty
        Me.txt_Hamq_Pwd.Enabled = False
        Me.txt_Hamq_Pwd.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Hamq_Pwd.ForeColor = System.Drawing.Color.Blue
        Me.txt_Hamq_Pwd.Location = New System.Drawing.Point(344, 68)
        Me.txt_Hamq_Pwd.Name = "txt_Hamq_Pwd"
        Me.txt_Hamq_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txt_Hamq_Pwd.Size = New System.Drawing.Size(148, 22)
        Me.txt_Hamq_Pwd.TabIndex = 234
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(357, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 16)
        Me.Label2.TabIndex = 233
        Me.Label2.Text = "Password"
        '
        'txt_Hamq_Login
        '
        Me.txt_Hamq_Login.ContextMenuStrip = Me.Cms_Empty
        Me.txt_Hamq_Login.Enabled = False
        Me.txt_Hamq_Login.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Hamq_Login.ForeColor = System.Drawing.Color.Blue
        Me.txt_Hamq_Login.Location = New System.Drawing.Point(203, 68)
        Me.txt_Hamq_Login.Name = "txt_Hamq_Login"
        Me.txt_Hamq_Login.Size = New System.Drawing.Size(135, 22)
        Me.txt_Hamq_Login.TabIndex = 232
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(200, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 16)
        Me.Label4.TabIndex = 231
        Me.Label4.Text = "Login"
        '
        'txt_Qr_Pwd
        '
        Me.txt_Qr_Pwd.ContextMenuStrip = Me.Cms_Empty
        Me.txt_Qr_Pwd.Enabled = False
        Me.txt_Qr_Pwd.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Qr_Pwd.ForeColor = System.Drawing.Color.Blue
        Me.txt_Qr_Pwd.Location = New System.Drawing.Point(344, 29)
        Me.txt_Qr_Pwd.Name = "txt_Qr_Pwd"
        Me.txt_Qr_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txt_Qr_Pwd.Size = New System.Drawing.Size(148, 22)
        Me.txt_Qr_Pwd.TabIndex = 229
        '
        'lbl_Qr_Pwd
        '
        Me.lbl_Qr_Pwd.AutoSize = True
        Me.lbl_Qr_Pwd.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Qr_Pwd.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qr_Pwd.Location = New System.Drawing.Point(357, 11)
        Me.lbl_Qr_Pwd.Name = "lbl_Qr_Pwd"
        Me.lbl_Qr_Pwd.Size = New System.Drawing.Size(54, 16)
        Me.lbl_Qr_Pwd.TabIndex = 228
        Me.lbl_Qr_Pwd.Text = "Password"
        '
        'txt_Qr_Login
        '
        Me.txt_Qr_Login.ContextMenuStrip = Me.Cms_Empty
        Me.txt_Qr_Login.Enabled = False
        Me.txt_Qr_Login.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Qr_Login.ForeColor = System.Drawing.Color.Blue
        Me.txt_Qr_Login.Location = New System.Drawing.Point(203, 29)
        Me.txt_Qr_Login.Name = "txt_Qr_Login"
        Me.txt_Qr_Login.Size = New System.Drawing.Size(135, 22)
        Me.txt_Qr_Login.TabIndex = 227
        '
        'lbl_Qrz
        '
        Me.lbl_Qrz.AutoSize = True
        Me.lbl_Qrz.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Qrz.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qrz.Location = New System.Drawing.Point(200, 9)
        Me.lbl_Qrz.Name = "lbl_Qrz"
        Me.lbl_Qrz.Size = New System.Drawing.Size(35, 16)
        Me.lbl_Qrz.TabIndex = 226
        Me.lbl_Qrz.Text = "Login"
        '
        'Chb_Qrz_YN
        '
        Me.Chb_Qrz_YN.AutoSize = True
        Me.Chb_Qrz_YN.BackColor = System.Drawing.Color.Transparent
        Me.Chb_Qrz_YN.ContextMenuStrip = Me.Cms_Empty
        Me.Chb_Qrz_YN.Enabled = False
        Me.Chb_Qrz_YN.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_Qrz_YN.Location = New System.Drawing.Point(12, 29)
        Me.Chb_Qrz_YN.Name = "Chb_Qrz_YN"
        Me.Chb_Qrz_YN.Size = New System.Drawing.Size(64, 20)
        Me.Chb_Qrz_YN.TabIndex = 230
        Me.Chb_Qrz_YN.Text = "Usa Qrz"
        Me.Chb_Qrz_YN.UseVisualStyleBackColor = False
        '
        'lbl_Avv_Op
        '
        Me.lbl_Avv_Op.AutoSize = True
        Me.lbl_Avv_Op.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Avv_Op.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_Op.Location = New System.Drawing.Point(181, 303)
        Me.lbl_Avv_Op.Name = "lbl_Avv_Op"
        Me.lbl_Avv_Op.Size = New System.Drawing.Size(38, 16)
        Me.lbl_Avv_Op.TabIndex = 237
        Me.lbl_Avv_Op.Text = "Avvisi"
        '
        'lbl_Opt_Avv
        '
        Me.lbl_Opt_Avv.BackColor = System.Drawing.Color.White
        Me.lbl_Opt_Avv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Opt_Avv.ContextMenuStrip = Me.Cms_Empty
        Me.lbl_Opt_Avv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Opt_Avv.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Opt_Avv.Location = New System.Drawing.Point(11, 320)
        Me.lbl_Opt_Avv.Name = "lbl_Opt_Avv"
        Me.lbl_Opt_Avv.Size = New System.Drawing.Size(375, 35)
        Me.lbl_Opt_Avv.TabIndex = 236
        Me.lbl_Opt_Avv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Pan_Pref_1
        '
        Me.Pan_Pref_1.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Pref_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pan_Pref_1.ContextMenuStrip = Me.Cms_Empty
        Me.Pan_Pref_1.Controls.Add(Me.Lbl_I_Nome)
        Me.Pan_Pref_1.Controls.Add(Me.Txt_No_In)
        Me.Pan_Pref_1.Controls.Add(Me.Lbl_I_Call)
        Me.Pan_Pref_1.Controls.Add(Me.Txt_Ca_In)
        Me.Pan_Pref_1.Controls.Add(Me.lbl_Comm)
        Me.Pan_Pref_1.Controls.Add(Me.txt_Comm)
        Me.Pan_Pref_1.Controls.Add(Me.Pic_Flag_Att)
        Me.Pan_Pref_1.Controls.Add(Me.Panel1)
        Me.Pan_Pref_1.Controls.Add(Me.Label8)
        Me.Pan_Pref_1.Controls.Add(Me.Label7)
        Me.Pan_Pref_1.Controls.Add(Me.Txt_Pref_D)
        Me.Pan_Pref_1.Controls.Add(Me.Txt_Pref_F)
        Me.Pan_Pref_1.Controls.Add(Me.Chk_Back)
        Me.Pan_Pref_1.Controls.Add(Me.Chk_Qso)
        Me.Pan_Pref_1.Controls.Add(Me.lbl_Ban_P)
        Me.Pan_Pref_1.Controls.Add(Me.cmb_Ban_P)
        Me.Pan_Pref_1.Controls.Add(Me.cmb_Mod_P)
        Me.Pan_Pref_1.Controls.Add(Me.lbl_Mod_P)
        Me.Pan_Pref_1.Controls.Add(Me.chk_Color)
        Me.Pan_Pref_1.Controls.Add(Me.Chk_Call)
        Me.Pan_Pref_1.Controls.Add(Me.chk_Nomi_El)
        Me.Pan_Pref_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pan_Pref_1.Location = New System.Drawing.Point(0, 74)
        Me.Pan_Pref_1.Name = "Pan_Pref_1"
        Me.Pan_Pref_1.Size = New System.Drawing.Size(578, 229)
        Me.Pan_Pref_1.TabIndex = 652
        '
        'Lbl_I_Nome
        '
        Me.Lbl_I_Nome.AutoSize = True
        Me.Lbl_I_Nome.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_I_Nome.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_I_Nome.Location = New System.Drawing.Point(174, 72)
        Me.Lbl_I_Nome.Name = "Lbl_I_Nome"
        Me.Lbl_I_Nome.Size = New System.Drawing.Size(58, 16)
        Me.Lbl_I_Nome.TabIndex = 249
        Me.Lbl_I_Nome.Text = "Inizia Con:"
        '
        'Txt_No_In
        '
        Me.Txt_No_In.ContextMenuStrip = Me.Cms_Empty
        Me.Txt_No_In.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_No_In.ForeColor = System.Drawing.Color.Blue
        Me.Txt_No_In.Location = New System.Drawing.Point(171, 90)
        Me.Txt_No_In.Name = "Txt_No_In"
        Me.Txt_No_In.Size = New System.Drawing.Size(64, 22)
        Me.Txt_No_In.TabIndex = 248
        Me.Txt_No_In.Text = "A"
        Me.Txt_No_In.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_I_Call
        '
        Me.Lbl_I_Call.AutoSize = True
        Me.Lbl_I_Call.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_I_Call.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_I_Call.Location = New System.Drawing.Point(11, 72)
        Me.Lbl_I_Call.Name = "Lbl_I_Call"
        Me.Lbl_I_Call.Size = New System.Drawing.Size(56, 16)
        Me.Lbl_I_Call.TabIndex = 247
        Me.Lbl_I_Call.Text = "Inizia con:"
        '
        'Txt_Ca_In
        '
        Me.Txt_Ca_In.ContextMenuStrip = Me.Cms_Empty
        Me.Txt_Ca_In.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ca_In.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Ca_In.Location = New System.Drawing.Point(9, 90)
        Me.Txt_Ca_In.Name = "Txt_Ca_In"
        Me.Txt_Ca_In.Size = New System.Drawing.Size(50, 22)
        Me.Txt_Ca_In.TabIndex = 246
        Me.Txt_Ca_In.Text = "I"
        Me.Txt_Ca_In.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Comm
        '
        Me.lbl_Comm.AutoSize = True
        Me.lbl_Comm.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Comm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Comm.Location = New System.Drawing.Point(234, 166)
        Me.lbl_Comm.Name = "lbl_Comm"
        Me.lbl_Comm.Size = New System.Drawing.Size(69, 14)
        Me.lbl_Comm.TabIndex = 245
        Me.lbl_Comm.Text = "Commento"
        '
        'txt_Comm
        '
        Me.txt_Comm.BackColor = System.Drawing.Color.White
        Me.txt_Comm.ContextMenuStrip = Me.Cms_Empty
        Me.txt_Comm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Comm.ForeColor = System.Drawing.Color.Blue
        Me.txt_Comm.Location = New System.Drawing.Point(8, 182)
        Me.txt_Comm.Multiline = True
        Me.txt_Comm.Name = "txt_Comm"
        Me.txt_Comm.ReadOnly = True
        Me.txt_Comm.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Comm.Size = New System.Drawing.Size(553, 26)
        Me.txt_Comm.TabIndex = 244
        '
        'Pic_Flag_Att
        '
        Me.Pic_Flag_Att.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Flag_Att.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Flag_Att.ContextMenuStrip = Me.Cms_Empty
        Me.Pic_Flag_Att.Location = New System.Drawing.Point(495, 6)
        Me.Pic_Flag_Att.Name = "Pic_Flag_Att"
        Me.Pic_Flag_Att.Size = New System.Drawing.Size(68, 37)
        Me.Pic_Flag_Att.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Flag_Att.TabIndex = 238
        Me.Pic_Flag_Att.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Rdb_Ted)
        Me.Panel1.Controls.Add(Me.Rdb_Esp)
        Me.Panel1.Controls.Add(Me.Rdb_Fra)
        Me.Panel1.Controls.Add(Me.Rdb_Eng)
        Me.Panel1.Controls.Add(Me.Rdb_Ita)
        Me.Panel1.Controls.Add(Me.Lbl_Lang)
        Me.Panel1.Location = New System.Drawing.Point(4, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(483, 28)
        Me.Panel1.TabIndex = 237
        '
        'Rdb_Ted
        '
        Me.Rdb_Ted.AutoSize = True
        Me.Rdb_Ted.ContextMenuStrip = Me.Cms_Empty
        Me.Rdb_Ted.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Ted.Location = New System.Drawing.Point(396, 4)
        Me.Rdb_Ted.Name = "Rdb_Ted"
        Me.Rdb_Ted.Size = New System.Drawing.Size(65, 20)
        Me.Rdb_Ted.TabIndex = 40
        Me.Rdb_Ted.TabStop = True
        Me.Rdb_Ted.Text = "Tedesco"
        Me.Rdb_Ted.UseVisualStyleBackColor = True
        '
        'Rdb_Esp
        '
        Me.Rdb_Esp.AutoSize = True
        Me.Rdb_Esp.ContextMenuStrip = Me.Cms_Empty
        Me.Rdb_Esp.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Esp.Location = New System.Drawing.Point(309, 4)
        Me.Rdb_Esp.Name = "Rdb_Esp"
        Me.Rdb_Esp.Size = New System.Drawing.Size(71, 20)
        Me.Rdb_Esp.TabIndex = 39
        Me.Rdb_Esp.TabStop = True
        Me.Rdb_Esp.Text = "Spagnolo"
        Me.Rdb_Esp.UseVisualStyleBackColor = True
        '
        'Rdb_Fra
        '
        Me.Rdb_Fra.AutoSize = True
        Me.Rdb_Fra.ContextMenuStrip = Me.Cms_Empty
        Me.Rdb_Fra.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Fra.Location = New System.Drawing.Point(230, 3)
        Me.Rdb_Fra.Name = "Rdb_Fra"
        Me.Rdb_Fra.Size = New System.Drawing.Size(67, 20)
        Me.Rdb_Fra.TabIndex = 38
        Me.Rdb_Fra.TabStop = True
        Me.Rdb_Fra.Text = "Francese"
        Me.Rdb_Fra.UseVisualStyleBackColor = True
        '
        'Rdb_Eng
        '
        Me.Rdb_Eng.AutoSize = True
        Me.Rdb_Eng.ContextMenuStrip = Me.Cms_Empty
        Me.Rdb_Eng.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Eng.Location = New System.Drawing.Point(153, 4)
        Me.Rdb_Eng.Name = "Rdb_Eng"
        Me.Rdb_Eng.Size = New System.Drawing.Size(59, 20)
        Me.Rdb_Eng.TabIndex = 37
        Me.Rdb_Eng.TabStop = True
        Me.Rdb_Eng.Text = "Inglese"
        Me.Rdb_Eng.UseVisualStyleBackColor = True
        '
        'Rdb_Ita
        '
        Me.Rdb_Ita.AutoSize = True
        Me.Rdb_Ita.ContextMenuStrip = Me.Cms_Empty
        Me.Rdb_Ita.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Ita.Location = New System.Drawing.Point(77, 4)
        Me.Rdb_Ita.Name = "Rdb_Ita"
        Me.Rdb_Ita.Size = New System.Drawing.Size(60, 20)
        Me.Rdb_Ita.TabIndex = 36
        Me.Rdb_Ita.TabStop = True
        Me.Rdb_Ita.Text = "Italiano"
        Me.Rdb_Ita.UseVisualStyleBackColor = True
        '
        'Lbl_Lang
        '
        Me.Lbl_Lang.AutoSize = True
        Me.Lbl_Lang.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Lang.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Lang.Location = New System.Drawing.Point(8, 6)
        Me.Lbl_Lang.Name = "Lbl_Lang"
        Me.Lbl_Lang.Size = New System.Drawing.Size(61, 16)
        Me.Lbl_Lang.TabIndex = 35
        Me.Lbl_Lang.Text = "Linguaggio"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(279, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 16)
        Me.Label8.TabIndex = 236
        Me.Label8.Text = "Rst Dig"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(215, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 16)
        Me.Label7.TabIndex = 235
        Me.Label7.Text = "Rst ssb"
        '
        'Txt_Pref_D
        '
        Me.Txt_Pref_D.ContextMenuStrip = Me.Cms_Empty
        Me.Txt_Pref_D.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pref_D.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Pref_D.Location = New System.Drawing.Point(277, 135)
        Me.Txt_Pref_D.Name = "Txt_Pref_D"
        Me.Txt_Pref_D.Size = New System.Drawing.Size(40, 22)
        Me.Txt_Pref_D.TabIndex = 234
        Me.Txt_Pref_D.Text = "599"
        Me.Txt_Pref_D.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Pref_F
        '
        Me.Txt_Pref_F.ContextMenuStrip = Me.Cms_Empty
        Me.Txt_Pref_F.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pref_F.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Pref_F.Location = New System.Drawing.Point(213, 135)
        Me.Txt_Pref_F.Name = "Txt_Pref_F"
        Me.Txt_Pref_F.Size = New System.Drawing.Size(40, 22)
        Me.Txt_Pref_F.TabIndex = 233
        Me.Txt_Pref_F.Text = "59"
        Me.Txt_Pref_F.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chk_Back
        '
        Me.Chk_Back.AutoSize = True
        Me.Chk_Back.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Back.ContextMenuStrip = Me.Cms_Empty
        Me.Chk_Back.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Back.Location = New System.Drawing.Point(441, 48)
        Me.Chk_Back.Name = "Chk_Back"
        Me.Chk_Back.Size = New System.Drawing.Size(86, 20)
        Me.Chk_Back.TabIndex = 71
        Me.Chk_Back.Text = "Auto Backup"
        Me.Chk_Back.UseVisualStyleBackColor = False
        '
        'Chk_Qso
        '
        Me.Chk_Qso.AutoSize = True
        Me.Chk_Qso.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Qso.ContextMenuStrip = Me.Cms_Empty
        Me.Chk_Qso.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Qso.Location = New System.Drawing.Point(346, 50)
        Me.Chk_Qso.Name = "Chk_Qso"
        Me.Chk_Qso.Size = New System.Drawing.Size(70, 20)
        Me.Chk_Qso.TabIndex = 70
        Me.Chk_Qso.Text = "Vedi Qso"
        Me.Chk_Qso.UseVisualStyleBackColor = False
        '
        'lbl_Ban_P
        '
        Me.lbl_Ban_P.AutoSize = True
        Me.lbl_Ban_P.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ban_P.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ban_P.Location = New System.Drawing.Point(109, 117)
        Me.lbl_Ban_P.Name = "lbl_Ban_P"
        Me.lbl_Ban_P.Size = New System.Drawing.Size(79, 16)
        Me.lbl_Ban_P.TabIndex = 69
        Me.lbl_Ban_P.Text = "Banda Preferita"
        '
        'cmb_Ban_P
        '
        Me.cmb_Ban_P.ContextMenuStrip = Me.Cms_Empty
        Me.cmb_Ban_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Ban_P.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Ban_P.FormattingEnabled = True
        Me.cmb_Ban_P.Location = New System.Drawing.Point(111, 135)
        Me.cmb_Ban_P.Name = "cmb_Ban_P"
        Me.cmb_Ban_P.Size = New System.Drawing.Size(75, 21)
        Me.cmb_Ban_P.TabIndex = 68
        '
        'cmb_Mod_P
        '
        Me.cmb_Mod_P.ContextMenuStrip = Me.Cms_Empty
        Me.cmb_Mod_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Mod_P.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Mod_P.FormattingEnabled = True
        Me.cmb_Mod_P.Location = New System.Drawing.Point(8, 135)
        Me.cmb_Mod_P.Name = "cmb_Mod_P"
        Me.cmb_Mod_P.Size = New System.Drawing.Size(75, 21)
        Me.cmb_Mod_P.TabIndex = 67
        '
        'lbl_Mod_P
        '
        Me.lbl_Mod_P.AutoSize = True
        Me.lbl_Mod_P.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Mod_P.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mod_P.Location = New System.Drawing.Point(5, 117)
        Me.lbl_Mod_P.Name = "lbl_Mod_P"
        Me.lbl_Mod_P.Size = New System.Drawing.Size(77, 16)
        Me.lbl_Mod_P.TabIndex = 66
        Me.lbl_Mod_P.Text = "Modo Preferito"
        '
        'chk_Color
        '
        Me.chk_Color.AutoSize = True
        Me.chk_Color.BackColor = System.Drawing.Color.Transparent
        Me.chk_Color.ContextMenuStrip = Me.Cms_Empty
        Me.chk_Color.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Color.Location = New System.Drawing.Point(346, 90)
        Me.chk_Color.Name = "chk_Color"
        Me.chk_Color.Size = New System.Drawing.Size(98, 20)
        Me.chk_Color.TabIndex = 65
        Me.chk_Color.Text = "Sfondi Colorati"
        Me.chk_Color.UseVisualStyleBackColor = False
        '
        'Chk_Call
        '
        Me.Chk_Call.AutoSize = True
        Me.Chk_Call.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Call.ContextMenuStrip = Me.Cms_Empty
        Me.Chk_Call.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Call.Location = New System.Drawing.Point(8, 50)
        Me.Chk_Call.Name = "Chk_Call"
        Me.Chk_Call.Size = New System.Drawing.Size(134, 20)
        Me.Chk_Call.TabIndex = 64
        Me.Chk_Call.Text = "Suggerimento Callsign"
        Me.Chk_Call.UseVisualStyleBackColor = False
        '
        'chk_Nomi_El
        '
        Me.chk_Nomi_El.AutoSize = True
        Me.chk_Nomi_El.BackColor = System.Drawing.Color.Transparent
        Me.chk_Nomi_El.ContextMenuStrip = Me.Cms_Empty
        Me.chk_Nomi_El.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Nomi_El.Location = New System.Drawing.Point(172, 50)
        Me.chk_Nomi_El.Name = "chk_Nomi_El"
        Me.chk_Nomi_El.Size = New System.Drawing.Size(168, 20)
        Me.chk_Nomi_El.TabIndex = 63
        Me.chk_Nomi_El.Text = "Suggerimento Nomi operatore"
        Me.chk_Nomi_El.UseVisualStyleBackColor = False
        '
        'Pan_Pref_3
        '
        Me.Pan_Pref_3.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Pref_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pan_Pref_3.ContextMenuStrip = Me.Cms_Empty
        Me.Pan_Pref_3.Controls.Add(Me.Btn_Def)
        Me.Pan_Pref_3.Controls.Add(Me.Lbl_Dir_L)
        Me.Pan_Pref_3.Controls.Add(Me.Label3)
        Me.Pan_Pref_3.Controls.Add(Me.Label5)
        Me.Pan_Pref_3.Controls.Add(Me.Lbl_Dir_D)
        Me.Pan_Pref_3.Controls.Add(Me.Label1)
        Me.Pan_Pref_3.Controls.Add(Me.Lbl_Dir_Ei)
        Me.Pan_Pref_3.Controls.Add(Me.Lbl_Dir_B)
        Me.Pan_Pref_3.Controls.Add(Me.Label6)
        Me.Pan_Pref_3.Controls.Add(Me.Btn_M01)
        Me.Pan_Pref_3.Controls.Add(Me.Btn_M02)
        Me.Pan_Pref_3.Controls.Add(Me.Btn_M03)
        Me.Pan_Pref_3.Controls.Add(Me.Btn_M04)
        Me.Pan_Pref_3.Controls.Add(Me.Btn_C04)
        Me.Pan_Pref_3.Controls.Add(Me.Btn_C03)
        Me.Pan_Pref_3.Controls.Add(Me.Btn_C02)
        Me.Pan_Pref_3.Controls.Add(Me.Btn_C01)
        Me.Pan_Pref_3.Location = New System.Drawing.Point(4, 77)
        Me.Pan_Pref_3.Name = "Pan_Pref_3"
        Me.Pan_Pref_3.Size = New System.Drawing.Size(565, 223)
        Me.Pan_Pref_3.TabIndex = 648
        Me.Pan_Pref_3.Visible = False
        '
        'Btn_Def
        '
        Me.Btn_Def.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_Def.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Def.Location = New System.Drawing.Point(225, 193)
        Me.Btn_Def.Name = "Btn_Def"
        Me.Btn_Def.Size = New System.Drawing.Size(90, 23)
        Me.Btn_Def.TabIndex = 246
        Me.Btn_Def.Text = "Predefinito"
        Me.Btn_Def.UseVisualStyleBackColor = True
        '
        'Btn_Pan1
        '
        Me.Btn_Pan1.BackColor = System.Drawing.Color.White
        Me.Btn_Pan1.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_Pan1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Pan1.Location = New System.Drawing.Point(4, 51)
        Me.Btn_Pan1.Name = "Btn_Pan1"
        Me.Btn_Pan1.Size = New System.Drawing.Size(95, 23)
        Me.Btn_Pan1.TabIndex = 648
        Me.Btn_Pan1.Text = "Preferenze 1"
        Me.Btn_Pan1.UseVisualStyleBackColor = False
        '
        'Btn_Pan3
        '
        Me.Btn_Pan3.BackColor = System.Drawing.Color.White
        Me.Btn_Pan3.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_Pan3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Pan3.Location = New System.Drawing.Point(198, 51)
        Me.Btn_Pan3.Name = "Btn_Pan3"
        Me.Btn_Pan3.Size = New System.Drawing.Size(95, 23)
        Me.Btn_Pan3.TabIndex = 649
        Me.Btn_Pan3.Text = "Preferenze 3"
        Me.Btn_Pan3.UseVisualStyleBackColor = False
        '
        'Fdb_Gen
        '
        Me.Fdb_Gen.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.Fdb_Gen.SelectedPath = "C:\"
        '
        'Btn_Pan2
        '
        Me.Btn_Pan2.BackColor = System.Drawing.Color.White
        Me.Btn_Pan2.ContextMenuStrip = Me.Cms_Empty
        Me.Btn_Pan2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Pan2.Location = New System.Drawing.Point(100, 51)
        Me.Btn_Pan2.Name = "Btn_Pan2"
        Me.Btn_Pan2.Size = New System.Drawing.Size(95, 23)
        Me.Btn_Pan2.TabIndex = 651
        Me.Btn_Pan2.Text = "Preferenze 2"
        Me.Btn_Pan2.UseVisualStyleBackColor = False
        '
        'Lbl_Avv_Q
        '
        Me.Lbl_Avv_Q.BackColor = System.Drawing.Color.White
        Me.Lbl_Avv_Q.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Avv_Q.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Avv_Q.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Avv_Q.Location = New System.Drawing.Point(12, 145)
        Me.Lbl_Avv_Q.Name = "Lbl_Avv_Q"
        Me.Lbl_Avv_Q.Size = New System.Drawing.Size(548, 74)
        Me.Lbl_Avv_Q.TabIndex = 246
        Me.Lbl_Avv_Q.Text = "Label9"
        Me.Lbl_Avv_Q.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frm_Opt_Gen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 364)
        Me.ContextMenuStrip = Me.Cms_Empty
        Me.Controls.Add(Me.Btn_Pan2)
        Me.Controls.Add(Me.Btn_Pan1)
        Me.Controls.Add(Me.Btn_Pan3)
        Me.Controls.Add(Me.lbl_Tit_O)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.lbl_Avv_Op)
        Me.Controls.Add(Me.Btn_Clear)
        Me.Controls.Add(Me.lbl_Opt_Avv)
        Me.Controls.Add(Me.Pan_Pref_2)
        Me.Controls.Add(Me.Pan_Pref_3)
        Me.Controls.Add(Me.Pan_Pref_1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Frm_Opt_Gen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.Pan_Pref_2.ResumeLayout(False)
        Me.Pan_Pref_2.PerformLayout()
        CType(Me.Pic_Vis_Q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Vis_H, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Pref_1.ResumeLayout(False)
        Me.Pan_Pref_1.PerformLayout()
        CType(Me.Pic_Flag_Att, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Pan_Pref_3.ResumeLayout(False)
        Me.Pan_Pref_3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

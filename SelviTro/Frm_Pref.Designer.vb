<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Pref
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Pref))
        Me.chk_Nomi_El = New System.Windows.Forms.CheckBox
        Me.btn_Test_H = New System.Windows.Forms.Button
        Me.btn_Test_Q = New System.Windows.Forms.Button
        Me.lbl_Avv_Op = New System.Windows.Forms.Label
        Me.lbl_Opt_Avv = New System.Windows.Forms.Label
        Me.chk_Ham_YN = New System.Windows.Forms.CheckBox
        Me.txt_Hamq_Pwd = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_Hamq_Login = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_Qr_Pwd = New System.Windows.Forms.TextBox
        Me.lbl_Qr_Pwd = New System.Windows.Forms.Label
        Me.txt_Qr_Login = New System.Windows.Forms.TextBox
        Me.lbl_Qrz = New System.Windows.Forms.Label
        Me.chk_Qrz_YN = New System.Windows.Forms.CheckBox
        Me.Chk_Call = New System.Windows.Forms.CheckBox
        Me.chk_Color = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Rdb_Ted = New System.Windows.Forms.RadioButton
        Me.Rdb_Esp = New System.Windows.Forms.RadioButton
        Me.Rdb_Fra = New System.Windows.Forms.RadioButton
        Me.Rdb_Eng = New System.Windows.Forms.RadioButton
        Me.Rdb_Ita = New System.Windows.Forms.RadioButton
        Me.Lbl_Lang = New System.Windows.Forms.Label
        Me.lbl_Ban_P = New System.Windows.Forms.Label
        Me.cmb_Ban_P = New System.Windows.Forms.ComboBox
        Me.cmb_Mod_P = New System.Windows.Forms.ComboBox
        Me.lbl_Mod_P = New System.Windows.Forms.Label
        Me.lbl_Title_Opt = New System.Windows.Forms.Label
        Me.Btn_Clear = New System.Windows.Forms.Button
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.Btn_Save = New System.Windows.Forms.Button
        Me.Pic_Vis_H = New System.Windows.Forms.PictureBox
        Me.Pic_Vis_Q = New System.Windows.Forms.PictureBox
        Me.Chk_Qso = New System.Windows.Forms.CheckBox
        Me.Chk_Back = New System.Windows.Forms.CheckBox
        Me.Pic_Flag_Att = New System.Windows.Forms.PictureBox
        Me.Pic_Flag_Qso = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        CType(Me.Pic_Vis_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Vis_Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Flag_Att, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Flag_Qso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chk_Nomi_El
        '
        Me.chk_Nomi_El.AutoSize = True
        Me.chk_Nomi_El.BackColor = System.Drawing.Color.Transparent
        Me.chk_Nomi_El.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Nomi_El.Location = New System.Drawing.Point(5, 77)
        Me.chk_Nomi_El.Name = "chk_Nomi_El"
        Me.chk_Nomi_El.Size = New System.Drawing.Size(168, 20)
        Me.chk_Nomi_El.TabIndex = 47
        Me.chk_Nomi_El.Text = "Suggerimento Nomi operatore"
        Me.chk_Nomi_El.UseVisualStyleBackColor = False
        '
        'btn_Test_H
        '
        Me.btn_Test_H.Enabled = False
        Me.btn_Test_H.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Test_H.ForeColor = System.Drawing.Color.Blue
        Me.btn_Test_H.Location = New System.Drawing.Point(422, 311)
        Me.btn_Test_H.Name = "btn_Test_H"
        Me.btn_Test_H.Size = New System.Drawing.Size(45, 23)
        Me.btn_Test_H.TabIndex = 46
        Me.btn_Test_H.Text = "Test"
        Me.btn_Test_H.UseVisualStyleBackColor = True
        '
        'btn_Test_Q
        '
        Me.btn_Test_Q.Enabled = False
        Me.btn_Test_Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Test_Q.ForeColor = System.Drawing.Color.Blue
        Me.btn_Test_Q.Location = New System.Drawing.Point(422, 273)
        Me.btn_Test_Q.Name = "btn_Test_Q"
        Me.btn_Test_Q.Size = New System.Drawing.Size(45, 23)
        Me.btn_Test_Q.TabIndex = 45
        Me.btn_Test_Q.Text = "Test"
        Me.btn_Test_Q.UseVisualStyleBackColor = True
        '
        'lbl_Avv_Op
        '
        Me.lbl_Avv_Op.AutoSize = True
        Me.lbl_Avv_Op.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Avv_Op.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_Op.Location = New System.Drawing.Point(115, 334)
        Me.lbl_Avv_Op.Name = "lbl_Avv_Op"
        Me.lbl_Avv_Op.Size = New System.Drawing.Size(38, 16)
        Me.lbl_Avv_Op.TabIndex = 44
        Me.lbl_Avv_Op.Text = "Avvisi"
        '
        'lbl_Opt_Avv
        '
        Me.lbl_Opt_Avv.BackColor = System.Drawing.Color.White
        Me.lbl_Opt_Avv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Opt_Avv.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Opt_Avv.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Opt_Avv.Location = New System.Drawing.Point(3, 358)
        Me.lbl_Opt_Avv.Name = "lbl_Opt_Avv"
        Me.lbl_Opt_Avv.Size = New System.Drawing.Size(275, 60)
        Me.lbl_Opt_Avv.TabIndex = 43
        Me.lbl_Opt_Avv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chk_Ham_YN
        '
        Me.chk_Ham_YN.BackColor = System.Drawing.Color.Transparent
        Me.chk_Ham_YN.Enabled = False
        Me.chk_Ham_YN.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Ham_YN.Location = New System.Drawing.Point(3, 312)
        Me.chk_Ham_YN.Name = "chk_Ham_YN"
        Me.chk_Ham_YN.Size = New System.Drawing.Size(106, 22)
        Me.chk_Ham_YN.TabIndex = 41
        Me.chk_Ham_YN.Text = "Abilita HamQth"
        Me.chk_Ham_YN.UseVisualStyleBackColor = False
        '
        'txt_Hamq_Pwd
        '
        Me.txt_Hamq_Pwd.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Hamq_Pwd.ForeColor = System.Drawing.Color.Black
        Me.txt_Hamq_Pwd.Location = New System.Drawing.Point(249, 312)
        Me.txt_Hamq_Pwd.Name = "txt_Hamq_Pwd"
        Me.txt_Hamq_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txt_Hamq_Pwd.Size = New System.Drawing.Size(148, 22)
        Me.txt_Hamq_Pwd.TabIndex = 40
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(262, 296)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 16)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Password"
        '
        'txt_Hamq_Login
        '
        Me.txt_Hamq_Login.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Hamq_Login.ForeColor = System.Drawing.Color.Blue
        Me.txt_Hamq_Login.Location = New System.Drawing.Point(108, 312)
        Me.txt_Hamq_Login.Name = "txt_Hamq_Login"
        Me.txt_Hamq_Login.Size = New System.Drawing.Size(135, 22)
        Me.txt_Hamq_Login.TabIndex = 38
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(105, 296)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 16)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Login"
        '
        'txt_Qr_Pwd
        '
        Me.txt_Qr_Pwd.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Qr_Pwd.ForeColor = System.Drawing.Color.Black
        Me.txt_Qr_Pwd.Location = New System.Drawing.Point(249, 273)
        Me.txt_Qr_Pwd.Name = "txt_Qr_Pwd"
        Me.txt_Qr_Pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txt_Qr_Pwd.Size = New System.Drawing.Size(148, 22)
        Me.txt_Qr_Pwd.TabIndex = 35
        '
        'lbl_Qr_Pwd
        '
        Me.lbl_Qr_Pwd.AutoSize = True
        Me.lbl_Qr_Pwd.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Qr_Pwd.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qr_Pwd.Location = New System.Drawing.Point(262, 257)
        Me.lbl_Qr_Pwd.Name = "lbl_Qr_Pwd"
        Me.lbl_Qr_Pwd.Size = New System.Drawing.Size(54, 16)
        Me.lbl_Qr_Pwd.TabIndex = 34
        Me.lbl_Qr_Pwd.Text = "Password"
        '
        'txt_Qr_Login
        '
        Me.txt_Qr_Login.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Qr_Login.ForeColor = System.Drawing.Color.Blue
        Me.txt_Qr_Login.Location = New System.Drawing.Point(108, 273)
        Me.txt_Qr_Login.Name = "txt_Qr_Login"
        Me.txt_Qr_Login.Size = New System.Drawing.Size(135, 22)
        Me.txt_Qr_Login.TabIndex = 33
        '
        'lbl_Qrz
        '
        Me.lbl_Qrz.AutoSize = True
        Me.lbl_Qrz.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Qrz.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qrz.Location = New System.Drawing.Point(105, 257)
        Me.lbl_Qrz.Name = "lbl_Qrz"
        Me.lbl_Qrz.Size = New System.Drawing.Size(35, 16)
        Me.lbl_Qrz.TabIndex = 32
        Me.lbl_Qrz.Text = "Login"
        '
        'chk_Qrz_YN
        '
        Me.chk_Qrz_YN.BackColor = System.Drawing.Color.Transparent
        Me.chk_Qrz_YN.Enabled = False
        Me.chk_Qrz_YN.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Qrz_YN.Location = New System.Drawing.Point(3, 273)
        Me.chk_Qrz_YN.Name = "chk_Qrz_YN"
        Me.chk_Qrz_YN.Size = New System.Drawing.Size(133, 22)
        Me.chk_Qrz_YN.TabIndex = 36
        Me.chk_Qrz_YN.Text = "Abilita Qrz"
        Me.chk_Qrz_YN.UseVisualStyleBackColor = False
        '
        'Chk_Call
        '
        Me.Chk_Call.AutoSize = True
        Me.Chk_Call.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Call.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Call.Location = New System.Drawing.Point(6, 105)
        Me.Chk_Call.Name = "Chk_Call"
        Me.Chk_Call.Size = New System.Drawing.Size(134, 20)
        Me.Chk_Call.TabIndex = 48
        Me.Chk_Call.Text = "Suggerimento Callsign"
        Me.Chk_Call.UseVisualStyleBackColor = False
        '
        'chk_Color
        '
        Me.chk_Color.AutoSize = True
        Me.chk_Color.BackColor = System.Drawing.Color.Transparent
        Me.chk_Color.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Color.Location = New System.Drawing.Point(194, 77)
        Me.chk_Color.Name = "chk_Color"
        Me.chk_Color.Size = New System.Drawing.Size(98, 20)
        Me.chk_Color.TabIndex = 49
        Me.chk_Color.Text = "Sfondi Colorati"
        Me.chk_Color.UseVisualStyleBackColor = False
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
        Me.Panel1.Location = New System.Drawing.Point(5, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(467, 28)
        Me.Panel1.TabIndex = 50
        '
        'Rdb_Ted
        '
        Me.Rdb_Ted.AutoSize = True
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
        Me.Rdb_Esp.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Esp.Location = New System.Drawing.Point(315, 4)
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
        Me.Rdb_Fra.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Fra.Location = New System.Drawing.Point(229, 4)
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
        Me.Rdb_Eng.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Eng.Location = New System.Drawing.Point(155, 4)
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
        Me.Rdb_Ita.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Ita.Location = New System.Drawing.Point(81, 4)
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
        Me.Lbl_Lang.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Lang.Name = "Lbl_Lang"
        Me.Lbl_Lang.Size = New System.Drawing.Size(61, 16)
        Me.Lbl_Lang.TabIndex = 35
        Me.Lbl_Lang.Text = "Linguaggio"
        '
        'lbl_Ban_P
        '
        Me.lbl_Ban_P.AutoSize = True
        Me.lbl_Ban_P.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ban_P.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ban_P.Location = New System.Drawing.Point(91, 143)
        Me.lbl_Ban_P.Name = "lbl_Ban_P"
        Me.lbl_Ban_P.Size = New System.Drawing.Size(79, 16)
        Me.lbl_Ban_P.TabIndex = 54
        Me.lbl_Ban_P.Text = "Banda Preferita"
        '
        'cmb_Ban_P
        '
        Me.cmb_Ban_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Ban_P.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Ban_P.FormattingEnabled = True
        Me.cmb_Ban_P.Location = New System.Drawing.Point(96, 159)
        Me.cmb_Ban_P.Name = "cmb_Ban_P"
        Me.cmb_Ban_P.Size = New System.Drawing.Size(75, 21)
        Me.cmb_Ban_P.TabIndex = 53
        '
        'cmb_Mod_P
        '
        Me.cmb_Mod_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Mod_P.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Mod_P.FormattingEnabled = True
        Me.cmb_Mod_P.Location = New System.Drawing.Point(5, 160)
        Me.cmb_Mod_P.Name = "cmb_Mod_P"
        Me.cmb_Mod_P.Size = New System.Drawing.Size(75, 21)
        Me.cmb_Mod_P.TabIndex = 52
        '
        'lbl_Mod_P
        '
        Me.lbl_Mod_P.AutoSize = True
        Me.lbl_Mod_P.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Mod_P.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mod_P.Location = New System.Drawing.Point(3, 143)
        Me.lbl_Mod_P.Name = "lbl_Mod_P"
        Me.lbl_Mod_P.Size = New System.Drawing.Size(77, 16)
        Me.lbl_Mod_P.TabIndex = 51
        Me.lbl_Mod_P.Text = "Modo Preferito"
        '
        'lbl_Title_Opt
        '
        Me.lbl_Title_Opt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Title_Opt.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Title_Opt.ForeColor = System.Drawing.Color.Red
        Me.lbl_Title_Opt.Location = New System.Drawing.Point(86, 1)
        Me.lbl_Title_Opt.Name = "lbl_Title_Opt"
        Me.lbl_Title_Opt.Size = New System.Drawing.Size(312, 38)
        Me.lbl_Title_Opt.TabIndex = 55
        Me.lbl_Title_Opt.Text = "Preferenze"
        Me.lbl_Title_Opt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_Clear
        '
        Me.Btn_Clear.BackColor = System.Drawing.Color.White
        Me.Btn_Clear.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Clear.Location = New System.Drawing.Point(303, 366)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(52, 52)
        Me.Btn_Clear.TabIndex = 56
        Me.Btn_Clear.Text = "Pulisce"
        Me.Btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Clear.UseVisualStyleBackColor = False
        '
        'Btn_Exit
        '
        Me.Btn_Exit.BackColor = System.Drawing.Color.White
        Me.Btn_Exit.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Exit.Location = New System.Drawing.Point(414, 366)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(52, 52)
        Me.Btn_Exit.TabIndex = 57
        Me.Btn_Exit.Text = "Uscita"
        Me.Btn_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Exit.UseVisualStyleBackColor = False
        '
        'Btn_Save
        '
        Me.Btn_Save.BackColor = System.Drawing.Color.White
        Me.Btn_Save.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Save.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Save.Location = New System.Drawing.Point(359, 366)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(52, 52)
        Me.Btn_Save.TabIndex = 58
        Me.Btn_Save.Text = "Salva"
        Me.Btn_Save.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Save.UseVisualStyleBackColor = False
        '
        'Pic_Vis_H
        '
        Me.Pic_Vis_H.Location = New System.Drawing.Point(395, 312)
        Me.Pic_Vis_H.Name = "Pic_Vis_H"
        Me.Pic_Vis_H.Size = New System.Drawing.Size(22, 22)
        Me.Pic_Vis_H.TabIndex = 59
        Me.Pic_Vis_H.TabStop = False
        '
        'Pic_Vis_Q
        '
        Me.Pic_Vis_Q.Location = New System.Drawing.Point(395, 273)
        Me.Pic_Vis_Q.Name = "Pic_Vis_Q"
        Me.Pic_Vis_Q.Size = New System.Drawing.Size(22, 22)
        Me.Pic_Vis_Q.TabIndex = 60
        Me.Pic_Vis_Q.TabStop = False
        '
        'Chk_Qso
        '
        Me.Chk_Qso.AutoSize = True
        Me.Chk_Qso.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Qso.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Qso.Location = New System.Drawing.Point(380, 77)
        Me.Chk_Qso.Name = "Chk_Qso"
        Me.Chk_Qso.Size = New System.Drawing.Size(70, 20)
        Me.Chk_Qso.TabIndex = 61
        Me.Chk_Qso.Text = "Vedi Qso"
        Me.Chk_Qso.UseVisualStyleBackColor = False
        '
        'Chk_Back
        '
        Me.Chk_Back.AutoSize = True
        Me.Chk_Back.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Back.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Back.Location = New System.Drawing.Point(380, 105)
        Me.Chk_Back.Name = "Chk_Back"
        Me.Chk_Back.Size = New System.Drawing.Size(86, 20)
        Me.Chk_Back.TabIndex = 62
        Me.Chk_Back.Text = "Auto Backup"
        Me.Chk_Back.UseVisualStyleBackColor = False
        '
        'Pic_Flag_Att
        '
        Me.Pic_Flag_Att.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Flag_Att.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Flag_Att.Location = New System.Drawing.Point(404, 1)
        Me.Pic_Flag_Att.Name = "Pic_Flag_Att"
        Me.Pic_Flag_Att.Size = New System.Drawing.Size(68, 37)
        Me.Pic_Flag_Att.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Flag_Att.TabIndex = 224
        Me.Pic_Flag_Att.TabStop = False
        '
        'Pic_Flag_Qso
        '
        Me.Pic_Flag_Qso.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Flag_Qso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Flag_Qso.Location = New System.Drawing.Point(5, 2)
        Me.Pic_Flag_Qso.Name = "Pic_Flag_Qso"
        Me.Pic_Flag_Qso.Size = New System.Drawing.Size(68, 37)
        Me.Pic_Flag_Qso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Flag_Qso.TabIndex = 223
        Me.Pic_Flag_Qso.TabStop = False
        '
        'Frm_Pref
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(478, 454)
        Me.Controls.Add(Me.Pic_Flag_Att)
        Me.Controls.Add(Me.Pic_Flag_Qso)
        Me.Controls.Add(Me.Chk_Back)
        Me.Controls.Add(Me.Chk_Qso)
        Me.Controls.Add(Me.Pic_Vis_Q)
        Me.Controls.Add(Me.Pic_Vis_H)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Btn_Clear)
        Me.Controls.Add(Me.lbl_Title_Opt)
        Me.Controls.Add(Me.lbl_Ban_P)
        Me.Controls.Add(Me.cmb_Ban_P)
        Me.Controls.Add(Me.cmb_Mod_P)
        Me.Controls.Add(Me.lbl_Mod_P)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chk_Color)
        Me.Controls.Add(Me.Chk_Call)
        Me.Controls.Add(Me.chk_Nomi_El)
        Me.Controls.Add(Me.btn_Test_H)
        Me.Controls.Add(Me.btn_Test_Q)
        Me.Controls.Add(Me.lbl_Avv_Op)
        Me.Controls.Add(Me.lbl_Opt_Avv)
        Me.Controls.Add(Me.chk_Ham_YN)
        Me.Controls.Add(Me.txt_Hamq_Pwd)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_Hamq_Login)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_Qr_Pwd)
        Me.Controls.Add(Me.lbl_Qr_Pwd)
        Me.Controls.Add(Me.txt_Qr_Login)
        Me.Controls.Add(Me.lbl_Qrz)
        Me.Controls.Add(Me.chk_Qrz_YN)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Pref"
        Me.Text = "Preferenze"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Pic_Vis_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Vis_Q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Flag_Att, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Flag_Qso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk_Nomi_El As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Test_H As System.Windows.Forms.Button
    Friend WithEvents btn_Test_Q As System.Windows.Forms.Button
    Friend WithEvents lbl_Avv_Op As System.Windows.Forms.Label
    Friend WithEvents lbl_Opt_Avv As System.Windows.Forms.Label
    Friend WithEvents chk_Ham_YN As System.Windows.Forms.CheckBox
    Friend WithEvents txt_Hamq_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_Hamq_Login As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Qr_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Qr_Pwd As System.Windows.Forms.Label
    Friend WithEvents txt_Qr_Login As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Qrz As System.Windows.Forms.Label
    Friend WithEvents chk_Qrz_YN As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Call As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Color As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Rdb_Ted As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Esp As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Fra As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Eng As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Ita As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl_Lang As System.Windows.Forms.Label
    Friend WithEvents lbl_Ban_P As System.Windows.Forms.Label
    Friend WithEvents cmb_Ban_P As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Mod_P As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Mod_P As System.Windows.Forms.Label
    Friend WithEvents lbl_Title_Opt As System.Windows.Forms.Label
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Pic_Vis_H As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Vis_Q As System.Windows.Forms.PictureBox
    Friend WithEvents Chk_Qso As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Back As System.Windows.Forms.CheckBox
    Friend WithEvents Pic_Flag_Att As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Flag_Qso As System.Windows.Forms.PictureBox
End Class

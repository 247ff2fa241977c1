Partial Class Frm_Exp_Log
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Exp_Log))
        Me.btn_Perc = New System.Windows.Forms.Button()
        Me.btn_fine = New System.Windows.Forms.Button()
        Me.btn_Exp = New System.Windows.Forms.Button()
        Me.lbl_Tit_L = New System.Windows.Forms.Label()
        Me.Pan_Scl = New System.Windows.Forms.Panel()
        Me.Lbl_Ex_Ti = New System.Windows.Forms.Label()
        Me.Rdb_Azz = New System.Windows.Forms.RadioButton()
        Me.Rdb_Tra = New System.Windows.Forms.RadioButton()
        Me.Rdb_Adc = New System.Windows.Forms.RadioButton()
        Me.Rdb_Adg = New System.Windows.Forms.RadioButton()
        Me.Rdb_Cab = New System.Windows.Forms.RadioButton()
        Me.Rdb_Exc = New System.Windows.Forms.RadioButton()
        Me.Rtb_Exp = New System.Windows.Forms.RichTextBox()
        Me.Lbl_Avvi_1 = New System.Windows.Forms.Label()
        Me.Pgb_Stato = New System.Windows.Forms.ProgressBar()
        Me.Tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.Lbl_Avvi_2 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lbl_Qso_N = New System.Windows.Forms.Label()
        Me.Lbl_Log_N = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Fdb_Exp = New System.Windows.Forms.FolderBrowserDialog()
        Me.Pan_Exc = New System.Windows.Forms.Panel()
        Me.Lbl_Exp_Exc = New System.Windows.Forms.Label()
        Me.Lbl_Exc_For1 = New System.Windows.Forms.Label()
        Me.Lbl_Exc_For3 = New System.Windows.Forms.Label()
        Me.Rdb_Exc_Comp = New System.Windows.Forms.RadioButton()
        Me.Rdb_Exc_Rid = New System.Windows.Forms.RadioButton()
        Me.Pan_Adi_C = New System.Windows.Forms.Panel()
        Me.Btn_Sel = New System.Windows.Forms.Button()
        Me.Lbl_Adi_Cus = New System.Windows.Forms.Label()
        Me.Lbl_Av2 = New System.Windows.Forms.Label()
        Me.Pan_Adi_G = New System.Windows.Forms.Panel()
        Me.Lbl_Adi_Gen = New System.Windows.Forms.Label()
        Me.Pan_Cab = New System.Windows.Forms.Panel()
        Me.Lbl_Cab_Gen = New System.Windows.Forms.Label()
        Me.Pan_Sel_Adi = New System.Windows.Forms.Panel()
        Me.chb_27 = New System.Windows.Forms.CheckBox()
        Me.Btn_Esc = New System.Windows.Forms.Button()
        Me.Chb_26 = New System.Windows.Forms.CheckBox()
        Me.Chb_23 = New System.Windows.Forms.CheckBox()
        Me.Chb_24 = New System.Windows.Forms.CheckBox()
        Me.Chb_25 = New System.Windows.Forms.CheckBox()
        Me.Chb_11 = New System.Windows.Forms.CheckBox()
        Me.Chb_19 = New System.Windows.Forms.CheckBox()
        Me.Chb_18 = New System.Windows.Forms.CheckBox()
        Me.Chb_17 = New System.Windows.Forms.CheckBox()
        Me.Chb_13 = New System.Windows.Forms.CheckBox()
        Me.Chb_16 = New System.Windows.Forms.CheckBox()
        Me.Chb_15 = New System.Windows.Forms.CheckBox()
        Me.Chb_14 = New System.Windows.Forms.CheckBox()
        Me.Chb_08 = New System.Windows.Forms.CheckBox()
        Me.Chb_09 = New System.Windows.Forms.CheckBox()
        Me.Chb_02 = New System.Windows.Forms.CheckBox()
        Me.Chb_01 = New System.Windows.Forms.CheckBox()
        Me.Chb_03 = New System.Windows.Forms.CheckBox()
        Me.Chb_21 = New System.Windows.Forms.CheckBox()
        Me.Chb_07 = New System.Windows.Forms.CheckBox()
        Me.Chb_06 = New System.Windows.Forms.CheckBox()
        Me.Chb_12 = New System.Windows.Forms.CheckBox()
        Me.Chb_05 = New System.Windows.Forms.CheckBox()
        Me.Chb_04 = New System.Windows.Forms.CheckBox()
        Me.Chb_20 = New System.Windows.Forms.CheckBox()
        Me.Chb_10 = New System.Windows.Forms.CheckBox()
        Me.Chb_22 = New System.Windows.Forms.CheckBox()
        Me.Chb_All = New System.Windows.Forms.CheckBox()
        Me.Btn_Conf = New System.Windows.Forms.Button()
        Me.Pan_Cab_1 = New System.Windows.Forms.Panel()
        Me.Btn_Esci_Cab = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_Call_Resp = New System.Windows.Forms.TextBox()
        Me.Btn_Cab_Conf = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lbl_Comm = New System.Windows.Forms.Label()
        Me.Rtb_Comm = New System.Windows.Forms.RichTextBox()
        Me.Txt_Ema_Cab = New System.Windows.Forms.TextBox()
        Me.Cms_Empty = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Pan_Scl.SuspendLayout()
        Me.Pan_Exc.SuspendLayout()
        Me.Pan_Adi_C.SuspendLayout()
        Me.Pan_Adi_G.SuspendLayout()
        Me.Pan_Cab.SuspendLayout()
        Me.Pan_Sel_Adi.SuspendLayout()
        Me.Pan_Cab_1.SuspendLayout()
        Me.SuspendLayout()
        'btn_Perc
        Me.btn_Perc.BackColor = System.Drawing.Color.White
        Me.btn_Perc.Enabled = False
        Me.btn_Perc.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Perc.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Perc.Location = New System.Drawing.Point(68, 253)
        Me.btn_Perc.Name = "btn_Perc"
        Me.btn_Perc.Size = New System.Drawing.Size(52, 51)
        Me.btn_Perc.TabIndex = 196
        Me.btn_Perc.Text = "Cambia"
        Me.btn_Perc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Perc.UseVisualStyleBackColor = False
        'btn_fine
        Me.btn_fine.BackColor = System.Drawing.Color.White
        Me.btn_fine.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_fine.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_fine.Location = New System.Drawing.Point(479, 253)
        Me.btn_fine.Name = "btn_fine"
        Me.btn_fine.Size = New System.Drawing.Size(52, 51)
        Me.btn_fine.TabIndex = 194
        Me.btn_fine.Text = "Exit"
        Me.btn_fine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_fine.UseVisualStyleBackColor = False
        'btn_Exp
        Me.btn_Exp.BackColor = System.Drawing.Color.White
        Me.btn_Exp.Enabled = False
        Me.btn_Exp.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Exp.Location = New System.Drawing.Point(12, 253)
        Me.btn_Exp.Name = "btn_Exp"
        Me.btn_Exp.Size = New System.Drawing.Size(52, 51)
        Me.btn_Exp.TabIndex = 195
        Me.btn_Exp.Text = "Esporta"
        Me.btn_Exp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Exp.UseVisualStyleBackColor = False
        'lbl_Tit_L
        Me.lbl_Tit_L.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_L.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_L.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_L.Location = New System.Drawing.Point(1, 2)
        Me.lbl_Tit_L.Name = "lbl_Tit_L"
        Me.lbl_Tit_L.Size = New System.Drawing.Size(530, 40)
        Me.lbl_Tit_L.TabIndex = 197
        Me.lbl_Tit_L.Text = "Esporta Log"
        Me.lbl_Tit_L.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Pan_Scl
        Me.Pan_Scl.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Scl.Controls.Add(Me.Lbl_Ex_Ti)
        Me.Pan_Scl.Controls.Add(Me.Rdb_Azz)
        Me.Pan_Scl.Controls.Add(Me.Rdb_Tra)
        Me.Pan_Scl.Controls.Add(Me.Rdb_Adc)
        Me.Pan_Scl.Controls.Add(Me.Rdb_Adg)
        Me.Pan_Scl.Controls.Add(Me.Rdb_Cab)
        Me.Pan_Scl.Controls.Add(Me.Rdb_Exc)
        Me.Pan_Scl.Location = New System.Drawing.Point(1, 45)
        Me.Pan_Scl.Name = "Pan_Scl"
        Me.Pan_Scl.Size = New System.Drawing.Size(126, 159)
        Me.Pan_Scl.TabIndex = 198
        'Lbl_Ex_Ti
        Me.Lbl_Ex_Ti.AutoSize = True
        Me.Lbl_Ex_Ti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ex_Ti.Location = New System.Drawing.Point(8, 6)
        Me.Lbl_Ex_Ti.Name = "Lbl_Ex_Ti"
        Me.Lbl_Ex_Ti.Size = New System.Drawing.Size(68, 13)
        Me.Lbl_Ex_Ti.TabIndex = 205
        Me.Lbl_Ex_Ti.Text = "Esporta in:"
        'Rdb_Azz
        Me.Rdb_Azz.AutoSize = True
        Me.Rdb_Azz.Checked = True
        Me.Rdb_Azz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Azz.Location = New System.Drawing.Point(11, 132)
        Me.Rdb_Azz.Name = "Rdb_Azz"
        Me.Rdb_Azz.Size = New System.Drawing.Size(63, 17)
        Me.Rdb_Azz.TabIndex = 204
        Me.Rdb_Azz.TabStop = True
        Me.Rdb_Azz.Text = "Azzera"
        Me.Rdb_Azz.UseVisualStyleBackColor = True
        'Rdb_Tra
        Me.Rdb_Tra.AutoSize = True
        Me.Rdb_Tra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Tra.Location = New System.Drawing.Point(11, 110)
        Me.Rdb_Tra.Name = "Rdb_Tra"
        Me.Rdb_Tra.Size = New System.Drawing.Size(102, 17)
        Me.Rdb_Tra.TabIndex = 203
        Me.Rdb_Tra.Text = "Trasferimento"
        Me.Rdb_Tra.UseVisualStyleBackColor = True
        'Rdb_Adc
        Me.Rdb_Adc.AutoSize = True
        Me.Rdb_Adc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Adc.Location = New System.Drawing.Point(11, 88)
        Me.Rdb_Adc.Name = "Rdb_Adc"
        Me.Rdb_Adc.Size = New System.Drawing.Size(92, 17)
        Me.Rdb_Adc.TabIndex = 202
        Me.Rdb_Adc.Text = "Adif Custom"
        Me.Rdb_Adc.UseVisualStyleBackColor = True
        'Rdb_Adg
        Me.Rdb_Adg.AutoSize = True
        Me.Rdb_Adg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Adg.Location = New System.Drawing.Point(11, 67)
        Me.Rdb_Adg.Name = "Rdb_Adg"
        Me.Rdb_Adg.Size = New System.Drawing.Size(102, 17)
        Me.Rdb_Adg.TabIndex = 201
        Me.Rdb_Adg.Text = "Adif Generico"
        Me.Rdb_Adg.UseVisualStyleBackColor = True
        'Rdb_Cab
        Me.Rdb_Cab.AutoSize = True
        Me.Rdb_Cab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Cab.Location = New System.Drawing.Point(11, 46)
        Me.Rdb_Cab.Name = "Rdb_Cab"
        Me.Rdb_Cab.Size = New System.Drawing.Size(67, 17)
        Me.Rdb_Cab.TabIndex = 200
        Me.Rdb_Cab.Text = "Cabrillo"
        Me.Rdb_Cab.UseVisualStyleBackColor = True
        'Rdb_Exc
        Me.Rdb_Exc.AutoSize = True
        Me.Rdb_Exc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Exc.Location = New System.Drawing.Point(11, 25)
        Me.Rdb_Exc.Name = "Rdb_Exc"
        Me.Rdb_Exc.Size = New System.Drawing.Size(59, 17)
        Me.Rdb_Exc.TabIndex = 199
        Me.Rdb_Exc.Text = "Excell"
        Me.Rdb_Exc.UseVisualStyleBackColor = True
        'Rtb_Exp
        Me.Rtb_Exp.BackColor = System.Drawing.Color.White
        Me.Rtb_Exp.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Exp.ForeColor = System.Drawing.Color.Blue
        Me.Rtb_Exp.Location = New System.Drawing.Point(133, 43)
        Me.Rtb_Exp.Name = "Rtb_Exp"
        Me.Rtb_Exp.ReadOnly = True
        Me.Rtb_Exp.Size = New System.Drawing.Size(398, 138)
        Me.Rtb_Exp.TabIndex = 0
        Me.Rtb_Exp.Text = ""
        'Lbl_Avvi_1
        Me.Lbl_Avvi_1.BackColor = System.Drawing.Color.White
        Me.Lbl_Avvi_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Avvi_1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Avvi_1.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Avvi_1.Location = New System.Drawing.Point(133, 206)
        Me.Lbl_Avvi_1.Name = "Lbl_Avvi_1"
        Me.Lbl_Avvi_1.Size = New System.Drawing.Size(398, 36)
        Me.Lbl_Avvi_1.TabIndex = 640
        Me.Lbl_Avvi_1.Text = vbCrLf & vbCrLf
        Me.Lbl_Avvi_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Pgb_Stato
        Me.Pgb_Stato.Location = New System.Drawing.Point(133, 196)
        Me.Pgb_Stato.Name = "Pgb_Stato"
        Me.Pgb_Stato.Size = New System.Drawing.Size(398, 7)
        Me.Pgb_Stato.TabIndex = 641
        'Lbl_Avvi_2
        Me.Lbl_Avvi_2.BackColor = System.Drawing.Color.White
        Me.Lbl_Avvi_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Avvi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl_Avvi_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Avvi_2.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Avvi_2.Location = New System.Drawing.Point(133, 264)
        Me.Lbl_Avvi_2.Name = "Lbl_Avvi_2"
        Me.Lbl_Avvi_2.Size = New System.Drawing.Size(340, 37)
        Me.Lbl_Avvi_2.TabIndex = 642
        Me.Lbl_Avvi_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 206)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 643
        Me.Label2.Text = "Qso"
        'Lbl_Qso_N
        Me.Lbl_Qso_N.BackColor = System.Drawing.Color.White
        Me.Lbl_Qso_N.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Qso_N.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Qso_N.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Qso_N.Location = New System.Drawing.Point(12, 220)
        Me.Lbl_Qso_N.Name = "Lbl_Qso_N"
        Me.Lbl_Qso_N.Size = New System.Drawing.Size(52, 22)
        Me.Lbl_Qso_N.TabIndex = 644
        Me.Lbl_Qso_N.Text = "0"
        Me.Lbl_Qso_N.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Lbl_Log_N
        Me.Lbl_Log_N.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_N.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_N.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_N.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_N.Location = New System.Drawing.Point(68, 220)
        Me.Lbl_Log_N.Name = "Lbl_Log_N"
        Me.Lbl_Log_N.Size = New System.Drawing.Size(52, 22)
        Me.Lbl_Log_N.TabIndex = 646
        Me.Lbl_Log_N.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(83, 206)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 645
        Me.Label5.Text = "Log"
        'Pan_Exc
        Me.Pan_Exc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pan_Exc.Controls.Add(Me.Lbl_Exp_Exc)
        Me.Pan_Exc.Controls.Add(Me.Lbl_Exc_For1)
        Me.Pan_Exc.Controls.Add(Me.Lbl_Exc_For3)
        Me.Pan_Exc.Controls.Add(Me.Rdb_Exc_Comp)
        Me.Pan_Exc.Controls.Add(Me.Rdb_Exc_Rid)
        Me.Pan_Exc.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pan_Exc.ForeColor = System.Drawing.Color.Blue
        Me.Pan_Exc.Location = New System.Drawing.Point(133, 44)
        Me.Pan_Exc.Name = "Pan_Exc"
        Me.Pan_Exc.Size = New System.Drawing.Size(398, 138)
        Me.Pan_Exc.TabIndex = 647
        Me.Pan_Exc.Visible = False
        'Lbl_Exp_Exc
        Me.Lbl_Exp_Exc.BackColor = System.Drawing.Color.White
        Me.Lbl_Exp_Exc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Exp_Exc.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Exp_Exc.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Exp_Exc.Location = New System.Drawing.Point(5, 5)
        Me.Lbl_Exp_Exc.Name = "Lbl_Exp_Exc"
        Me.Lbl_Exp_Exc.Size = New System.Drawing.Size(387, 88)
        Me.Lbl_Exp_Exc.TabIndex = 4
        Me.Lbl_Exp_Exc.Text = "Attenzione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Questa esportazione non va inviata " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "al contest manager"
        Me.Lbl_Exp_Exc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Lbl_Exc_For1
        Me.Lbl_Exc_For1.AutoSize = True
        Me.Lbl_Exc_For1.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Exc_For1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Exc_For1.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Exc_For1.Location = New System.Drawing.Point(287, 96)
        Me.Lbl_Exc_For1.Name = "Lbl_Exc_For1"
        Me.Lbl_Exc_For1.Size = New System.Drawing.Size(101, 16)
        Me.Lbl_Exc_For1.TabIndex = 3
        Me.Lbl_Exc_For1.Text = "Stampa A4 Verticale"
        'Lbl_Exc_For3
        Me.Lbl_Exc_For3.AutoSize = True
        Me.Lbl_Exc_For3.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Exc_For3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Exc_For3.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Exc_For3.Location = New System.Drawing.Point(3, 96)
        Me.Lbl_Exc_For3.Name = "Lbl_Exc_For3"
        Me.Lbl_Exc_For3.Size = New System.Drawing.Size(116, 16)
        Me.Lbl_Exc_For3.TabIndex = 2
        Me.Lbl_Exc_For3.Text = "Stampa A4 orrizzontale"
        'Rdb_Exc_Comp
        Me.Rdb_Exc_Comp.AutoSize = True
        Me.Rdb_Exc_Comp.BackColor = System.Drawing.Color.Transparent
        Me.Rdb_Exc_Comp.Location = New System.Drawing.Point(6, 114)
        Me.Rdb_Exc_Comp.Name = "Rdb_Exc_Comp"
        Me.Rdb_Exc_Comp.Size = New System.Drawing.Size(89, 20)
        Me.Rdb_Exc_Comp.TabIndex = 1
        Me.Rdb_Exc_Comp.TabStop = True
        Me.Rdb_Exc_Comp.Text = "Dati Completi"
        Me.Rdb_Exc_Comp.UseVisualStyleBackColor = False
        'Rdb_Exc_Rid
        Me.Rdb_Exc_Rid.AutoSize = True
        Me.Rdb_Exc_Rid.BackColor = System.Drawing.Color.Transparent
        Me.Rdb_Exc_Rid.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Exc_Rid.ForeColor = System.Drawing.Color.Blue
        Me.Rdb_Exc_Rid.Location = New System.Drawing.Point(290, 114)
        Me.Rdb_Exc_Rid.Name = "Rdb_Exc_Rid"
        Me.Rdb_Exc_Rid.Size = New System.Drawing.Size(92, 20)
        Me.Rdb_Exc_Rid.TabIndex = 0
        Me.Rdb_Exc_Rid.TabStop = True
        Me.Rdb_Exc_Rid.Text = "Dati essenziali"
        Me.Rdb_Exc_Rid.UseVisualStyleBackColor = False
        'Pan_Adi_C
        Me.Pan_Adi_C.BackColor = System.Drawing.Color.GreenYellow
        Me.Pan_Adi_C.Controls.Add(Me.Btn_Sel)
        Me.Pan_Adi_C.Controls.Add(Me.Lbl_Adi_Cus)
        Me.Pan_Adi_C.Location = New System.Drawing.Point(131, 47)
        Me.Pan_Adi_C.Name = "Pan_Adi_C"
        Me.Pan_Adi_C.Size = New System.Drawing.Size(400, 138)
        Me.Pan_Adi_C.TabIndex = 5
        Me.Pan_Adi_C.Visible = False
        'Btn_Sel
        Me.Btn_Sel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Sel.Location = New System.Drawing.Point(322, 113)
        Me.Btn_Sel.Name = "Btn_Sel"
        Me.Btn_Sel.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Sel.TabIndex = 7
        Me.Btn_Sel.Text = "Seleziona"
        Me.Btn_Sel.UseVisualStyleBackColor = True
        'Lbl_Adi_Cus
        Me.Lbl_Adi_Cus.BackColor = System.Drawing.Color.White
        Me.Lbl_Adi_Cus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Adi_Cus.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Adi_Cus.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Adi_Cus.Location = New System.Drawing.Point(2, 3)
        Me.Lbl_Adi_Cus.Name = "Lbl_Adi_Cus"
        Me.Lbl_Adi_Cus.Size = New System.Drawing.Size(395, 105)
        Me.Lbl_Adi_Cus.TabIndex = 6
        Me.Lbl_Adi_Cus.Text = "Attenzione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Questa esportazione non va inviata " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "al contest manager"
        Me.Lbl_Adi_Cus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Lbl_Av2
        Me.Lbl_Av2.AutoSize = True
        Me.Lbl_Av2.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Av2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Av2.Location = New System.Drawing.Point(231, 247)
        Me.Lbl_Av2.Name = "Lbl_Av2"
        Me.Lbl_Av2.Size = New System.Drawing.Size(136, 13)
        Me.Lbl_Av2.TabIndex = 648
        Me.Lbl_Av2.Text = "Esporta nella Directory"
        'Pan_Adi_G
        Me.Pan_Adi_G.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pan_Adi_G.Controls.Add(Me.Lbl_Adi_Gen)
        Me.Pan_Adi_G.Location = New System.Drawing.Point(131, 43)
        Me.Pan_Adi_G.Name = "Pan_Adi_G"
        Me.Pan_Adi_G.Size = New System.Drawing.Size(400, 140)
        Me.Pan_Adi_G.TabIndex = 649
        Me.Pan_Adi_G.Visible = False
        'Lbl_Adi_Gen
        Me.Lbl_Adi_Gen.BackColor = System.Drawing.Color.White
        Me.Lbl_Adi_Gen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Adi_Gen.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Adi_Gen.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Adi_Gen.Location = New System.Drawing.Point(8, 6)
        Me.Lbl_Adi_Gen.Name = "Lbl_Adi_Gen"
        Me.Lbl_Adi_Gen.Size = New System.Drawing.Size(383, 129)
        Me.Lbl_Adi_Gen.TabIndex = 6
        Me.Lbl_Adi_Gen.Text = "Attenzione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Questa esportazione non va inviata " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "al contest manager"
        Me.Lbl_Adi_Gen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Pan_Cab
        Me.Pan_Cab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pan_Cab.Controls.Add(Me.Lbl_Cab_Gen)
        Me.Pan_Cab.Location = New System.Drawing.Point(131, 44)
        Me.Pan_Cab.Name = "Pan_Cab"
        Me.Pan_Cab.Size = New System.Drawing.Size(400, 149)
        Me.Pan_Cab.TabIndex = 650
        Me.Pan_Cab.Visible = False
        'Lbl_Cab_Gen
        Me.Lbl_Cab_Gen.BackColor = System.Drawing.Color.White
        Me.Lbl_Cab_Gen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Cab_Gen.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cab_Gen.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Cab_Gen.Location = New System.Drawing.Point(5, 5)
        Me.Lbl_Cab_Gen.Name = "Lbl_Cab_Gen"
        Me.Lbl_Cab_Gen.Size = New System.Drawing.Size(389, 108)
        Me.Lbl_Cab_Gen.TabIndex = 6
        Me.Lbl_Cab_Gen.Text = "Questa esportazione può essere inviata " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "al contest manager"
        Me.Lbl_Cab_Gen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Pan_Sel_Adi
        Me.Pan_Sel_Adi.BackColor = System.Drawing.Color.GreenYellow
        Me.Pan_Sel_Adi.Controls.Add(Me.chb_27)
        Me.Pan_Sel_Adi.Controls.Add(Me.Btn_Esc)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_26)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_23)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_24)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_25)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_11)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_19)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_18)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_17)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_13)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_16)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_15)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_14)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_08)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_09)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_02)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_01)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_03)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_21)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_07)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_06)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_12)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_05)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_04)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_20)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_10)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_22)
        Me.Pan_Sel_Adi.Controls.Add(Me.Chb_All)
        Me.Pan_Sel_Adi.Controls.Add(Me.Btn_Conf)
        Me.Pan_Sel_Adi.Location = New System.Drawing.Point(131, 40)
        Me.Pan_Sel_Adi.Name = "Pan_Sel_Adi"
        Me.Pan_Sel_Adi.Size = New System.Drawing.Size(400, 160)
        Me.Pan_Sel_Adi.TabIndex = 9
        Me.Pan_Sel_Adi.Visible = False
        'chb_27
        Me.chb_27.AutoSize = True
        Me.chb_27.BackColor = System.Drawing.Color.Transparent
        Me.chb_27.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_27.ForeColor = System.Drawing.Color.Blue
        Me.chb_27.Location = New System.Drawing.Point(303, 1)
        Me.chb_27.Name = "chb_27"
        Me.chb_27.Size = New System.Drawing.Size(71, 20)
        Me.chb_27.TabIndex = 30
        Me.chb_27.Text = "Qso Ann."
        Me.chb_27.UseVisualStyleBackColor = False
        'Btn_Esc
        Me.Btn_Esc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Esc.Location = New System.Drawing.Point(292, 130)
        Me.Btn_Esc.Name = "Btn_Esc"
        Me.Btn_Esc.Size = New System.Drawing.Size(41, 23)
        Me.Btn_Esc.TabIndex = 29
        Me.Btn_Esc.Text = "Esc"
        Me.Btn_Esc.UseVisualStyleBackColor = True
        'Chb_26
        Me.Chb_26.AutoSize = True
        Me.Chb_26.BackColor = System.Drawing.Color.Transparent
        Me.Chb_26.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_26.ForeColor = System.Drawing.Color.Blue
        Me.Chb_26.Location = New System.Drawing.Point(204, 137)
        Me.Chb_26.Name = "Chb_26"
        Me.Chb_26.Size = New System.Drawing.Size(65, 20)
        Me.Chb_26.TabIndex = 28
        Me.Chb_26.Text = "Itu Zone"
        Me.Chb_26.UseVisualStyleBackColor = False
        'Chb_23
        Me.Chb_23.AutoSize = True
        Me.Chb_23.BackColor = System.Drawing.Color.Transparent
        Me.Chb_23.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_23.ForeColor = System.Drawing.Color.Blue
        Me.Chb_23.Location = New System.Drawing.Point(204, 99)
        Me.Chb_23.Name = "Chb_23"
        Me.Chb_23.Size = New System.Drawing.Size(68, 20)
        Me.Chb_23.TabIndex = 27
        Me.Chb_23.Text = "Mio Gen."
        Me.Chb_23.UseVisualStyleBackColor = False
        'Chb_24
        Me.Chb_24.AutoSize = True
        Me.Chb_24.BackColor = System.Drawing.Color.Transparent
        Me.Chb_24.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_24.ForeColor = System.Drawing.Color.Blue
        Me.Chb_24.Location = New System.Drawing.Point(204, 2)
        Me.Chb_24.Name = "Chb_24"
        Me.Chb_24.Size = New System.Drawing.Size(48, 20)
        Me.Chb_24.TabIndex = 26
        Me.Chb_24.Text = "Note"
        Me.Chb_24.UseVisualStyleBackColor = False
        'Chb_25
        Me.Chb_25.AutoSize = True
        Me.Chb_25.BackColor = System.Drawing.Color.Transparent
        Me.Chb_25.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_25.ForeColor = System.Drawing.Color.Blue
        Me.Chb_25.Location = New System.Drawing.Point(204, 117)
        Me.Chb_25.Name = "Chb_25"
        Me.Chb_25.Size = New System.Drawing.Size(66, 20)
        Me.Chb_25.TabIndex = 25
        Me.Chb_25.Text = "Cq Zone"
        Me.Chb_25.UseVisualStyleBackColor = False
        'Chb_11
        Me.Chb_11.AutoSize = True
        Me.Chb_11.BackColor = System.Drawing.Color.Transparent
        Me.Chb_11.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_11.ForeColor = System.Drawing.Color.Blue
        Me.Chb_11.Location = New System.Drawing.Point(93, 41)
        Me.Chb_11.Name = "Chb_11"
        Me.Chb_11.Size = New System.Drawing.Size(48, 20)
        Me.Chb_11.TabIndex = 23
        Me.Chb_11.Text = "Citta"
        Me.Chb_11.UseVisualStyleBackColor = False
        'Chb_19
        Me.Chb_19.AutoSize = True
        Me.Chb_19.BackColor = System.Drawing.Color.Transparent
        Me.Chb_19.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_19.ForeColor = System.Drawing.Color.Blue
        Me.Chb_19.Location = New System.Drawing.Point(204, 21)
        Me.Chb_19.Name = "Chb_19"
        Me.Chb_19.Size = New System.Drawing.Size(54, 20)
        Me.Chb_19.TabIndex = 22
        Me.Chb_19.Text = "Prefix"
        Me.Chb_19.UseVisualStyleBackColor = False
        'Chb_18
        Me.Chb_18.AutoSize = True
        Me.Chb_18.BackColor = System.Drawing.Color.Transparent
        Me.Chb_18.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_18.ForeColor = System.Drawing.Color.Blue
        Me.Chb_18.Location = New System.Drawing.Point(302, 61)
        Me.Chb_18.Name = "Chb_18"
        Me.Chb_18.Size = New System.Drawing.Size(97, 20)
        Me.Chb_18.TabIndex = 21
        Me.Chb_18.Text = "Sp. Day in Cm."
        Me.Chb_18.UseVisualStyleBackColor = False
        Me.Chb_18.Visible = False
        'Chb_17
        Me.Chb_17.AutoSize = True
        Me.Chb_17.BackColor = System.Drawing.Color.Transparent
        Me.Chb_17.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_17.ForeColor = System.Drawing.Color.Blue
        Me.Chb_17.Location = New System.Drawing.Point(303, 41)
        Me.Chb_17.Name = "Chb_17"
        Me.Chb_17.Size = New System.Drawing.Size(83, 20)
        Me.Chb_17.TabIndex = 20
        Me.Chb_17.Text = "Jolly in Cm."
        Me.Chb_17.UseVisualStyleBackColor = False
        Me.Chb_17.Visible = False
        'Chb_13
        Me.Chb_13.AutoSize = True
        Me.Chb_13.BackColor = System.Drawing.Color.Transparent
        Me.Chb_13.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_13.ForeColor = System.Drawing.Color.Blue
        Me.Chb_13.Location = New System.Drawing.Point(93, 81)
        Me.Chb_13.Name = "Chb_13"
        Me.Chb_13.Size = New System.Drawing.Size(45, 20)
        Me.Chb_13.TabIndex = 19
        Me.Chb_13.Text = "Qrb"
        Me.Chb_13.UseVisualStyleBackColor = False
        'Chb_16
        Me.Chb_16.AutoSize = True
        Me.Chb_16.BackColor = System.Drawing.Color.Transparent
        Me.Chb_16.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_16.ForeColor = System.Drawing.Color.Blue
        Me.Chb_16.Location = New System.Drawing.Point(93, 139)
        Me.Chb_16.Name = "Chb_16"
        Me.Chb_16.Size = New System.Drawing.Size(89, 20)
        Me.Chb_16.TabIndex = 18
        Me.Chb_16.Text = "Prog. in Note"
        Me.Chb_16.UseVisualStyleBackColor = False
        'Chb_15
        Me.Chb_15.AutoSize = True
        Me.Chb_15.BackColor = System.Drawing.Color.Transparent
        Me.Chb_15.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_15.ForeColor = System.Drawing.Color.Blue
        Me.Chb_15.Location = New System.Drawing.Point(93, 119)
        Me.Chb_15.Name = "Chb_15"
        Me.Chb_15.Size = New System.Drawing.Size(102, 20)
        Me.Chb_15.TabIndex = 17
        Me.Chb_15.Text = "Prog. in Comm."
        Me.Chb_15.UseVisualStyleBackColor = False
        'Chb_14
        Me.Chb_14.AutoSize = True
        Me.Chb_14.BackColor = System.Drawing.Color.Transparent
        Me.Chb_14.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_14.ForeColor = System.Drawing.Color.Blue
        Me.Chb_14.Location = New System.Drawing.Point(93, 99)
        Me.Chb_14.Name = "Chb_14"
        Me.Chb_14.Size = New System.Drawing.Size(68, 20)
        Me.Chb_14.TabIndex = 16
        Me.Chb_14.Text = "Prog. Tx"
        Me.Chb_14.UseVisualStyleBackColor = False
        'Chb_08
        Me.Chb_08.AutoSize = True
        Me.Chb_08.BackColor = System.Drawing.Color.Transparent
        Me.Chb_08.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_08.ForeColor = System.Drawing.Color.Blue
        Me.Chb_08.Location = New System.Drawing.Point(7, 139)
        Me.Chb_08.Name = "Chb_08"
        Me.Chb_08.Size = New System.Drawing.Size(45, 20)
        Me.Chb_08.TabIndex = 15
        Me.Chb_08.Text = "Qrg"
        Me.Chb_08.UseVisualStyleBackColor = False
        'Chb_09
        Me.Chb_09.AutoSize = True
        Me.Chb_09.BackColor = System.Drawing.Color.Transparent
        Me.Chb_09.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_09.ForeColor = System.Drawing.Color.Blue
        Me.Chb_09.Location = New System.Drawing.Point(93, 1)
        Me.Chb_09.Name = "Chb_09"
        Me.Chb_09.Size = New System.Drawing.Size(62, 20)
        Me.Chb_09.TabIndex = 14
        Me.Chb_09.Text = "Locator"
        Me.Chb_09.UseVisualStyleBackColor = False
        'Chb_02
        Me.Chb_02.AutoSize = True
        Me.Chb_02.BackColor = System.Drawing.Color.Transparent
        Me.Chb_02.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_02.ForeColor = System.Drawing.Color.Blue
        Me.Chb_02.Location = New System.Drawing.Point(8, 41)
        Me.Chb_02.Name = "Chb_02"
        Me.Chb_02.Size = New System.Drawing.Size(72, 20)
        Me.Chb_02.TabIndex = 13
        Me.Chb_02.Text = "Time End"
        Me.Chb_02.UseVisualStyleBackColor = False
        'Chb_01
        Me.Chb_01.AutoSize = True
        Me.Chb_01.BackColor = System.Drawing.Color.Transparent
        Me.Chb_01.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_01.ForeColor = System.Drawing.Color.Blue
        Me.Chb_01.Location = New System.Drawing.Point(8, 21)
        Me.Chb_01.Name = "Chb_01"
        Me.Chb_01.Size = New System.Drawing.Size(68, 20)
        Me.Chb_01.TabIndex = 12
        Me.Chb_01.Text = "Indirizzo"
        Me.Chb_01.UseVisualStyleBackColor = False
        'Chb_03
        Me.Chb_03.AutoSize = True
        Me.Chb_03.BackColor = System.Drawing.Color.Transparent
        Me.Chb_03.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_03.ForeColor = System.Drawing.Color.Blue
        Me.Chb_03.Location = New System.Drawing.Point(7, 61)
        Me.Chb_03.Name = "Chb_03"
        Me.Chb_03.Size = New System.Drawing.Size(80, 20)
        Me.Chb_03.TabIndex = 11
        Me.Chb_03.Text = "Tipo Class."
        Me.Chb_03.UseVisualStyleBackColor = False
        'Chb_21
        Me.Chb_21.AutoSize = True
        Me.Chb_21.BackColor = System.Drawing.Color.Transparent
        Me.Chb_21.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_21.ForeColor = System.Drawing.Color.Blue
        Me.Chb_21.Location = New System.Drawing.Point(204, 61)
        Me.Chb_21.Name = "Chb_21"
        Me.Chb_21.Size = New System.Drawing.Size(73, 20)
        Me.Chb_21.TabIndex = 10
        Me.Chb_21.Text = "Gen. Coll."
        Me.Chb_21.UseVisualStyleBackColor = False
        'Chb_07
        Me.Chb_07.AutoSize = True
        Me.Chb_07.BackColor = System.Drawing.Color.Transparent
        Me.Chb_07.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_07.ForeColor = System.Drawing.Color.Blue
        Me.Chb_07.Location = New System.Drawing.Point(7, 120)
        Me.Chb_07.Name = "Chb_07"
        Me.Chb_07.Size = New System.Drawing.Size(76, 20)
        Me.Chb_07.TabIndex = 9
        Me.Chb_07.Text = "Dxcc Code"
        Me.Chb_07.UseVisualStyleBackColor = False
        'Chb_06
        Me.Chb_06.AutoSize = True
        Me.Chb_06.BackColor = System.Drawing.Color.Transparent
        Me.Chb_06.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_06.ForeColor = System.Drawing.Color.Blue
        Me.Chb_06.Location = New System.Drawing.Point(7, 102)
        Me.Chb_06.Name = "Chb_06"
        Me.Chb_06.Size = New System.Drawing.Size(64, 20)
        Me.Chb_06.TabIndex = 8
        Me.Chb_06.Text = "Country"
        Me.Chb_06.UseVisualStyleBackColor = False
        'Chb_12
        Me.Chb_12.AutoSize = True
        Me.Chb_12.BackColor = System.Drawing.Color.Transparent
        Me.Chb_12.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_12.ForeColor = System.Drawing.Color.Blue
        Me.Chb_12.Location = New System.Drawing.Point(93, 61)
        Me.Chb_12.Name = "Chb_12"
        Me.Chb_12.Size = New System.Drawing.Size(76, 20)
        Me.Chb_12.TabIndex = 7
        Me.Chb_12.Text = "Pv/Region"
        Me.Chb_12.UseVisualStyleBackColor = False
        'Chb_05
        Me.Chb_05.AutoSize = True
        Me.Chb_05.BackColor = System.Drawing.Color.Transparent
        Me.Chb_05.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_05.ForeColor = System.Drawing.Color.Blue
        Me.Chb_05.Location = New System.Drawing.Point(7, 82)
        Me.Chb_05.Name = "Chb_05"
        Me.Chb_05.Size = New System.Drawing.Size(57, 20)
        Me.Chb_05.TabIndex = 6
        Me.Chb_05.Text = "Rst Rx"
        Me.Chb_05.UseVisualStyleBackColor = False
        'Chb_04
        Me.Chb_04.AutoSize = True
        Me.Chb_04.BackColor = System.Drawing.Color.Transparent
        Me.Chb_04.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_04.ForeColor = System.Drawing.Color.Blue
        Me.Chb_04.Location = New System.Drawing.Point(302, 19)
        Me.Chb_04.Name = "Chb_04"
        Me.Chb_04.Size = New System.Drawing.Size(78, 20)
        Me.Chb_04.TabIndex = 5
        Me.Chb_04.Text = "Commento"
        Me.Chb_04.UseVisualStyleBackColor = False
        'Chb_20
        Me.Chb_20.AutoSize = True
        Me.Chb_20.BackColor = System.Drawing.Color.Transparent
        Me.Chb_20.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_20.ForeColor = System.Drawing.Color.Blue
        Me.Chb_20.Location = New System.Drawing.Point(204, 41)
        Me.Chb_20.Name = "Chb_20"
        Me.Chb_20.Size = New System.Drawing.Size(74, 20)
        Me.Chb_20.TabIndex = 4
        Me.Chb_20.Text = "Point Qso"
        Me.Chb_20.UseVisualStyleBackColor = False
        'Chb_10
        Me.Chb_10.AutoSize = True
        Me.Chb_10.BackColor = System.Drawing.Color.Transparent
        Me.Chb_10.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_10.ForeColor = System.Drawing.Color.Blue
        Me.Chb_10.Location = New System.Drawing.Point(93, 21)
        Me.Chb_10.Name = "Chb_10"
        Me.Chb_10.Size = New System.Drawing.Size(45, 20)
        Me.Chb_10.TabIndex = 3
        Me.Chb_10.Text = "Cap"
        Me.Chb_10.UseVisualStyleBackColor = False
        'Chb_22
        Me.Chb_22.AutoSize = True
        Me.Chb_22.BackColor = System.Drawing.Color.Transparent
        Me.Chb_22.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_22.ForeColor = System.Drawing.Color.Blue
        Me.Chb_22.Location = New System.Drawing.Point(204, 81)
        Me.Chb_22.Name = "Chb_22"
        Me.Chb_22.Size = New System.Drawing.Size(82, 20)
        Me.Chb_22.TabIndex = 2
        Me.Chb_22.Text = "Mio Locator"
        Me.Chb_22.UseVisualStyleBackColor = False
        'Chb_All
        Me.Chb_All.AutoSize = True
        Me.Chb_All.BackColor = System.Drawing.Color.Transparent
        Me.Chb_All.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_All.ForeColor = System.Drawing.Color.Blue
        Me.Chb_All.Location = New System.Drawing.Point(7, 1)
        Me.Chb_All.Name = "Chb_All"
        Me.Chb_All.Size = New System.Drawing.Size(49, 20)
        Me.Chb_All.TabIndex = 1
        Me.Chb_All.Text = "Tutti"
        Me.Chb_All.UseVisualStyleBackColor = False
        'Btn_Conf
        Me.Btn_Conf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Conf.Location = New System.Drawing.Point(348, 130)
        Me.Btn_Conf.Name = "Btn_Conf"
        Me.Btn_Conf.Size = New System.Drawing.Size(41, 23)
        Me.Btn_Conf.TabIndex = 0
        Me.Btn_Conf.Text = "Ok"
        Me.Btn_Conf.UseVisualStyleBackColor = True
        'Pan_Cab_1
        Me.Pan_Cab_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pan_Cab_1.Controls.Add(Me.Btn_Esci_Cab)
        Me.Pan_Cab_1.Controls.Add(Me.Label1)
        Me.Pan_Cab_1.Controls.Add(Me.Txt_Call_Resp)
        Me.Pan_Cab_1.Controls.Add(Me.Btn_Cab_Conf)
        Me.Pan_Cab_1.Controls.Add(Me.Label4)
        Me.Pan_Cab_1.Controls.Add(Me.Lbl_Comm)
        Me.Pan_Cab_1.Controls.Add(Me.Rtb_Comm)
        Me.Pan_Cab_1.Controls.Add(Me.Txt_Ema_Cab)
        Me.Pan_Cab_1.Location = New System.Drawing.Point(132, 44)
        Me.Pan_Cab_1.Name = "Pan_Cab_1"
        Me.Pan_Cab_1.Size = New System.Drawing.Size(400, 136)
        Me.Pan_Cab_1.TabIndex = 651
        Me.Pan_Cab_1.Visible = False
        'Btn_Esci_Cab
        Me.Btn_Esci_Cab.BackColor = System.Drawing.Color.White
        Me.Btn_Esci_Cab.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Esci_Cab.ForeColor = System.Drawing.Color.Blue
        Me.Btn_Esci_Cab.Location = New System.Drawing.Point(347, 110)
        Me.Btn_Esci_Cab.Name = "Btn_Esci_Cab"
        Me.Btn_Esci_Cab.Size = New System.Drawing.Size(46, 23)
        Me.Btn_Esci_Cab.TabIndex = 14
        Me.Btn_Esci_Cab.Text = "Esci"
        Me.Btn_Esci_Cab.UseVisualStyleBackColor = False
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Operator Call"
        'Txt_Call_Resp
        Me.Txt_Call_Resp.BackColor = System.Drawing.Color.White
        Me.Txt_Call_Resp.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Call_Resp.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Call_Resp.Location = New System.Drawing.Point(6, 108)
        Me.Txt_Call_Resp.Name = "Txt_Call_Resp"
        Me.Txt_Call_Resp.ReadOnly = True
        Me.Txt_Call_Resp.Size = New System.Drawing.Size(102, 21)
        Me.Txt_Call_Resp.TabIndex = 12
        'Btn_Cab_Conf
        Me.Btn_Cab_Conf.BackColor = System.Drawing.Color.White
        Me.Btn_Cab_Conf.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cab_Conf.ForeColor = System.Drawing.Color.Blue
        Me.Btn_Cab_Conf.Location = New System.Drawing.Point(277, 109)
        Me.Btn_Cab_Conf.Name = "Btn_Cab_Conf"
        Me.Btn_Cab_Conf.Size = New System.Drawing.Size(70, 23)
        Me.Btn_Cab_Conf.TabIndex = 11
        Me.Btn_Cab_Conf.Text = "Conferma"
        Me.Btn_Cab_Conf.UseVisualStyleBackColor = False
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(166, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Email"
        'Lbl_Comm
        Me.Lbl_Comm.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Comm.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Comm.Location = New System.Drawing.Point(5, 5)
        Me.Lbl_Comm.Name = "Lbl_Comm"
        Me.Lbl_Comm.Size = New System.Drawing.Size(388, 16)
        Me.Lbl_Comm.TabIndex = 9
        Me.Lbl_Comm.Text = "Inserisci un Commento e  la Tua Email"
        Me.Lbl_Comm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Rtb_Comm
        Me.Rtb_Comm.Location = New System.Drawing.Point(5, 21)
        Me.Rtb_Comm.Name = "Rtb_Comm"
        Me.Rtb_Comm.Size = New System.Drawing.Size(388, 64)
        Me.Rtb_Comm.TabIndex = 8
        Me.Rtb_Comm.Text = ""
        'Txt_Ema_Cab
        Me.Txt_Ema_Cab.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ema_Cab.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Ema_Cab.Location = New System.Drawing.Point(114, 109)
        Me.Txt_Ema_Cab.Name = "Txt_Ema_Cab"
        Me.Txt_Ema_Cab.Size = New System.Drawing.Size(157, 21)
        Me.Txt_Ema_Cab.TabIndex = 7
        'Cms_Empty
        Me.Cms_Empty.Name = "Cms_Empty"
        Me.Cms_Empty.Size = New System.Drawing.Size(61, 4)
        'Frm_Exp_Log
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 312)
        Me.ContextMenuStrip = Me.Cms_Empty
        Me.Controls.Add(Me.Pan_Cab_1)
        Me.Controls.Add(Me.Lbl_Av2)
        Me.Controls.Add(Me.Lbl_Log_N)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lbl_Qso_N)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lbl_Avvi_2)
        Me.Controls.Add(Me.Lbl_Avvi_1)
        Me.Controls.Add(Me.Pan_Scl)
        Me.Controls.Add(Me.btn_Perc)
        Me.Controls.Add(Me.btn_fine)
        Me.Controls.Add(Me.btn_Exp)
        Me.Controls.Add(Me.lbl_Tit_L)
        Me.Controls.Add(Me.Pgb_Stato)
        Me.Controls.Add(Me.Pan_Sel_Adi)
        Me.Controls.Add(Me.Pan_Adi_C)
        Me.Controls.Add(Me.Pan_Exc)
        Me.Controls.Add(Me.Pan_Adi_G)
        Me.Controls.Add(Me.Rtb_Exp)
        Me.Controls.Add(Me.Pan_Cab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Exp_Log"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Exp_Log"
        Me.TopMost = True
        Me.Pan_Scl.ResumeLayout(False)
        Me.Pan_Scl.PerformLayout()
        Me.Pan_Exc.ResumeLayout(False)
        Me.Pan_Exc.PerformLayout()
        Me.Pan_Adi_C.ResumeLayout(False)
        Me.Pan_Adi_G.ResumeLayout(False)
        Me.Pan_Cab.ResumeLayout(False)
        Me.Pan_Sel_Adi.ResumeLayout(False)
        Me.Pan_Sel_Adi.PerformLayout()
        Me.Pan_Cab_1.ResumeLayout(False)
        Me.Pan_Cab_1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

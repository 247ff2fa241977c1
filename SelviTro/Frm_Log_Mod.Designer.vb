<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Log_Mod
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Log_Mod))
        Me.btn_Clea = New System.Windows.Forms.Button()
        Me.btn_fine = New System.Windows.Forms.Button()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.lbl_Titolo = New System.Windows.Forms.Label()
        Me.Lbl_Log_Gen = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lbl_Name_Log = New System.Windows.Forms.Label()
        Me.Lbl_Call_L = New System.Windows.Forms.Label()
        Me.Lbl_Ca = New System.Windows.Forms.Label()
        Me.Lbl_Log_Ope = New System.Windows.Forms.Label()
        Me.Lbl_Ope_L = New System.Windows.Forms.Label()
        Me.Lbl_Id_L = New System.Windows.Forms.Label()
        Me.Lbl_I = New System.Windows.Forms.Label()
        Me.lbl_Avv_B = New System.Windows.Forms.Label()
        Me.txt_Log_Cer = New System.Windows.Forms.TextBox()
        Me.btn_Find_R = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lbl_Ope_R = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_Name_R = New System.Windows.Forms.TextBox()
        Me.Txt_Gen_R = New System.Windows.Forms.TextBox()
        Me.Txt_Ema_Re = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Chb_Check = New System.Windows.Forms.CheckBox()
        Me.Chb_Cart = New System.Windows.Forms.CheckBox()
        Me.Lbl_Prg_yn = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lbl_Cod_Fl = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lbl_Des_L = New System.Windows.Forms.Label()
        Me.Lbl_Sect_Desc = New System.Windows.Forms.Label()
        Me.Lbl_T_Lo = New System.Windows.Forms.Label()
        Me.Cmb_Tip_Cl = New System.Windows.Forms.ComboBox()
        Me.Lbl_Lo_Na = New System.Windows.Forms.Label()
        Me.Btn_Back = New System.Windows.Forms.Button()
        Me.cmb_Band = New System.Windows.Forms.ComboBox()
        Me.cmb_Mod = New System.Windows.Forms.ComboBox()
        Me.lbl_Band = New System.Windows.Forms.Label()
        Me.lbl_Tit_Coun = New System.Windows.Forms.Label()
        Me.Cmb_Coun = New System.Windows.Forms.ComboBox()
        Me.Txt_Not_L = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lbl_ = New System.Windows.Forms.Label()
        Me.Txt_Sts = New System.Windows.Forms.TextBox()
        Me.Tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_Ema = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_Locat = New System.Windows.Forms.TextBox()
        Me.Cms_Empty = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SuspendLayout()
        '
        'btn_Clea
        '
        Me.btn_Clea.BackColor = System.Drawing.Color.White
        Me.btn_Clea.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clea.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clea.Location = New System.Drawing.Point(453, 339)
        Me.btn_Clea.Name = "btn_Clea"
        Me.btn_Clea.Size = New System.Drawing.Size(51, 51)
        Me.btn_Clea.TabIndex = 18
        Me.btn_Clea.Text = "Pulisci"
        Me.btn_Clea.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clea.UseVisualStyleBackColor = False
        '
        'btn_fine
        '
        Me.btn_fine.BackColor = System.Drawing.Color.White
        Me.btn_fine.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_fine.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_fine.Location = New System.Drawing.Point(508, 339)
        Me.btn_fine.Name = "btn_fine"
        Me.btn_fine.Size = New System.Drawing.Size(51, 51)
        Me.btn_fine.TabIndex = 19
        Me.btn_fine.Text = "Exit"
        Me.btn_fine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_fine.UseVisualStyleBackColor = False
        '
        'Btn_Save
        '
        Me.Btn_Save.BackColor = System.Drawing.Color.White
        Me.Btn_Save.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Save.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Save.Location = New System.Drawing.Point(398, 339)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(51, 51)
        Me.Btn_Save.TabIndex = 17
        Me.Btn_Save.Text = "Salva"
        Me.Btn_Save.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Save.UseVisualStyleBackColor = False
        '
        'lbl_Titolo
        '
        Me.lbl_Titolo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titolo.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titolo.ForeColor = System.Drawing.Color.Red
        Me.lbl_Titolo.Location = New System.Drawing.Point(6, 2)
        Me.lbl_Titolo.Name = "lbl_Titolo"
        Me.lbl_Titolo.Size = New System.Drawing.Size(553, 40)
        Me.lbl_Titolo.TabIndex = 668
        Me.lbl_Titolo.Text = "Modifica Log"
        Me.lbl_Titolo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Log_Gen
        '
        Me.Lbl_Log_Gen.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Gen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Gen.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Gen.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Gen.Location = New System.Drawing.Point(271, 114)
        Me.Lbl_Log_Gen.Name = "Lbl_Log_Gen"
        Me.Lbl_Log_Gen.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Log_Gen.TabIndex = 676
        Me.Lbl_Log_Gen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(273, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 675
        Me.Label5.Text = "Gen."
        '
        'Lbl_Name_Log
        '
        Me.Lbl_Name_Log.AutoSize = True
        Me.Lbl_Name_Log.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Name_Log.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Name_Log.Location = New System.Drawing.Point(385, 98)
        Me.Lbl_Name_Log.Name = "Lbl_Name_Log"
        Me.Lbl_Name_Log.Size = New System.Drawing.Size(62, 16)
        Me.Lbl_Name_Log.TabIndex = 673
        Me.Lbl_Name_Log.Text = "Nome Log"
        '
        'Lbl_Call_L
        '
        Me.Lbl_Call_L.BackColor = System.Drawing.Color.White
        Me.Lbl_Call_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Call_L.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Call_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Call_L.Location = New System.Drawing.Point(5, 114)
        Me.Lbl_Call_L.Name = "Lbl_Call_L"
        Me.Lbl_Call_L.Size = New System.Drawing.Size(104, 22)
        Me.Lbl_Call_L.TabIndex = 672
        Me.Lbl_Call_L.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Ca
        '
        Me.Lbl_Ca.AutoSize = True
        Me.Lbl_Ca.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ca.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Ca.Location = New System.Drawing.Point(34, 98)
        Me.Lbl_Ca.Name = "Lbl_Ca"
        Me.Lbl_Ca.Size = New System.Drawing.Size(28, 16)
        Me.Lbl_Ca.TabIndex = 671
        Me.Lbl_Ca.Text = "Call"
        '
        'Lbl_Log_Ope
        '
        Me.Lbl_Log_Ope.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Ope.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Ope.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Ope.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Ope.Location = New System.Drawing.Point(116, 114)
        Me.Lbl_Log_Ope.Name = "Lbl_Log_Ope"
        Me.Lbl_Log_Ope.Size = New System.Drawing.Size(147, 22)
        Me.Lbl_Log_Ope.TabIndex = 670
        Me.Lbl_Log_Ope.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Ope_L
        '
        Me.Lbl_Ope_L.AutoSize = True
        Me.Lbl_Ope_L.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ope_L.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Ope_L.Location = New System.Drawing.Point(160, 98)
        Me.Lbl_Ope_L.Name = "Lbl_Ope_L"
        Me.Lbl_Ope_L.Size = New System.Drawing.Size(60, 16)
        Me.Lbl_Ope_L.TabIndex = 669
        Me.Lbl_Ope_L.Text = "Operatore"
        '
        'Lbl_Id_L
        '
        Me.Lbl_Id_L.BackColor = System.Drawing.Color.White
        Me.Lbl_Id_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Id_L.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_L.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Id_L.Location = New System.Drawing.Point(519, 114)
        Me.Lbl_Id_L.Name = "Lbl_Id_L"
        Me.Lbl_Id_L.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Id_L.TabIndex = 678
        Me.Lbl_Id_L.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_I
        '
        Me.Lbl_I.AutoSize = True
        Me.Lbl_I.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_I.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_I.Location = New System.Drawing.Point(530, 98)
        Me.Lbl_I.Name = "Lbl_I"
        Me.Lbl_I.Size = New System.Drawing.Size(19, 16)
        Me.Lbl_I.TabIndex = 677
        Me.Lbl_I.Text = "Id"
        '
        'lbl_Avv_B
        '
        Me.lbl_Avv_B.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_B.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_B.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_B.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_B.Location = New System.Drawing.Point(5, 42)
        Me.lbl_Avv_B.Name = "lbl_Avv_B"
        Me.lbl_Avv_B.Size = New System.Drawing.Size(554, 51)
        Me.lbl_Avv_B.TabIndex = 679
        Me.lbl_Avv_B.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Log_Cer
        '
        Me.txt_Log_Cer.BackColor = System.Drawing.Color.Khaki
        Me.txt_Log_Cer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Log_Cer.ForeColor = System.Drawing.Color.Blue
        Me.txt_Log_Cer.Location = New System.Drawing.Point(5, 201)
        Me.txt_Log_Cer.Name = "txt_Log_Cer"
        Me.txt_Log_Cer.Size = New System.Drawing.Size(104, 22)
        Me.txt_Log_Cer.TabIndex = 2
        Me.txt_Log_Cer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Find_R
        '
        Me.btn_Find_R.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find_R.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Find_R.Location = New System.Drawing.Point(116, 196)
        Me.btn_Find_R.Name = "btn_Find_R"
        Me.btn_Find_R.Size = New System.Drawing.Size(29, 31)
        Me.btn_Find_R.TabIndex = 3
        Me.btn_Find_R.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find_R.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(315, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 684
        Me.Label7.Text = "Gen."
        '
        'Lbl_Ope_R
        '
        Me.Lbl_Ope_R.AutoSize = True
        Me.Lbl_Ope_R.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ope_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Ope_R.Location = New System.Drawing.Point(180, 182)
        Me.Lbl_Ope_R.Name = "Lbl_Ope_R"
        Me.Lbl_Ope_R.Size = New System.Drawing.Size(93, 16)
        Me.Lbl_Ope_R.TabIndex = 683
        Me.Lbl_Ope_R.Text = "Operatore Resp."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(22, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 16)
        Me.Label4.TabIndex = 682
        Me.Label4.Text = "Call Resp."
        '
        'Txt_Name_R
        '
        Me.Txt_Name_R.BackColor = System.Drawing.Color.Khaki
        Me.Txt_Name_R.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Name_R.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Name_R.Location = New System.Drawing.Point(154, 201)
        Me.Txt_Name_R.Name = "Txt_Name_R"
        Me.Txt_Name_R.Size = New System.Drawing.Size(151, 22)
        Me.Txt_Name_R.TabIndex = 4
        Me.Txt_Name_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Gen_R
        '
        Me.Txt_Gen_R.BackColor = System.Drawing.Color.Khaki
        Me.Txt_Gen_R.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Gen_R.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Gen_R.Location = New System.Drawing.Point(311, 201)
        Me.Txt_Gen_R.Name = "Txt_Gen_R"
        Me.Txt_Gen_R.Size = New System.Drawing.Size(36, 22)
        Me.Txt_Gen_R.TabIndex = 5
        Me.Txt_Gen_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Ema_Re
        '
        Me.Txt_Ema_Re.BackColor = System.Drawing.Color.Khaki
        Me.Txt_Ema_Re.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ema_Re.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Ema_Re.Location = New System.Drawing.Point(376, 201)
        Me.Txt_Ema_Re.Name = "Txt_Ema_Re"
        Me.Txt_Ema_Re.Size = New System.Drawing.Size(183, 22)
        Me.Txt_Ema_Re.TabIndex = 6
        Me.Txt_Ema_Re.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(425, 182)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 16)
        Me.Label1.TabIndex = 688
        Me.Label1.Text = "Email Resp."
        '
        'Chb_Check
        '
        Me.Chb_Check.BackColor = System.Drawing.Color.Khaki
        Me.Chb_Check.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chb_Check.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_Check.Location = New System.Drawing.Point(364, 291)
        Me.Chb_Check.Name = "Chb_Check"
        Me.Chb_Check.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chb_Check.Size = New System.Drawing.Size(87, 20)
        Me.Chb_Check.TabIndex = 14
        Me.Chb_Check.Text = "Check Log"
        Me.Chb_Check.UseVisualStyleBackColor = False
        '
        'Chb_Cart
        '
        Me.Chb_Cart.BackColor = System.Drawing.Color.Khaki
        Me.Chb_Cart.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chb_Cart.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_Cart.Location = New System.Drawing.Point(223, 291)
        Me.Chb_Cart.Name = "Chb_Cart"
        Me.Chb_Cart.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chb_Cart.Size = New System.Drawing.Size(128, 20)
        Me.Chb_Cart.TabIndex = 13
        Me.Chb_Cart.Text = "Cartaceo - Differito"
        Me.Chb_Cart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chb_Cart.UseVisualStyleBackColor = False
        '
        'Lbl_Prg_yn
        '
        Me.Lbl_Prg_yn.BackColor = System.Drawing.Color.White
        Me.Lbl_Prg_yn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Prg_yn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Prg_yn.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Prg_yn.Location = New System.Drawing.Point(480, 291)
        Me.Lbl_Prg_yn.Name = "Lbl_Prg_yn"
        Me.Lbl_Prg_yn.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Prg_yn.TabIndex = 698
        Me.Lbl_Prg_yn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(481, 272)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 16)
        Me.Label8.TabIndex = 697
        Me.Label8.Text = "Prg."
        '
        'Lbl_Cod_Fl
        '
        Me.Lbl_Cod_Fl.BackColor = System.Drawing.Color.White
        Me.Lbl_Cod_Fl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Cod_Fl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cod_Fl.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Cod_Fl.Location = New System.Drawing.Point(519, 291)
        Me.Lbl_Cod_Fl.Name = "Lbl_Cod_Fl"
        Me.Lbl_Cod_Fl.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Cod_Fl.TabIndex = 696
        Me.Lbl_Cod_Fl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(523, 272)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 16)
        Me.Label2.TabIndex = 695
        Me.Label2.Text = "Flag"
        '
        'Lbl_Des_L
        '
        Me.Lbl_Des_L.AutoSize = True
        Me.Lbl_Des_L.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Des_L.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Des_L.Location = New System.Drawing.Point(202, 227)
        Me.Lbl_Des_L.Name = "Lbl_Des_L"
        Me.Lbl_Des_L.Size = New System.Drawing.Size(111, 16)
        Me.Lbl_Des_L.TabIndex = 694
        Me.Lbl_Des_L.Text = "Descrizione Settore"
        '
        'Lbl_Sect_Desc
        '
        Me.Lbl_Sect_Desc.BackColor = System.Drawing.Color.White
        Me.Lbl_Sect_Desc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Sect_Desc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sect_Desc.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Sect_Desc.Location = New System.Drawing.Point(126, 246)
        Me.Lbl_Sect_Desc.Name = "Lbl_Sect_Desc"
        Me.Lbl_Sect_Desc.Size = New System.Drawing.Size(255, 22)
        Me.Lbl_Sect_Desc.TabIndex = 8
        Me.Lbl_Sect_Desc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_T_Lo
        '
        Me.Lbl_T_Lo.AutoSize = True
        Me.Lbl_T_Lo.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_T_Lo.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_T_Lo.Location = New System.Drawing.Point(5, 227)
        Me.Lbl_T_Lo.Name = "Lbl_T_Lo"
        Me.Lbl_T_Lo.Size = New System.Drawing.Size(117, 16)
        Me.Lbl_T_Lo.TabIndex = 692
        Me.Lbl_T_Lo.Text = "Tipo di Log - Settore"
        '
        'Cmb_Tip_Cl
        '
        Me.Cmb_Tip_Cl.BackColor = System.Drawing.Color.Khaki
        Me.Cmb_Tip_Cl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Tip_Cl.ForeColor = System.Drawing.Color.Blue
        Me.Cmb_Tip_Cl.FormattingEnabled = True
        Me.Cmb_Tip_Cl.Location = New System.Drawing.Point(5, 246)
        Me.Cmb_Tip_Cl.Name = "Cmb_Tip_Cl"
        Me.Cmb_Tip_Cl.Size = New System.Drawing.Size(115, 24)
        Me.Cmb_Tip_Cl.TabIndex = 7
        '
        'Lbl_Lo_Na
        '
        Me.Lbl_Lo_Na.BackColor = System.Drawing.Color.White
        Me.Lbl_Lo_Na.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Lo_Na.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Lo_Na.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Lo_Na.Location = New System.Drawing.Point(321, 114)
        Me.Lbl_Lo_Na.Name = "Lbl_Lo_Na"
        Me.Lbl_Lo_Na.Size = New System.Drawing.Size(185, 22)
        Me.Lbl_Lo_Na.TabIndex = 699
        Me.Lbl_Lo_Na.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_Back
        '
        Me.Btn_Back.BackColor = System.Drawing.Color.White
        Me.Btn_Back.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Back.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Back.Location = New System.Drawing.Point(343, 339)
        Me.Btn_Back.Name = "Btn_Back"
        Me.Btn_Back.Size = New System.Drawing.Size(51, 51)
        Me.Btn_Back.TabIndex = 16
        Me.Btn_Back.Text = "Backup"
        Me.Btn_Back.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Back.UseVisualStyleBackColor = False
        '
        'cmb_Band
        '
        Me.cmb_Band.BackColor = System.Drawing.Color.Khaki
        Me.cmb_Band.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Band.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Band.FormattingEnabled = True
        Me.cmb_Band.Location = New System.Drawing.Point(135, 291)
        Me.cmb_Band.Name = "cmb_Band"
        Me.cmb_Band.Size = New System.Drawing.Size(73, 24)
        Me.cmb_Band.TabIndex = 12
        Me.cmb_Band.Text = "Band"
        '
        'cmb_Mod
        '
        Me.cmb_Mod.BackColor = System.Drawing.Color.Khaki
        Me.cmb_Mod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Mod.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Mod.FormattingEnabled = True
        Me.cmb_Mod.Location = New System.Drawing.Point(58, 291)
        Me.cmb_Mod.Name = "cmb_Mod"
        Me.cmb_Mod.Size = New System.Drawing.Size(73, 24)
        Me.cmb_Mod.TabIndex = 11
        Me.cmb_Mod.Text = "Mode"
        '
        'lbl_Band
        '
        Me.lbl_Band.AutoSize = True
        Me.lbl_Band.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Band.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Band.Location = New System.Drawing.Point(109, 272)
        Me.lbl_Band.Name = "lbl_Band"
        Me.lbl_Band.Size = New System.Drawing.Size(52, 14)
        Me.lbl_Band.TabIndex = 704
        Me.lbl_Band.Text = "Preferiti"
        '
        'lbl_Tit_Coun
        '
        Me.lbl_Tit_Coun.AutoSize = True
        Me.lbl_Tit_Coun.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Coun.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Coun.Location = New System.Drawing.Point(436, 233)
        Me.lbl_Tit_Coun.Name = "lbl_Tit_Coun"
        Me.lbl_Tit_Coun.Size = New System.Drawing.Size(51, 14)
        Me.lbl_Tit_Coun.TabIndex = 705
        Me.lbl_Tit_Coun.Text = "Country"
        '
        'Cmb_Coun
        '
        Me.Cmb_Coun.BackColor = System.Drawing.Color.Khaki
        Me.Cmb_Coun.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Cmb_Coun.ForeColor = System.Drawing.Color.Blue
        Me.Cmb_Coun.FormattingEnabled = True
        Me.Cmb_Coun.Location = New System.Drawing.Point(387, 247)
        Me.Cmb_Coun.Name = "Cmb_Coun"
        Me.Cmb_Coun.Size = New System.Drawing.Size(172, 24)
        Me.Cmb_Coun.TabIndex = 9
        '
        'Txt_Not_L
        '
        Me.Txt_Not_L.BackColor = System.Drawing.Color.Khaki
        Me.Txt_Not_L.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Not_L.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Not_L.Location = New System.Drawing.Point(5, 339)
        Me.Txt_Not_L.Multiline = True
        Me.Txt_Not_L.Name = "Txt_Not_L"
        Me.Txt_Not_L.Size = New System.Drawing.Size(320, 51)
        Me.Txt_Not_L.TabIndex = 15
        Me.Txt_Not_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(140, 322)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 14)
        Me.Label3.TabIndex = 708
        Me.Label3.Text = "Note"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(9, 272)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 16)
        Me.Label9.TabIndex = 709
        Me.Label9.Text = "St s"
        '
        'Lbl_
        '
        Me.Lbl_.BackColor = System.Drawing.Color.White
        Me.Lbl_.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_.Location = New System.Drawing.Point(330, 314)
        Me.Lbl_.Name = "Lbl_"
        Me.Lbl_.Size = New System.Drawing.Size(10, 22)
        Me.Lbl_.TabIndex = 711
        Me.Lbl_.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Lbl_.Visible = False
        '
        'Txt_Sts
        '
        Me.Txt_Sts.BackColor = System.Drawing.Color.Khaki
        Me.Txt_Sts.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sts.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Sts.Location = New System.Drawing.Point(5, 291)
        Me.Txt_Sts.Name = "Txt_Sts"
        Me.Txt_Sts.Size = New System.Drawing.Size(36, 22)
        Me.Txt_Sts.TabIndex = 10
        Me.Txt_Sts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tim_Close
        '
        Me.Tim_Close.Interval = 1000
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(57, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 16)
        Me.Label6.TabIndex = 714
        Me.Label6.Text = "Email Call"
        '
        'Txt_Ema
        '
        Me.Txt_Ema.BackColor = System.Drawing.Color.Khaki
        Me.Txt_Ema.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ema.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Ema.Location = New System.Drawing.Point(5, 157)
        Me.Txt_Ema.Name = "Txt_Ema"
        Me.Txt_Ema.Size = New System.Drawing.Size(167, 22)
        Me.Txt_Ema.TabIndex = 0
        Me.Txt_Ema.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(230, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 16)
        Me.Label10.TabIndex = 716
        Me.Label10.Text = "Locator Staz."
        '
        'Txt_Locat
        '
        Me.Txt_Locat.BackColor = System.Drawing.Color.Khaki
        Me.Txt_Locat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Locat.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Locat.Location = New System.Drawing.Point(184, 157)
        Me.Txt_Locat.Name = "Txt_Locat"
        Me.Txt_Locat.Size = New System.Drawing.Size(167, 22)
        Me.Txt_Locat.TabIndex = 1
        Me.Txt_Locat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cms_Empty
        '
        Me.Cms_Empty.Name = "Cms_Empty"
        Me.Cms_Empty.Size = New System.Drawing.Size(61, 4)
        '
        'Frm_Log_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(565, 395)
        Me.ContextMenuStrip = Me.Cms_Empty
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Txt_Locat)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Txt_Ema)
        Me.Controls.Add(Me.Txt_Sts)
        Me.Controls.Add(Me.Lbl_)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txt_Not_L)
        Me.Controls.Add(Me.lbl_Tit_Coun)
        Me.Controls.Add(Me.Cmb_Coun)
        Me.Controls.Add(Me.cmb_Band)
        Me.Controls.Add(Me.cmb_Mod)
        Me.Controls.Add(Me.lbl_Band)
        Me.Controls.Add(Me.Btn_Back)
        Me.Controls.Add(Me.Lbl_Lo_Na)
        Me.Controls.Add(Me.Lbl_Prg_yn)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Lbl_Cod_Fl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lbl_Des_L)
        Me.Controls.Add(Me.Lbl_Sect_Desc)
        Me.Controls.Add(Me.Lbl_T_Lo)
        Me.Controls.Add(Me.Cmb_Tip_Cl)
        Me.Controls.Add(Me.Chb_Check)
        Me.Controls.Add(Me.Chb_Cart)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_Ema_Re)
        Me.Controls.Add(Me.Txt_Gen_R)
        Me.Controls.Add(Me.Txt_Name_R)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Lbl_Ope_R)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_Log_Cer)
        Me.Controls.Add(Me.btn_Find_R)
        Me.Controls.Add(Me.lbl_Avv_B)
        Me.Controls.Add(Me.Lbl_Id_L)
        Me.Controls.Add(Me.Lbl_I)
        Me.Controls.Add(Me.Lbl_Log_Gen)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lbl_Name_Log)
        Me.Controls.Add(Me.Lbl_Call_L)
        Me.Controls.Add(Me.Lbl_Ca)
        Me.Controls.Add(Me.Lbl_Log_Ope)
        Me.Controls.Add(Me.Lbl_Ope_L)
        Me.Controls.Add(Me.lbl_Titolo)
        Me.Controls.Add(Me.btn_Clea)
        Me.Controls.Add(Me.btn_fine)
        Me.Controls.Add(Me.Btn_Save)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Log_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Log Modifiche"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Clea As System.Windows.Forms.Button
    Friend WithEvents btn_fine As System.Windows.Forms.Button
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents lbl_Titolo As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Gen As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Name_Log As System.Windows.Forms.Label
    Friend WithEvents Lbl_Call_L As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ca As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Ope As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ope_L As System.Windows.Forms.Label
    Friend WithEvents Lbl_Id_L As System.Windows.Forms.Label
    Friend WithEvents Lbl_I As System.Windows.Forms.Label
    Friend WithEvents lbl_Avv_B As System.Windows.Forms.Label
    Friend WithEvents txt_Log_Cer As System.Windows.Forms.TextBox
    Friend WithEvents btn_Find_R As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ope_R As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_Name_R As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gen_R As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ema_Re As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chb_Check As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_Cart As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_Prg_yn As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Cod_Fl As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Des_L As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sect_Desc As System.Windows.Forms.Label
    Friend WithEvents Lbl_T_Lo As System.Windows.Forms.Label
    Friend WithEvents Cmb_Tip_Cl As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Lo_Na As System.Windows.Forms.Label
    Friend WithEvents Btn_Back As System.Windows.Forms.Button
    Friend WithEvents cmb_Band As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Mod As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Band As System.Windows.Forms.Label
    Friend WithEvents lbl_Tit_Coun As System.Windows.Forms.Label
    Friend WithEvents Cmb_Coun As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Not_L As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lbl_ As System.Windows.Forms.Label
    Friend WithEvents Txt_Sts As System.Windows.Forms.TextBox
    Friend WithEvents Tim_Close As System.Windows.Forms.Timer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_Ema As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Txt_Locat As System.Windows.Forms.TextBox
    Friend WithEvents Cms_Empty As System.Windows.Forms.ContextMenuStrip
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Gest_Log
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
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non utilizzare il metodo di modifica del codice per effettuare variazioni.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Gest_Log))
        Me.lbl_Titolo = New System.Windows.Forms.Label
        Me.Dgv_El_Log = New System.Windows.Forms.DataGridView
        Me.lbl_Log_Cer = New System.Windows.Forms.Label
        Me.txt_Log_Cer = New System.Windows.Forms.TextBox
        Me.btn_Fin_L = New System.Windows.Forms.Button
        Me.btn_Clea = New System.Windows.Forms.Button
        Me.btn_fine = New System.Windows.Forms.Button
        Me.btn_Sel = New System.Windows.Forms.Button
        Me.Btn_Modi = New System.Windows.Forms.Button
        Me.Btn_Delete = New System.Windows.Forms.Button
        Me.lbl_Avv_B = New System.Windows.Forms.Label
        Me.Lbl_Use = New System.Windows.Forms.Label
        Me.Lbl_Log_Ope = New System.Windows.Forms.Label
        Me.Lbl_Ope_L = New System.Windows.Forms.Label
        Me.Lbl_Call_L = New System.Windows.Forms.Label
        Me.Lbl_Ca = New System.Windows.Forms.Label
        Me.Lbl_Log_Name = New System.Windows.Forms.Label
        Me.Lbl_Name_Log = New System.Windows.Forms.Label
        Me.Lbl_Id_L = New System.Windows.Forms.Label
        Me.Lbl_I = New System.Windows.Forms.Label
        Me.Lbl_Ye_Log = New System.Windows.Forms.Label
        Me.Lbl_Y = New System.Windows.Forms.Label
        Me.Lbl_Check = New System.Windows.Forms.Label
        Me.Lbl_Log_Ope_R = New System.Windows.Forms.Label
        Me.Lbl_Call_R = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Lbl_Ope_R = New System.Windows.Forms.Label
        Me.Lbl_Log_Gen = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Lbl_Log_Gen_R = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Lbl_Log_Prg_yn = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Lbl_Log_Prg_N = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Lbl_Log_Score = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Btn_Ok = New System.Windows.Forms.Button
        Me.Lbl_Num_L = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Lbl_Desc = New System.Windows.Forms.Label
        Me.Lbl_Sect_Des = New System.Windows.Forms.Label
        Me.Lbl_Sect = New System.Windows.Forms.Label
        Me.Lbl_Sc = New System.Windows.Forms.Label
        Me.Lbl_cod = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lbl_Carta = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Lbl_Ema = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Lbl_Ema_R = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Lbl_Locat = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Lbl_Log_Num = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Lbl_Tipo = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Lbl_Co = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.Cms_Empty = New System.Windows.Forms.ContextMenuStrip(Me.components)
        CType(Me.Dgv_El_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_Titolo
        '
        Me.lbl_Titolo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titolo.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titolo.ForeColor = System.Drawing.Color.Red
        Me.lbl_Titolo.Location = New System.Drawing.Point(10, -3)
        Me.lbl_Titolo.Name = "lbl_Titolo"
        Me.lbl_Titolo.Size = New System.Drawing.Size(553, 40)
        Me.lbl_Titolo.TabIndex = 11
        Me.lbl_Titolo.Text = "Gestione Log"
        Me.lbl_Titolo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Dgv_El_Log
        '
        Me.Dgv_El_Log.AllowUserToAddRows = False
        Me.Dgv_El_Log.AllowUserToDeleteRows = False
        Me.Dgv_El_Log.AllowUserToResizeColumns = False
        Me.Dgv_El_Log.AllowUserToResizeRows = False
        Me.Dgv_El_Log.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_El_Log.Location = New System.Drawing.Point(7, 36)
        Me.Dgv_El_Log.Name = "Dgv_El_Log"
        Me.Dgv_El_Log.ReadOnly = True
        Me.Dgv_El_Log.RowHeadersWidth = 25
        Me.Dgv_El_Log.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_El_Log.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgv_El_Log.Size = New System.Drawing.Size(562, 139)
        Me.Dgv_El_Log.TabIndex = 60
        '
        'lbl_Log_Cer
        '
        Me.lbl_Log_Cer.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Log_Cer.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Log_Cer.ForeColor = System.Drawing.Color.Black
        Me.lbl_Log_Cer.Location = New System.Drawing.Point(8, 384)
        Me.lbl_Log_Cer.Name = "lbl_Log_Cer"
        Me.lbl_Log_Cer.Size = New System.Drawing.Size(130, 20)
        Me.lbl_Log_Cer.TabIndex = 218
        Me.lbl_Log_Cer.Text = "Cerca"
        Me.lbl_Log_Cer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Log_Cer
        '
        Me.txt_Log_Cer.BackColor = System.Drawing.Color.White
        Me.txt_Log_Cer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Log_Cer.ForeColor = System.Drawing.Color.Blue
        Me.txt_Log_Cer.Location = New System.Drawing.Point(7, 404)
        Me.txt_Log_Cer.Name = "txt_Log_Cer"
        Me.txt_Log_Cer.Size = New System.Drawing.Size(132, 26)
        Me.txt_Log_Cer.TabIndex = 210
        Me.txt_Log_Cer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Fin_L
        '
        Me.btn_Fin_L.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Fin_L.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Fin_L.Location = New System.Drawing.Point(145, 400)
        Me.btn_Fin_L.Name = "btn_Fin_L"
        Me.btn_Fin_L.Size = New System.Drawing.Size(29, 31)
        Me.btn_Fin_L.TabIndex = 212
        Me.btn_Fin_L.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Fin_L.UseVisualStyleBackColor = True
        '
        'btn_Clea
        '
        Me.btn_Clea.BackColor = System.Drawing.Color.White
        Me.btn_Clea.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clea.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clea.Location = New System.Drawing.Point(464, 384)
        Me.btn_Clea.Name = "btn_Clea"
        Me.btn_Clea.Size = New System.Drawing.Size(51, 51)
        Me.btn_Clea.TabIndex = 215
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
        Me.btn_fine.Location = New System.Drawing.Point(518, 384)
        Me.btn_fine.Name = "btn_fine"
        Me.btn_fine.Size = New System.Drawing.Size(51, 51)
        Me.btn_fine.TabIndex = 211
        Me.btn_fine.Text = "Exit"
        Me.btn_fine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_fine.UseVisualStyleBackColor = False
        '
        'btn_Sel
        '
        Me.btn_Sel.BackColor = System.Drawing.Color.White
        Me.btn_Sel.Enabled = False
        Me.btn_Sel.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sel.Location = New System.Drawing.Point(410, 384)
        Me.btn_Sel.Name = "btn_Sel"
        Me.btn_Sel.Size = New System.Drawing.Size(51, 51)
        Me.btn_Sel.TabIndex = 213
        Me.btn_Sel.Text = "Select"
        Me.btn_Sel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sel.UseVisualStyleBackColor = False
        '
        'Btn_Modi
        '
        Me.Btn_Modi.BackColor = System.Drawing.Color.White
        Me.Btn_Modi.Enabled = False
        Me.Btn_Modi.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Modi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Modi.Location = New System.Drawing.Point(355, 384)
        Me.Btn_Modi.Name = "Btn_Modi"
        Me.Btn_Modi.Size = New System.Drawing.Size(51, 51)
        Me.Btn_Modi.TabIndex = 214
        Me.Btn_Modi.Text = "Modifica"
        Me.Btn_Modi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Modi.UseVisualStyleBackColor = False
        '
        'Btn_Delete
        '
        Me.Btn_Delete.BackColor = System.Drawing.Color.White
        Me.Btn_Delete.Enabled = False
        Me.Btn_Delete.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Delete.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Delete.Location = New System.Drawing.Point(300, 384)
        Me.Btn_Delete.Name = "Btn_Delete"
        Me.Btn_Delete.Size = New System.Drawing.Size(51, 51)
        Me.Btn_Delete.TabIndex = 217
        Me.Btn_Delete.Text = "Elimina"
        Me.Btn_Delete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Delete.UseVisualStyleBackColor = False
        '
        'lbl_Avv_B
        '
        Me.lbl_Avv_B.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_B.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_B.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_B.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_B.Location = New System.Drawing.Point(7, 180)
        Me.lbl_Avv_B.Name = "lbl_Avv_B"
        Me.lbl_Avv_B.Size = New System.Drawing.Size(562, 29)
        Me.lbl_Avv_B.TabIndex = 622
        Me.lbl_Avv_B.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Use
        '
        Me.Lbl_Use.BackColor = System.Drawing.Color.Lime
        Me.Lbl_Use.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Use.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Use.Location = New System.Drawing.Point(216, 414)
        Me.Lbl_Use.Name = "Lbl_Use"
        Me.Lbl_Use.Size = New System.Drawing.Size(45, 20)
        Me.Lbl_Use.TabIndex = 623
        Me.Lbl_Use.Text = "Uso"
        Me.Lbl_Use.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Log_Ope
        '
        Me.Lbl_Log_Ope.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Ope.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Ope.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Ope.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Ope.Location = New System.Drawing.Point(122, 230)
        Me.Lbl_Log_Ope.Name = "Lbl_Log_Ope"
        Me.Lbl_Log_Ope.Size = New System.Drawing.Size(147, 22)
        Me.Lbl_Log_Ope.TabIndex = 636
        Me.Lbl_Log_Ope.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Ope_L
        '
        Me.Lbl_Ope_L.AutoSize = True
        Me.Lbl_Ope_L.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ope_L.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Ope_L.Location = New System.Drawing.Point(166, 214)
        Me.Lbl_Ope_L.Name = "Lbl_Ope_L"
        Me.Lbl_Ope_L.Size = New System.Drawing.Size(60, 16)
        Me.Lbl_Ope_L.TabIndex = 635
        Me.Lbl_Ope_L.Text = "Operatore"
        '
        'Lbl_Call_L
        '
        Me.Lbl_Call_L.BackColor = System.Drawing.Color.White
        Me.Lbl_Call_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Call_L.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Call_L.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Call_L.Location = New System.Drawing.Point(7, 230)
        Me.Lbl_Call_L.Name = "Lbl_Call_L"
        Me.Lbl_Call_L.Size = New System.Drawing.Size(104, 22)
        Me.Lbl_Call_L.TabIndex = 638
        Me.Lbl_Call_L.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Ca
        '
        Me.Lbl_Ca.AutoSize = True
        Me.Lbl_Ca.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ca.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Ca.Location = New System.Drawing.Point(36, 214)
        Me.Lbl_Ca.Name = "Lbl_Ca"
        Me.Lbl_Ca.Size = New System.Drawing.Size(28, 16)
        Me.Lbl_Ca.TabIndex = 637
        Me.Lbl_Ca.Text = "Call"
        '
        'Lbl_Log_Name
        '
        Me.Lbl_Log_Name.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Name.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Name.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Name.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Name.Location = New System.Drawing.Point(334, 230)
        Me.Lbl_Log_Name.Name = "Lbl_Log_Name"
        Me.Lbl_Log_Name.Size = New System.Drawing.Size(189, 22)
        Me.Lbl_Log_Name.TabIndex = 640
        Me.Lbl_Log_Name.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Name_Log
        '
        Me.Lbl_Name_Log.AutoSize = True
        Me.Lbl_Name_Log.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Name_Log.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Name_Log.Location = New System.Drawing.Point(400, 214)
        Me.Lbl_Name_Log.Name = "Lbl_Name_Log"
        Me.Lbl_Name_Log.Size = New System.Drawing.Size(62, 16)
        Me.Lbl_Name_Log.TabIndex = 639
        Me.Lbl_Name_Log.Text = "Nome Log"
        '
        'Lbl_Id_L
        '
        Me.Lbl_Id_L.BackColor = System.Drawing.Color.White
        Me.Lbl_Id_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Id_L.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_L.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Id_L.Location = New System.Drawing.Point(529, 272)
        Me.Lbl_Id_L.Name = "Lbl_Id_L"
        Me.Lbl_Id_L.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Id_L.TabIndex = 642
        Me.Lbl_Id_L.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_I
        '
        Me.Lbl_I.AutoSize = True
        Me.Lbl_I.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_I.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_I.Location = New System.Drawing.Point(540, 256)
        Me.Lbl_I.Name = "Lbl_I"
        Me.Lbl_I.Size = New System.Drawing.Size(19, 16)
        Me.Lbl_I.TabIndex = 641
        Me.Lbl_I.Text = "Id"
        '
        'Lbl_Ye_Log
        '
        Me.Lbl_Ye_Log.BackColor = System.Drawing.Color.White
        Me.Lbl_Ye_Log.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Ye_Log.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ye_Log.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Ye_Log.Location = New System.Drawing.Point(483, 272)
        Me.Lbl_Ye_Log.Name = "Lbl_Ye_Log"
        Me.Lbl_Ye_Log.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Ye_Log.TabIndex = 644
        Me.Lbl_Ye_Log.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Y
        '
        Me.Lbl_Y.AutoSize = True
        Me.Lbl_Y.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Y.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Y.Location = New System.Drawing.Point(485, 256)
        Me.Lbl_Y.Name = "Lbl_Y"
        Me.Lbl_Y.Size = New System.Drawing.Size(36, 16)
        Me.Lbl_Y.TabIndex = 643
        Me.Lbl_Y.Text = "Anno"
        '
        'Lbl_Check
        '
        Me.Lbl_Check.BackColor = System.Drawing.Color.Salmon
        Me.Lbl_Check.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Check.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Check.Location = New System.Drawing.Point(216, 386)
        Me.Lbl_Check.Name = "Lbl_Check"
        Me.Lbl_Check.Size = New System.Drawing.Size(45, 20)
        Me.Lbl_Check.TabIndex = 645
        Me.Lbl_Check.Text = "Check"
        Me.Lbl_Check.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Log_Ope_R
        '
        Me.Lbl_Log_Ope_R.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Ope_R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Ope_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Ope_R.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Ope_R.Location = New System.Drawing.Point(122, 272)
        Me.Lbl_Log_Ope_R.Name = "Lbl_Log_Ope_R"
        Me.Lbl_Log_Ope_R.Size = New System.Drawing.Size(147, 22)
        Me.Lbl_Log_Ope_R.TabIndex = 649
        Me.Lbl_Log_Ope_R.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Call_R
        '
        Me.Lbl_Call_R.BackColor = System.Drawing.Color.White
        Me.Lbl_Call_R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Call_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Call_R.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Call_R.Location = New System.Drawing.Point(7, 272)
        Me.Lbl_Call_R.Name = "Lbl_Call_R"
        Me.Lbl_Call_R.Size = New System.Drawing.Size(104, 22)
        Me.Lbl_Call_R.TabIndex = 647
        Me.Lbl_Call_R.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(25, 254)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 16)
        Me.Label4.TabIndex = 646
        Me.Label4.Text = "Call Resp."
        '
        'Lbl_Ope_R
        '
        Me.Lbl_Ope_R.AutoSize = True
        Me.Lbl_Ope_R.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ope_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Ope_R.Location = New System.Drawing.Point(154, 254)
        Me.Lbl_Ope_R.Name = "Lbl_Ope_R"
        Me.Lbl_Ope_R.Size = New System.Drawing.Size(93, 16)
        Me.Lbl_Ope_R.TabIndex = 650
        Me.Lbl_Ope_R.Text = "Operatore Resp."
        '
        'Lbl_Log_Gen
        '
        Me.Lbl_Log_Gen.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Gen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Gen.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Gen.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Gen.Location = New System.Drawing.Point(283, 230)
        Me.Lbl_Log_Gen.Name = "Lbl_Log_Gen"
        Me.Lbl_Log_Gen.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Log_Gen.TabIndex = 652
        Me.Lbl_Log_Gen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(285, 214)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 651
        Me.Label5.Text = "Gen."
        '
        'Lbl_Log_Gen_R
        '
        Me.Lbl_Log_Gen_R.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Gen_R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Gen_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Gen_R.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Gen_R.Location = New System.Drawing.Point(283, 272)
        Me.Lbl_Log_Gen_R.Name = "Lbl_Log_Gen_R"
        Me.Lbl_Log_Gen_R.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Log_Gen_R.TabIndex = 654
        Me.Lbl_Log_Gen_R.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(285, 254)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 653
        Me.Label7.Text = "Gen."
        '
        'Lbl_Log_Prg_yn
        '
        Me.Lbl_Log_Prg_yn.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Prg_yn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Prg_yn.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Prg_yn.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Prg_yn.Location = New System.Drawing.Point(337, 272)
        Me.Lbl_Log_Prg_yn.Name = "Lbl_Log_Prg_yn"
        Me.Lbl_Log_Prg_yn.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Log_Prg_yn.TabIndex = 656
        Me.Lbl_Log_Prg_yn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(344, 254)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 16)
        Me.Label9.TabIndex = 655
        Me.Label9.Text = "Prg."
        '
        'Lbl_Log_Prg_N
        '
        Me.Lbl_Log_Prg_N.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Prg_N.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Prg_N.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Prg_N.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Prg_N.Location = New System.Drawing.Point(383, 272)
        Me.Lbl_Log_Prg_N.Name = "Lbl_Log_Prg_N"
        Me.Lbl_Log_Prg_N.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Log_Prg_N.TabIndex = 658
        Me.Lbl_Log_Prg_N.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(385, 256)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 16)
        Me.Label11.TabIndex = 657
        Me.Label11.Text = "Prg.N"
        '
        'Lbl_Log_Score
        '
        Me.Lbl_Log_Score.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Score.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Score.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Score.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Log_Score.Location = New System.Drawing.Point(429, 272)
        Me.Lbl_Log_Score.Name = "Lbl_Log_Score"
        Me.Lbl_Log_Score.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Log_Score.TabIndex = 660
        Me.Lbl_Log_Score.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(431, 256)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 16)
        Me.Label13.TabIndex = 659
        Me.Label13.Text = "Score"
        '
        'Btn_Ok
        '
        Me.Btn_Ok.BackColor = System.Drawing.Color.White
        Me.Btn_Ok.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Ok.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Ok.Location = New System.Drawing.Point(301, 384)
        Me.Btn_Ok.Name = "Btn_Ok"
        Me.Btn_Ok.Size = New System.Drawing.Size(51, 51)
        Me.Btn_Ok.TabIndex = 661
        Me.Btn_Ok.Text = "Ok"
        Me.Btn_Ok.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Ok.UseVisualStyleBackColor = False
        Me.Btn_Ok.Visible = False
        '
        'Lbl_Num_L
        '
        Me.Lbl_Num_L.BackColor = System.Drawing.Color.White
        Me.Lbl_Num_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Num_L.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Num_L.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Num_L.Location = New System.Drawing.Point(529, 230)
        Me.Lbl_Num_L.Name = "Lbl_Num_L"
        Me.Lbl_Num_L.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Num_L.TabIndex = 663
        Me.Lbl_Num_L.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(528, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 16)
        Me.Label3.TabIndex = 662
        Me.Label3.Text = "Record"
        '
        'Lbl_Desc
        '
        Me.Lbl_Desc.AutoSize = True
        Me.Lbl_Desc.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Desc.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Desc.Location = New System.Drawing.Point(215, 338)
        Me.Lbl_Desc.Name = "Lbl_Desc"
        Me.Lbl_Desc.Size = New System.Drawing.Size(69, 16)
        Me.Lbl_Desc.TabIndex = 667
        Me.Lbl_Desc.Text = "Descrizione"
        '
        'Lbl_Sect_Des
        '
        Me.Lbl_Sect_Des.BackColor = System.Drawing.Color.White
        Me.Lbl_Sect_Des.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Sect_Des.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sect_Des.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Sect_Des.Location = New System.Drawing.Point(138, 354)
        Me.Lbl_Sect_Des.Name = "Lbl_Sect_Des"
        Me.Lbl_Sect_Des.Size = New System.Drawing.Size(251, 22)
        Me.Lbl_Sect_Des.TabIndex = 666
        Me.Lbl_Sect_Des.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Sect
        '
        Me.Lbl_Sect.BackColor = System.Drawing.Color.White
        Me.Lbl_Sect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Sect.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sect.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Sect.Location = New System.Drawing.Point(7, 354)
        Me.Lbl_Sect.Name = "Lbl_Sect"
        Me.Lbl_Sect.Size = New System.Drawing.Size(79, 22)
        Me.Lbl_Sect.TabIndex = 665
        Me.Lbl_Sect.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Sc
        '
        Me.Lbl_Sc.AutoSize = True
        Me.Lbl_Sc.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Sc.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Sc.Location = New System.Drawing.Point(25, 338)
        Me.Lbl_Sc.Name = "Lbl_Sc"
        Me.Lbl_Sc.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_Sc.TabIndex = 664
        Me.Lbl_Sc.Text = "Settore"
        '
        'Lbl_cod
        '
        Me.Lbl_cod.BackColor = System.Drawing.Color.White
        Me.Lbl_cod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_cod.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_cod.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_cod.Location = New System.Drawing.Point(92, 354)
        Me.Lbl_cod.Name = "Lbl_cod"
        Me.Lbl_cod.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_cod.TabIndex = 669
        Me.Lbl_cod.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(94, 338)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 16)
        Me.Label2.TabIndex = 668
        Me.Label2.Text = "Code"
        '
        'Lbl_Carta
        '
        Me.Lbl_Carta.BackColor = System.Drawing.Color.White
        Me.Lbl_Carta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Carta.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Carta.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Carta.Location = New System.Drawing.Point(485, 316)
        Me.Lbl_Carta.Name = "Lbl_Carta"
        Me.Lbl_Carta.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Carta.TabIndex = 671
        Me.Lbl_Carta.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(487, 299)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 16)
        Me.Label8.TabIndex = 670
        Me.Label8.Text = "Cart."
        '
        'Lbl_Ema
        '
        Me.Lbl_Ema.BackColor = System.Drawing.Color.White
        Me.Lbl_Ema.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Ema.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ema.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Ema.Location = New System.Drawing.Point(7, 316)
        Me.Lbl_Ema.Name = "Lbl_Ema"
        Me.Lbl_Ema.Size = New System.Drawing.Size(123, 22)
        Me.Lbl_Ema.TabIndex = 673
        Me.Lbl_Ema.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(42, 300)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 16)
        Me.Label6.TabIndex = 672
        Me.Label6.Text = "Email Call"
        '
        'Lbl_Ema_R
        '
        Me.Lbl_Ema_R.BackColor = System.Drawing.Color.White
        Me.Lbl_Ema_R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Ema_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ema_R.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Ema_R.Location = New System.Drawing.Point(138, 316)
        Me.Lbl_Ema_R.Name = "Lbl_Ema_R"
        Me.Lbl_Ema_R.Size = New System.Drawing.Size(123, 22)
        Me.Lbl_Ema_R.TabIndex = 675
        Me.Lbl_Ema_R.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(170, 299)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 16)
        Me.Label12.TabIndex = 674
        Me.Label12.Text = "Email Resp"
        '
        'Lbl_Locat
        '
        Me.Lbl_Locat.BackColor = System.Drawing.Color.White
        Me.Lbl_Locat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Locat.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Locat.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Locat.Location = New System.Drawing.Point(354, 316)
        Me.Lbl_Locat.Name = "Lbl_Locat"
        Me.Lbl_Locat.Size = New System.Drawing.Size(123, 22)
        Me.Lbl_Locat.TabIndex = 677
        Me.Lbl_Locat.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(389, 299)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 16)
        Me.Label15.TabIndex = 676
        Me.Label15.Text = "Locator"
        '
        'Lbl_Log_Num
        '
        Me.Lbl_Log_Num.BackColor = System.Drawing.Color.White
        Me.Lbl_Log_Num.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Log_Num.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log_Num.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Log_Num.Location = New System.Drawing.Point(529, 316)
        Me.Lbl_Log_Num.Name = "Lbl_Log_Num"
        Me.Lbl_Log_Num.Size = New System.Drawing.Size(40, 22)
        Me.Lbl_Log_Num.TabIndex = 679
        Me.Lbl_Log_Num.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(528, 298)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 16)
        Me.Label10.TabIndex = 678
        Me.Label10.Text = "N. Log"
        '
        'Lbl_Tipo
        '
        Me.Lbl_Tipo.BackColor = System.Drawing.Color.White
        Me.Lbl_Tipo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Tipo.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tipo.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Tipo.Location = New System.Drawing.Point(446, 354)
        Me.Lbl_Tipo.Name = "Lbl_Tipo"
        Me.Lbl_Tipo.Size = New System.Drawing.Size(123, 22)
        Me.Lbl_Tipo.TabIndex = 681
        Me.Lbl_Tipo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(481, 337)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 16)
        Me.Label14.TabIndex = 680
        Me.Label14.Text = "Log Type"
        '
        'Lbl_Co
        '
        Me.Lbl_Co.BackColor = System.Drawing.Color.White
        Me.Lbl_Co.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Co.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Co.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Co.Location = New System.Drawing.Point(415, 354)
        Me.Lbl_Co.Name = "Lbl_Co"
        Me.Lbl_Co.Size = New System.Drawing.Size(26, 22)
        Me.Lbl_Co.TabIndex = 683
        Me.Lbl_Co.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(412, 337)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 16)
        Me.Label16.TabIndex = 682
        Me.Label16.Text = "Code"
        '
        'Tim_Close
        '
        Me.Tim_Close.Interval = 1000
        '
        'Cms_Empty
        '
        Me.Cms_Empty.Name = "Cms_Empty"
        Me.Cms_Empty.Size = New System.Drawing.Size(61, 4)
        '
        'Frm_Gest_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 439)
        Me.ContextMenuStrip = Me.Cms_Empty
        Me.Controls.Add(Me.Lbl_Co)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Lbl_Tipo)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Lbl_Log_Num)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Lbl_Locat)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Lbl_Ema_R)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Lbl_Ema)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Lbl_Carta)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Lbl_cod)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lbl_Desc)
        Me.Controls.Add(Me.Lbl_Sect_Des)
        Me.Controls.Add(Me.Lbl_Sect)
        Me.Controls.Add(Me.Lbl_Sc)
        Me.Controls.Add(Me.Dgv_El_Log)
        Me.Controls.Add(Me.Lbl_Num_L)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lbl_Log_Score)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Lbl_Log_Prg_N)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Lbl_Log_Prg_yn)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Lbl_Log_Gen_R)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Lbl_Log_Gen)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lbl_Ope_R)
        Me.Controls.Add(Me.Lbl_Log_Ope_R)
        Me.Controls.Add(Me.Lbl_Call_R)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Lbl_Check)
        Me.Controls.Add(Me.Lbl_Ye_Log)
        Me.Controls.Add(Me.Lbl_Y)
        Me.Controls.Add(Me.Lbl_Id_L)
        Me.Controls.Add(Me.Lbl_I)
        Me.Controls.Add(Me.Lbl_Log_Name)
        Me.Controls.Add(Me.Lbl_Name_Log)
        Me.Controls.Add(Me.Lbl_Call_L)
        Me.Controls.Add(Me.Lbl_Ca)
        Me.Controls.Add(Me.Lbl_Log_Ope)
        Me.Controls.Add(Me.Lbl_Ope_L)
        Me.Controls.Add(Me.Lbl_Use)
        Me.Controls.Add(Me.lbl_Avv_B)
        Me.Controls.Add(Me.lbl_Log_Cer)
        Me.Controls.Add(Me.txt_Log_Cer)
        Me.Controls.Add(Me.btn_Fin_L)
        Me.Controls.Add(Me.btn_Clea)
        Me.Controls.Add(Me.btn_fine)
        Me.Controls.Add(Me.btn_Sel)
        Me.Controls.Add(Me.lbl_Titolo)
        Me.Controls.Add(Me.Btn_Modi)
        Me.Controls.Add(Me.Btn_Ok)
        Me.Controls.Add(Me.Btn_Delete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Gest_Log"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Gest_Log"
        Me.TopMost = True
        CType(Me.Dgv_El_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Titolo As System.Windows.Forms.Label
    Friend WithEvents Dgv_El_Log As System.Windows.Forms.DataGridView
    Friend WithEvents lbl_Log_Cer As System.Windows.Forms.Label
    Friend WithEvents txt_Log_Cer As System.Windows.Forms.TextBox
    Friend WithEvents btn_Fin_L As System.Windows.Forms.Button
    Friend WithEvents btn_Clea As System.Windows.Forms.Button
    Friend WithEvents btn_fine As System.Windows.Forms.Button
    Friend WithEvents btn_Sel As System.Windows.Forms.Button
    Friend WithEvents Btn_Modi As System.Windows.Forms.Button
    Friend WithEvents Btn_Delete As System.Windows.Forms.Button
    Friend WithEvents lbl_Avv_B As System.Windows.Forms.Label
    Friend WithEvents Lbl_Use As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Ope As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ope_L As System.Windows.Forms.Label
    Friend WithEvents Lbl_Call_L As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ca As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Name As System.Windows.Forms.Label
    Friend WithEvents Lbl_Name_Log As System.Windows.Forms.Label
    Friend WithEvents Lbl_Id_L As System.Windows.Forms.Label
    Friend WithEvents Lbl_I As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ye_Log As System.Windows.Forms.Label
    Friend WithEvents Lbl_Y As System.Windows.Forms.Label
    Friend WithEvents Lbl_Check As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Ope_R As System.Windows.Forms.Label
    Friend WithEvents Lbl_Call_R As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ope_R As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Gen As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Gen_R As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Prg_yn As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Prg_N As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Score As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Btn_Ok As System.Windows.Forms.Button
    Friend WithEvents Lbl_Num_L As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Desc As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sect_Des As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sect As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sc As System.Windows.Forms.Label
    Friend WithEvents Lbl_cod As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Carta As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ema As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ema_R As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Locat As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_Num As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Tipo As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Co As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Tim_Close As System.Windows.Forms.Timer
    Friend WithEvents Cms_Empty As System.Windows.Forms.ContextMenuStrip
End Class

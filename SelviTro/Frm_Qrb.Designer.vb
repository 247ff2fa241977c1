<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Qrb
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Qrb))
        Me.Lbl_Km = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Btn_Esci = New System.Windows.Forms.Button
        Me.Txt_Loc_1 = New System.Windows.Forms.TextBox
        Me.Lbl_Long = New System.Windows.Forms.Label
        Me.Txt_Loc_2 = New System.Windows.Forms.TextBox
        Me.Lbl_Latid = New System.Windows.Forms.Label
        Me.Btn_Coor = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Lbl_Latid1 = New System.Windows.Forms.Label
        Me.Lbl_Long1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Lbl_Latid_D = New System.Windows.Forms.Label
        Me.Lbl_Long_D = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Lbl_Latid1_D = New System.Windows.Forms.Label
        Me.Lbl_Long1_D = New System.Windows.Forms.Label
        Me.lbl_Titolo = New System.Windows.Forms.Label
        Me.Lbl_Azi = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Lbl_Azi_Lp = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Lbl_Km
        '
        Me.Lbl_Km.BackColor = System.Drawing.Color.White
        Me.Lbl_Km.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Km.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Km.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Km.Location = New System.Drawing.Point(281, 266)
        Me.Lbl_Km.Name = "Lbl_Km"
        Me.Lbl_Km.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Km.TabIndex = 2
        Me.Lbl_Km.Text = "0"
        Me.Lbl_Km.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(319, 249)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Km"
        '
        'Btn_Esci
        '
        Me.Btn_Esci.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Esci.Location = New System.Drawing.Point(301, 308)
        Me.Btn_Esci.Name = "Btn_Esci"
        Me.Btn_Esci.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Esci.TabIndex = 4
        Me.Btn_Esci.Text = "Esci"
        Me.Btn_Esci.UseVisualStyleBackColor = True
        '
        'Txt_Loc_1
        '
        Me.Txt_Loc_1.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Loc_1.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Loc_1.Location = New System.Drawing.Point(8, 59)
        Me.Txt_Loc_1.Name = "Txt_Loc_1"
        Me.Txt_Loc_1.Size = New System.Drawing.Size(100, 25)
        Me.Txt_Loc_1.TabIndex = 11
        Me.Txt_Loc_1.Text = "JN35VC"
        Me.Txt_Loc_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Long
        '
        Me.Lbl_Long.BackColor = System.Drawing.Color.White
        Me.Lbl_Long.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Long.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Long.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Long.Location = New System.Drawing.Point(281, 61)
        Me.Lbl_Long.Name = "Lbl_Long"
        Me.Lbl_Long.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Long.TabIndex = 9
        Me.Lbl_Long.Text = "0"
        Me.Lbl_Long.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_Loc_2
        '
        Me.Txt_Loc_2.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Loc_2.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Loc_2.Location = New System.Drawing.Point(5, 165)
        Me.Txt_Loc_2.Name = "Txt_Loc_2"
        Me.Txt_Loc_2.Size = New System.Drawing.Size(100, 25)
        Me.Txt_Loc_2.TabIndex = 8
        Me.Txt_Loc_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Latid
        '
        Me.Lbl_Latid.BackColor = System.Drawing.Color.White
        Me.Lbl_Latid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Latid.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Latid.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Latid.Location = New System.Drawing.Point(166, 59)
        Me.Lbl_Latid.Name = "Lbl_Latid"
        Me.Lbl_Latid.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Latid.TabIndex = 12
        Me.Lbl_Latid.Text = "0"
        Me.Lbl_Latid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_Coor
        '
        Me.Btn_Coor.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Coor.Location = New System.Drawing.Point(17, 308)
        Me.Btn_Coor.Name = "Btn_Coor"
        Me.Btn_Coor.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Coor.TabIndex = 14
        Me.Btn_Coor.Text = "Calcola C"
        Me.Btn_Coor.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(194, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Latitudine"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(309, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 15)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Longitudine"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(31, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 15)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Locator 1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(309, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 15)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Longitudine"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(194, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 15)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Latitudine"
        '
        'Lbl_Latid1
        '
        Me.Lbl_Latid1.BackColor = System.Drawing.Color.White
        Me.Lbl_Latid1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Latid1.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Latid1.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Latid1.Location = New System.Drawing.Point(166, 165)
        Me.Lbl_Latid1.Name = "Lbl_Latid1"
        Me.Lbl_Latid1.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Latid1.TabIndex = 19
        Me.Lbl_Latid1.Text = "0"
        Me.Lbl_Latid1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Long1
        '
        Me.Lbl_Long1.BackColor = System.Drawing.Color.White
        Me.Lbl_Long1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Long1.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Long1.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Long1.Location = New System.Drawing.Point(281, 165)
        Me.Lbl_Long1.Name = "Lbl_Long1"
        Me.Lbl_Long1.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Long1.TabIndex = 18
        Me.Lbl_Long1.Text = "0"
        Me.Lbl_Long1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(31, 146)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 15)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Locator 2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(288, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 15)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Longitudine Dec."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(181, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 15)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Latitudine Dec."
        '
        'Lbl_Latid_D
        '
        Me.Lbl_Latid_D.BackColor = System.Drawing.Color.White
        Me.Lbl_Latid_D.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Latid_D.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Latid_D.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Latid_D.Location = New System.Drawing.Point(164, 103)
        Me.Lbl_Latid_D.Name = "Lbl_Latid_D"
        Me.Lbl_Latid_D.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Latid_D.TabIndex = 24
        Me.Lbl_Latid_D.Text = "0"
        Me.Lbl_Latid_D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Long_D
        '
        Me.Lbl_Long_D.BackColor = System.Drawing.Color.White
        Me.Lbl_Long_D.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Long_D.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Long_D.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Long_D.Location = New System.Drawing.Point(279, 105)
        Me.Lbl_Long_D.Name = "Lbl_Long_D"
        Me.Lbl_Long_D.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Long_D.TabIndex = 23
        Me.Lbl_Long_D.Text = "0"
        Me.Lbl_Long_D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(286, 194)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 15)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Longitudine Dec."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(178, 194)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 15)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Latitudine Dec."
        '
        'Lbl_Latid1_D
        '
        Me.Lbl_Latid1_D.BackColor = System.Drawing.Color.White
        Me.Lbl_Latid1_D.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Latid1_D.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Latid1_D.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Latid1_D.Location = New System.Drawing.Point(164, 211)
        Me.Lbl_Latid1_D.Name = "Lbl_Latid1_D"
        Me.Lbl_Latid1_D.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Latid1_D.TabIndex = 28
        Me.Lbl_Latid1_D.Text = "0"
        Me.Lbl_Latid1_D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Long1_D
        '
        Me.Lbl_Long1_D.BackColor = System.Drawing.Color.White
        Me.Lbl_Long1_D.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Long1_D.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Long1_D.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Long1_D.Location = New System.Drawing.Point(279, 211)
        Me.Lbl_Long1_D.Name = "Lbl_Long1_D"
        Me.Lbl_Long1_D.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Long1_D.TabIndex = 27
        Me.Lbl_Long1_D.Text = "0"
        Me.Lbl_Long1_D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Titolo
        '
        Me.lbl_Titolo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titolo.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titolo.ForeColor = System.Drawing.Color.Red
        Me.lbl_Titolo.Location = New System.Drawing.Point(4, 0)
        Me.lbl_Titolo.Name = "lbl_Titolo"
        Me.lbl_Titolo.Size = New System.Drawing.Size(377, 40)
        Me.lbl_Titolo.TabIndex = 31
        Me.lbl_Titolo.Text = "Calcolo Qrb/Locator"
        Me.lbl_Titolo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Azi
        '
        Me.Lbl_Azi.BackColor = System.Drawing.Color.White
        Me.Lbl_Azi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Azi.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Azi.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Azi.Location = New System.Drawing.Point(8, 266)
        Me.Lbl_Azi.Name = "Lbl_Azi"
        Me.Lbl_Azi.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Azi.TabIndex = 32
        Me.Lbl_Azi.Text = "0"
        Me.Lbl_Azi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(27, 250)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 15)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Azimut Short"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(118, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 15)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Gradi"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(118, 150)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 15)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Gradi"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(118, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 15)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Gradi D."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(118, 196)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 15)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Gradi D."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(183, 250)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 15)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Azimut Long"
        '
        'Lbl_Azi_Lp
        '
        Me.Lbl_Azi_Lp.BackColor = System.Drawing.Color.White
        Me.Lbl_Azi_Lp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Azi_Lp.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Azi_Lp.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Azi_Lp.Location = New System.Drawing.Point(164, 266)
        Me.Lbl_Azi_Lp.Name = "Lbl_Azi_Lp"
        Me.Lbl_Azi_Lp.Size = New System.Drawing.Size(100, 23)
        Me.Lbl_Azi_Lp.TabIndex = 38
        Me.Lbl_Azi_Lp.Text = "0"
        Me.Lbl_Azi_Lp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Qrb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 343)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Lbl_Azi_Lp)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Lbl_Azi)
        Me.Controls.Add(Me.lbl_Titolo)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Lbl_Latid1_D)
        Me.Controls.Add(Me.Lbl_Long1_D)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Lbl_Latid_D)
        Me.Controls.Add(Me.Lbl_Long_D)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Lbl_Latid1)
        Me.Controls.Add(Me.Lbl_Long1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Btn_Coor)
        Me.Controls.Add(Me.Lbl_Latid)
        Me.Controls.Add(Me.Txt_Loc_1)
        Me.Controls.Add(Me.Lbl_Long)
        Me.Controls.Add(Me.Txt_Loc_2)
        Me.Controls.Add(Me.Btn_Esci)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lbl_Km)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Qrb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Frm_Qrb"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_Km As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn_Esci As System.Windows.Forms.Button
    Friend WithEvents Txt_Loc_1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Long As System.Windows.Forms.Label
    Friend WithEvents Txt_Loc_2 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Latid As System.Windows.Forms.Label
    Friend WithEvents Btn_Coor As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Latid1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Long1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Latid_D As System.Windows.Forms.Label
    Friend WithEvents Lbl_Long_D As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Latid1_D As System.Windows.Forms.Label
    Friend WithEvents Lbl_Long1_D As System.Windows.Forms.Label
    Friend WithEvents lbl_Titolo As System.Windows.Forms.Label
    Friend WithEvents Lbl_Azi As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Azi_Lp As System.Windows.Forms.Label
End Class

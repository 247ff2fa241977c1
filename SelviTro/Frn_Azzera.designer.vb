<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frn_Azzera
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
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Btn_Azz = New System.Windows.Forms.Button()
        Me.Btn_Confirm = New System.Windows.Forms.Button()
        Me.Lbl_Tit_Az = New System.Windows.Forms.Label()
        Me.Rtb_Avv_Az = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'Btn_Exit
        '
        Me.Btn_Exit.BackColor = System.Drawing.Color.Lime
        Me.Btn_Exit.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Exit.Location = New System.Drawing.Point(228, 125)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 25)
        Me.Btn_Exit.TabIndex = 0
        Me.Btn_Exit.Text = "Esci"
        Me.Btn_Exit.UseVisualStyleBackColor = False
        '
        'Btn_Azz
        '
        Me.Btn_Azz.BackColor = System.Drawing.Color.Red
        Me.Btn_Azz.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Azz.Location = New System.Drawing.Point(6, 125)
        Me.Btn_Azz.Name = "Btn_Azz"
        Me.Btn_Azz.Size = New System.Drawing.Size(75, 25)
        Me.Btn_Azz.TabIndex = 1
        Me.Btn_Azz.Text = "Azzera"
        Me.Btn_Azz.UseVisualStyleBackColor = False
        '
        'Btn_Confirm
        '
        Me.Btn_Confirm.BackColor = System.Drawing.Color.Red
        Me.Btn_Confirm.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Confirm.ForeColor = System.Drawing.Color.Yellow
        Me.Btn_Confirm.Location = New System.Drawing.Point(87, 121)
        Me.Btn_Confirm.Name = "Btn_Confirm"
        Me.Btn_Confirm.Size = New System.Drawing.Size(135, 33)
        Me.Btn_Confirm.TabIndex = 2
        Me.Btn_Confirm.Text = "OK"
        Me.Btn_Confirm.UseVisualStyleBackColor = False
        Me.Btn_Confirm.Visible = False
        '
        'Lbl_Tit_Az
        '
        Me.Lbl_Tit_Az.BackColor = System.Drawing.Color.White
        Me.Lbl_Tit_Az.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Tit_Az.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tit_Az.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Tit_Az.Location = New System.Drawing.Point(6, 2)
        Me.Lbl_Tit_Az.Name = "Lbl_Tit_Az"
        Me.Lbl_Tit_Az.Size = New System.Drawing.Size(297, 23)
        Me.Lbl_Tit_Az.TabIndex = 3
        Me.Lbl_Tit_Az.Text = "Label1"
        Me.Lbl_Tit_Az.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rtb_Avv_Az
        '
        Me.Rtb_Avv_Az.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Avv_Az.ForeColor = System.Drawing.Color.Red
        Me.Rtb_Avv_Az.Location = New System.Drawing.Point(6, 32)
        Me.Rtb_Avv_Az.Name = "Rtb_Avv_Az"
        Me.Rtb_Avv_Az.Size = New System.Drawing.Size(297, 79)
        Me.Rtb_Avv_Az.TabIndex = 5
        Me.Rtb_Avv_Az.Text = ""
        '
        'Frn_Azzera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(311, 159)
        Me.Controls.Add(Me.Lbl_Tit_Az)
        Me.Controls.Add(Me.Btn_Confirm)
        Me.Controls.Add(Me.Btn_Azz)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Rtb_Avv_Az)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frn_Azzera"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Frn_Azzera"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Btn_Azz As System.Windows.Forms.Button
    Friend WithEvents Btn_Confirm As System.Windows.Forms.Button
    Friend WithEvents Lbl_Tit_Az As System.Windows.Forms.Label
    Friend WithEvents Rtb_Avv_Az As System.Windows.Forms.RichTextBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Call_Sugg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Call_Sugg))
        Me.Dgv_Call = New System.Windows.Forms.DataGridView()
        Me.Txt_Ric = New System.Windows.Forms.TextBox()
        Me.Tim_Rit = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_Close = New System.Windows.Forms.Button()
        CType(Me.Dgv_Call, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Dgv_Call
        '
        Me.Dgv_Call.AllowUserToAddRows = False
        Me.Dgv_Call.AllowUserToDeleteRows = False
        Me.Dgv_Call.AllowUserToResizeColumns = False
        Me.Dgv_Call.AllowUserToResizeRows = False
        Me.Dgv_Call.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Dgv_Call.BackgroundColor = System.Drawing.Color.White
        Me.Dgv_Call.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Call.GridColor = System.Drawing.Color.White
        Me.Dgv_Call.Location = New System.Drawing.Point(0, 0)
        Me.Dgv_Call.Name = "Dgv_Call"
        Me.Dgv_Call.ReadOnly = True
        Me.Dgv_Call.RowHeadersVisible = False
        Me.Dgv_Call.RowHeadersWidth = 25
        Me.Dgv_Call.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Call.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Dgv_Call.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgv_Call.Size = New System.Drawing.Size(154, 173)
        Me.Dgv_Call.TabIndex = 132
        '
        'Txt_Ric
        '
        Me.Txt_Ric.Location = New System.Drawing.Point(8, 2)
        Me.Txt_Ric.Name = "Txt_Ric"
        Me.Txt_Ric.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Ric.TabIndex = 133
        Me.Txt_Ric.Visible = False
        '
        'Tim_Rit
        '
        Me.Tim_Rit.Interval = 500
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(8, 138)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(29, 23)
        Me.Btn_Close.TabIndex = 134
        Me.Btn_Close.UseVisualStyleBackColor = True
        Me.Btn_Close.Visible = False
        '
        'Frm_Call_Sugg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(154, 173)
        Me.Controls.Add(Me.Txt_Ric)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.Dgv_Call)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Call_Sugg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.TopMost = True
        CType(Me.Dgv_Call, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Dgv_Call As System.Windows.Forms.DataGridView
    Friend WithEvents Txt_Ric As System.Windows.Forms.TextBox
    Friend WithEvents Tim_Rit As System.Windows.Forms.Timer
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class

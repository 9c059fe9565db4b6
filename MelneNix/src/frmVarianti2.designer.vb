<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVarianti2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVarianti2))
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Articoli = New System.Windows.Forms.GroupBox()
        Me.txtNumRigheT = New System.Windows.Forms.TextBox()
        Me.txtIDT = New System.Windows.Forms.TextBox()
        Me.GridTaglie = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Costo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NumA = New System.Windows.Forms.Label()
        Me.cmdIns = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtNumRigheC = New System.Windows.Forms.TextBox()
        Me.txtIDC = New System.Windows.Forms.TextBox()
        Me.GridColori = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtIDArt = New System.Windows.Forms.TextBox()
        Me.txtDesArt = New System.Windows.Forms.TextBox()
        Me.txtCodArt = New System.Windows.Forms.TextBox()
        Me.GridTaglieColori = New System.Windows.Forms.DataGridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Articoli.SuspendLayout()
        CType(Me.GridTaglie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridColori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTaglieColori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = ""
        '
        'Articoli
        '
        Me.Articoli.Controls.Add(Me.txtNumRigheT)
        Me.Articoli.Controls.Add(Me.txtIDT)
        Me.Articoli.Controls.Add(Me.GridTaglie)
        Me.Articoli.Location = New System.Drawing.Point(6, 297)
        Me.Articoli.Name = "Articoli"
        Me.Articoli.Size = New System.Drawing.Size(304, 288)
        Me.Articoli.TabIndex = 160
        Me.Articoli.TabStop = False
        Me.Articoli.Visible = False
        '
        'txtNumRigheT
        '
        Me.txtNumRigheT.BackColor = System.Drawing.SystemColors.Info
        Me.txtNumRigheT.Enabled = False
        Me.txtNumRigheT.Location = New System.Drawing.Point(21, 261)
        Me.txtNumRigheT.Name = "txtNumRigheT"
        Me.txtNumRigheT.Size = New System.Drawing.Size(43, 24)
        Me.txtNumRigheT.TabIndex = 249
        Me.txtNumRigheT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumRigheT.Visible = False
        '
        'txtIDT
        '
        Me.txtIDT.BackColor = System.Drawing.SystemColors.Info
        Me.txtIDT.Enabled = False
        Me.txtIDT.Location = New System.Drawing.Point(140, 260)
        Me.txtIDT.Name = "txtIDT"
        Me.txtIDT.Size = New System.Drawing.Size(43, 24)
        Me.txtIDT.TabIndex = 248
        Me.txtIDT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDT.Visible = False
        '
        'GridTaglie
        '
        Me.GridTaglie.AllowUserToAddRows = False
        Me.GridTaglie.AllowUserToDeleteRows = False
        Me.GridTaglie.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridTaglie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTaglie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Taglia, Me.Costo})
        Me.GridTaglie.Location = New System.Drawing.Point(9, 17)
        Me.GridTaglie.Name = "GridTaglie"
        Me.GridTaglie.ReadOnly = True
        Me.GridTaglie.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTaglie.Size = New System.Drawing.Size(284, 259)
        Me.GridTaglie.TabIndex = 224
        '
        'ID
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ID.DefaultCellStyle = DataGridViewCellStyle21
        Me.ID.HeaderText = "IDT"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        Me.ID.Width = 50
        '
        'Taglia
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Taglia.DefaultCellStyle = DataGridViewCellStyle22
        Me.Taglia.HeaderText = "Descrizione Taglia"
        Me.Taglia.Name = "Taglia"
        Me.Taglia.ReadOnly = True
        Me.Taglia.Width = 120
        '
        'Costo
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Costo.DefaultCellStyle = DataGridViewCellStyle23
        Me.Costo.HeaderText = "Costo Agg."
        Me.Costo.Name = "Costo"
        Me.Costo.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NumA)
        Me.GroupBox2.Controls.Add(Me.cmdIns)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(838, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(90, 287)
        Me.GroupBox2.TabIndex = 275
        Me.GroupBox2.TabStop = False
        '
        'NumA
        '
        Me.NumA.AutoSize = True
        Me.NumA.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumA.Location = New System.Drawing.Point(27, 78)
        Me.NumA.Name = "NumA"
        Me.NumA.Size = New System.Drawing.Size(29, 25)
        Me.NumA.TabIndex = 240
        Me.NumA.Text = "#"
        Me.NumA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.NumA.Visible = False
        '
        'cmdIns
        '
        Me.cmdIns.BackColor = System.Drawing.Color.Lime
        Me.cmdIns.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdIns.Image = CType(resources.GetObject("cmdIns.Image"), System.Drawing.Image)
        Me.cmdIns.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdIns.Location = New System.Drawing.Point(4, 153)
        Me.cmdIns.Name = "cmdIns"
        Me.cmdIns.Size = New System.Drawing.Size(83, 60)
        Me.cmdIns.TabIndex = 239
        Me.cmdIns.Text = "Inserisci"
        Me.cmdIns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdIns.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChiudi.Image = CType(resources.GetObject("cmdChiudi.Image"), System.Drawing.Image)
        Me.cmdChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdChiudi.Location = New System.Drawing.Point(4, 215)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(83, 60)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtNumRigheC)
        Me.GroupBox1.Controls.Add(Me.txtIDC)
        Me.GroupBox1.Controls.Add(Me.GridColori)
        Me.GroupBox1.Location = New System.Drawing.Point(317, 294)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(443, 290)
        Me.GroupBox1.TabIndex = 276
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'txtNumRigheC
        '
        Me.txtNumRigheC.BackColor = System.Drawing.SystemColors.Info
        Me.txtNumRigheC.Enabled = False
        Me.txtNumRigheC.Location = New System.Drawing.Point(46, 269)
        Me.txtNumRigheC.Name = "txtNumRigheC"
        Me.txtNumRigheC.Size = New System.Drawing.Size(43, 24)
        Me.txtNumRigheC.TabIndex = 250
        Me.txtNumRigheC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumRigheC.Visible = False
        '
        'txtIDC
        '
        Me.txtIDC.BackColor = System.Drawing.SystemColors.Info
        Me.txtIDC.Enabled = False
        Me.txtIDC.Location = New System.Drawing.Point(224, 268)
        Me.txtIDC.Name = "txtIDC"
        Me.txtIDC.Size = New System.Drawing.Size(43, 24)
        Me.txtIDC.TabIndex = 249
        Me.txtIDC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDC.Visible = False
        '
        'GridColori
        '
        Me.GridColori.AllowUserToAddRows = False
        Me.GridColori.AllowUserToDeleteRows = False
        Me.GridColori.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridColori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridColori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn7})
        Me.GridColori.Location = New System.Drawing.Point(7, 20)
        Me.GridColori.Name = "GridColori"
        Me.GridColori.ReadOnly = True
        Me.GridColori.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridColori.Size = New System.Drawing.Size(416, 258)
        Me.GridColori.TabIndex = 224
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDC"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn3.HeaderText = "DesColore"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 188
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn7.HeaderText = "Costo Agg."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Yellow
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(302, 3, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(814, 21)
        Me.Label5.TabIndex = 281
        Me.Label5.Text = "T  A  G  L  I  E"
        '
        'txtIDArt
        '
        Me.txtIDArt.Enabled = False
        Me.txtIDArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDArt.Location = New System.Drawing.Point(6, 13)
        Me.txtIDArt.MaxLength = 20
        Me.txtIDArt.Name = "txtIDArt"
        Me.txtIDArt.Size = New System.Drawing.Size(59, 24)
        Me.txtIDArt.TabIndex = 284
        Me.txtIDArt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDesArt
        '
        Me.txtDesArt.Enabled = False
        Me.txtDesArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesArt.Location = New System.Drawing.Point(206, 13)
        Me.txtDesArt.MaxLength = 20
        Me.txtDesArt.Name = "txtDesArt"
        Me.txtDesArt.Size = New System.Drawing.Size(613, 24)
        Me.txtDesArt.TabIndex = 285
        Me.txtDesArt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCodArt
        '
        Me.txtCodArt.Enabled = False
        Me.txtCodArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodArt.Location = New System.Drawing.Point(65, 13)
        Me.txtCodArt.MaxLength = 20
        Me.txtCodArt.Name = "txtCodArt"
        Me.txtCodArt.Size = New System.Drawing.Size(141, 24)
        Me.txtCodArt.TabIndex = 286
        Me.txtCodArt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GridTaglieColori
        '
        Me.GridTaglieColori.AllowUserToAddRows = False
        Me.GridTaglieColori.AllowUserToDeleteRows = False
        Me.GridTaglieColori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTaglieColori.Location = New System.Drawing.Point(28, 60)
        Me.GridTaglieColori.Name = "GridTaglieColori"
        Me.GridTaglieColori.Size = New System.Drawing.Size(791, 215)
        Me.GridTaglieColori.TabIndex = 287
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Yellow
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(18, 215)
        Me.Label7.TabIndex = 293
        Me.Label7.Text = "C  O L  O R  I"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.GridTaglieColori)
        Me.GroupBox3.Controls.Add(Me.txtCodArt)
        Me.GroupBox3.Controls.Add(Me.txtDesArt)
        Me.GroupBox3.Controls.Add(Me.txtIDArt)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(825, 285)
        Me.GroupBox3.TabIndex = 294
        Me.GroupBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(9, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(292, 259)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 296
        Me.PictureBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(7, 291)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(825, 285)
        Me.GroupBox4.TabIndex = 295
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Immagine Articolo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(309, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 17)
        Me.Label4.TabIndex = 300
        Me.Label4.Text = "Codice"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(309, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 17)
        Me.Label3.TabIndex = 299
        Me.Label3.Text = "Descrizione"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(309, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 20)
        Me.Label2.TabIndex = 298
        Me.Label2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(309, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 297
        Me.Label1.Text = "Label1"
        '
        'frmVarianti2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(932, 581)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Articoli)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(300, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVarianti2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Varianti Articolo - Taglie e Colori"
        Me.Articoli.ResumeLayout(False)
        Me.Articoli.PerformLayout()
        CType(Me.GridTaglie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridColori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTaglieColori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Articoli As System.Windows.Forms.GroupBox
    Friend WithEvents GridTaglie As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridColori As System.Windows.Forms.DataGridView
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Taglia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Costo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIDArt As System.Windows.Forms.TextBox
    Friend WithEvents txtDesArt As System.Windows.Forms.TextBox
    Friend WithEvents txtCodArt As System.Windows.Forms.TextBox
    Friend WithEvents txtIDT As System.Windows.Forms.TextBox
    Friend WithEvents txtIDC As System.Windows.Forms.TextBox
    Friend WithEvents txtNumRigheT As System.Windows.Forms.TextBox
    Friend WithEvents txtNumRigheC As System.Windows.Forms.TextBox
    Friend WithEvents GridTaglieColori As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdIns As System.Windows.Forms.Button
    Friend WithEvents NumA As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
End Class

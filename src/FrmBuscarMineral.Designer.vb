<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBuscarMineral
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBuscarMineral))
        Me.CheckBoxMineral = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVariedad = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFecha = New System.Windows.Forms.CheckBox()
        Me.CheckBoxYacimiento = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CheckBloqueados = New System.Windows.Forms.CheckBox()
        Me.TextFechasup = New System.Windows.Forms.MaskedTextBox()
        Me.TextFechainf = New System.Windows.Forms.MaskedTextBox()
        Me.TextNum = New System.Windows.Forms.TextBox()
        Me.CheckBoxN = New System.Windows.Forms.CheckBox()
        Me.TextBoxYac = New System.Windows.Forms.TextBox()
        Me.ComboBoxPais = New System.Windows.Forms.ComboBox()
        Me.CheckBoxPais = New System.Windows.Forms.CheckBox()
        Me.TextMineral = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextVariedad = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonCancel2 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonFiltro = New System.Windows.Forms.Button()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.lblTotalObjects = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBoxMineral
        '
        Me.CheckBoxMineral.AutoSize = True
        Me.CheckBoxMineral.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMineral.Location = New System.Drawing.Point(44, 44)
        Me.CheckBoxMineral.Name = "CheckBoxMineral"
        Me.CheckBoxMineral.Size = New System.Drawing.Size(68, 19)
        Me.CheckBoxMineral.TabIndex = 0
        Me.CheckBoxMineral.Text = "Mineral"
        Me.CheckBoxMineral.UseVisualStyleBackColor = True
        '
        'CheckBoxVariedad
        '
        Me.CheckBoxVariedad.AutoSize = True
        Me.CheckBoxVariedad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxVariedad.Location = New System.Drawing.Point(44, 72)
        Me.CheckBoxVariedad.Name = "CheckBoxVariedad"
        Me.CheckBoxVariedad.Size = New System.Drawing.Size(76, 19)
        Me.CheckBoxVariedad.TabIndex = 1
        Me.CheckBoxVariedad.Text = "Variedad"
        Me.CheckBoxVariedad.UseVisualStyleBackColor = True
        '
        'CheckBoxFecha
        '
        Me.CheckBoxFecha.AutoSize = True
        Me.CheckBoxFecha.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFecha.Location = New System.Drawing.Point(44, 156)
        Me.CheckBoxFecha.Name = "CheckBoxFecha"
        Me.CheckBoxFecha.Size = New System.Drawing.Size(145, 19)
        Me.CheckBoxFecha.TabIndex = 2
        Me.CheckBoxFecha.Text = "Fecha de adquisición"
        Me.CheckBoxFecha.UseVisualStyleBackColor = True
        '
        'CheckBoxYacimiento
        '
        Me.CheckBoxYacimiento.AutoSize = True
        Me.CheckBoxYacimiento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxYacimiento.Location = New System.Drawing.Point(44, 100)
        Me.CheckBoxYacimiento.Name = "CheckBoxYacimiento"
        Me.CheckBoxYacimiento.Size = New System.Drawing.Size(88, 19)
        Me.CheckBoxYacimiento.TabIndex = 3
        Me.CheckBoxYacimiento.Text = "Yacimiento"
        Me.CheckBoxYacimiento.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.CheckBloqueados)
        Me.Panel2.Controls.Add(Me.TextFechasup)
        Me.Panel2.Controls.Add(Me.TextFechainf)
        Me.Panel2.Controls.Add(Me.TextNum)
        Me.Panel2.Controls.Add(Me.CheckBoxN)
        Me.Panel2.Controls.Add(Me.TextBoxYac)
        Me.Panel2.Controls.Add(Me.ComboBoxPais)
        Me.Panel2.Controls.Add(Me.CheckBoxPais)
        Me.Panel2.Controls.Add(Me.TextMineral)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.TextVariedad)
        Me.Panel2.Controls.Add(Me.CheckBoxYacimiento)
        Me.Panel2.Controls.Add(Me.CheckBoxMineral)
        Me.Panel2.Controls.Add(Me.CheckBoxFecha)
        Me.Panel2.Controls.Add(Me.CheckBoxVariedad)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(15, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(426, 210)
        Me.Panel2.TabIndex = 51
        '
        'CheckBloqueados
        '
        Me.CheckBloqueados.AutoSize = True
        Me.CheckBloqueados.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBloqueados.Location = New System.Drawing.Point(238, 16)
        Me.CheckBloqueados.Name = "CheckBloqueados"
        Me.CheckBloqueados.Size = New System.Drawing.Size(165, 19)
        Me.CheckBloqueados.TabIndex = 68
        Me.CheckBloqueados.Text = "Registros NO protegidos"
        Me.CheckBloqueados.UseVisualStyleBackColor = True
        '
        'TextFechasup
        '
        Me.TextFechasup.Location = New System.Drawing.Point(276, 178)
        Me.TextFechasup.Mask = "00/00/0000"
        Me.TextFechasup.Name = "TextFechasup"
        Me.TextFechasup.Size = New System.Drawing.Size(91, 20)
        Me.TextFechasup.TabIndex = 67
        Me.TextFechasup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextFechasup.ValidatingType = GetType(Date)
        Me.TextFechasup.Visible = False
        '
        'TextFechainf
        '
        Me.TextFechainf.Location = New System.Drawing.Point(29, 178)
        Me.TextFechainf.Mask = "00/00/0000"
        Me.TextFechainf.Name = "TextFechainf"
        Me.TextFechainf.Size = New System.Drawing.Size(91, 20)
        Me.TextFechainf.TabIndex = 66
        Me.TextFechainf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextFechainf.ValidatingType = GetType(Date)
        Me.TextFechainf.Visible = False
        '
        'TextNum
        '
        Me.TextNum.AcceptsReturn = True
        Me.TextNum.BackColor = System.Drawing.Color.White
        Me.TextNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextNum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextNum.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextNum.Location = New System.Drawing.Point(153, 15)
        Me.TextNum.Name = "TextNum"
        Me.TextNum.Size = New System.Drawing.Size(60, 22)
        Me.TextNum.TabIndex = 65
        Me.TextNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextNum.Visible = False
        '
        'CheckBoxN
        '
        Me.CheckBoxN.AutoSize = True
        Me.CheckBoxN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxN.Location = New System.Drawing.Point(44, 16)
        Me.CheckBoxN.Name = "CheckBoxN"
        Me.CheckBoxN.Size = New System.Drawing.Size(38, 19)
        Me.CheckBoxN.TabIndex = 64
        Me.CheckBoxN.Text = "Nº"
        Me.CheckBoxN.UseVisualStyleBackColor = True
        '
        'TextBoxYac
        '
        Me.TextBoxYac.AcceptsReturn = True
        Me.TextBoxYac.BackColor = System.Drawing.Color.White
        Me.TextBoxYac.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxYac.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxYac.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextBoxYac.Location = New System.Drawing.Point(153, 99)
        Me.TextBoxYac.Name = "TextBoxYac"
        Me.TextBoxYac.Size = New System.Drawing.Size(202, 22)
        Me.TextBoxYac.TabIndex = 62
        Me.TextBoxYac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxYac.Visible = False
        '
        'ComboBoxPais
        '
        Me.ComboBoxPais.BackColor = System.Drawing.Color.White
        Me.ComboBoxPais.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPais.ForeColor = System.Drawing.Color.DarkBlue
        Me.ComboBoxPais.FormattingEnabled = True
        Me.ComboBoxPais.Location = New System.Drawing.Point(153, 127)
        Me.ComboBoxPais.Name = "ComboBoxPais"
        Me.ComboBoxPais.Size = New System.Drawing.Size(202, 24)
        Me.ComboBoxPais.TabIndex = 9
        Me.ComboBoxPais.Visible = False
        '
        'CheckBoxPais
        '
        Me.CheckBoxPais.AutoSize = True
        Me.CheckBoxPais.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxPais.Location = New System.Drawing.Point(44, 128)
        Me.CheckBoxPais.Name = "CheckBoxPais"
        Me.CheckBoxPais.Size = New System.Drawing.Size(51, 19)
        Me.CheckBoxPais.TabIndex = 52
        Me.CheckBoxPais.Text = "País"
        Me.CheckBoxPais.UseVisualStyleBackColor = True
        '
        'TextMineral
        '
        Me.TextMineral.AcceptsReturn = True
        Me.TextMineral.BackColor = System.Drawing.Color.White
        Me.TextMineral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextMineral.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMineral.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextMineral.Location = New System.Drawing.Point(153, 43)
        Me.TextMineral.Name = "TextMineral"
        Me.TextMineral.Size = New System.Drawing.Size(202, 22)
        Me.TextMineral.TabIndex = 61
        Me.TextMineral.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextMineral.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(125, 181)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 15)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "< Fecha de adquisición <"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label5.Visible = False
        '
        'TextVariedad
        '
        Me.TextVariedad.AcceptsReturn = True
        Me.TextVariedad.BackColor = System.Drawing.Color.White
        Me.TextVariedad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextVariedad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextVariedad.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextVariedad.Location = New System.Drawing.Point(153, 71)
        Me.TextVariedad.Name = "TextVariedad"
        Me.TextVariedad.Size = New System.Drawing.Size(202, 22)
        Me.TextVariedad.TabIndex = 3
        Me.TextVariedad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextVariedad.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(29, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Filtrar por :"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(15, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(426, 26)
        Me.PictureBox1.TabIndex = 49
        Me.PictureBox1.TabStop = False
        '
        'ButtonCancel2
        '
        Me.ButtonCancel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel2.Image = CType(resources.GetObject("ButtonCancel2.Image"), System.Drawing.Image)
        Me.ButtonCancel2.Location = New System.Drawing.Point(493, 130)
        Me.ButtonCancel2.Name = "ButtonCancel2"
        Me.ButtonCancel2.Size = New System.Drawing.Size(113, 47)
        Me.ButtonCancel2.TabIndex = 74
        Me.ButtonCancel2.Text = "Cancelar"
        Me.ButtonCancel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonCancel2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ButtonCancel2.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(15, 262)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(590, 160)
        Me.DataGridView1.TabIndex = 75
        '
        'ButtonFiltro
        '
        Me.ButtonFiltro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFiltro.Image = CType(resources.GetObject("ButtonFiltro.Image"), System.Drawing.Image)
        Me.ButtonFiltro.Location = New System.Drawing.Point(493, 14)
        Me.ButtonFiltro.Name = "ButtonFiltro"
        Me.ButtonFiltro.Size = New System.Drawing.Size(113, 47)
        Me.ButtonFiltro.TabIndex = 76
        Me.ButtonFiltro.Text = "Filtrar"
        Me.ButtonFiltro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonFiltro.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ButtonFiltro.UseVisualStyleBackColor = True
        Me.ButtonFiltro.Visible = False
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblNumberObjects.BackColor = System.Drawing.Color.Transparent
        Me.lblNumberObjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberObjects.ForeColor = System.Drawing.Color.Black
        Me.lblNumberObjects.Location = New System.Drawing.Point(466, 202)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.Size = New System.Drawing.Size(67, 32)
        Me.lblNumberObjects.TabIndex = 78
        Me.lblNumberObjects.Text = "Número de ejemplares:"
        Me.lblNumberObjects.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalObjects
        '
        Me.lblTotalObjects.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalObjects.BackColor = System.Drawing.Color.AliceBlue
        Me.lblTotalObjects.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalObjects.ForeColor = System.Drawing.Color.Red
        Me.lblTotalObjects.Location = New System.Drawing.Point(536, 209)
        Me.lblTotalObjects.Name = "lblTotalObjects"
        Me.lblTotalObjects.Size = New System.Drawing.Size(65, 16)
        Me.lblTotalObjects.TabIndex = 77
        Me.lblTotalObjects.Text = "0"
        Me.lblTotalObjects.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(493, 71)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 47)
        Me.Button1.TabIndex = 79
        Me.Button1.Text = "Aplicar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FrmBuscarMineral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(622, 440)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblNumberObjects)
        Me.Controls.Add(Me.lblTotalObjects)
        Me.Controls.Add(Me.ButtonFiltro)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonCancel2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmBuscarMineral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Buscar Mineral"
        Me.TopMost = True
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBoxMineral As CheckBox
    Friend WithEvents CheckBoxVariedad As CheckBox
    Friend WithEvents CheckBoxFecha As CheckBox
    Friend WithEvents CheckBoxYacimiento As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TextBoxYac As TextBox
    Friend WithEvents ComboBoxPais As ComboBox
    Friend WithEvents CheckBoxPais As CheckBox
    Friend WithEvents TextMineral As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextVariedad As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ButtonCancel2 As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents ButtonFiltro As Button
    Private WithEvents lblTotalObjects As Label
    Friend WithEvents Button1 As Button
    Public WithEvents lblNumberObjects As Label
    Friend WithEvents TextNum As TextBox
    Friend WithEvents CheckBoxN As CheckBox
    Friend WithEvents TextFechasup As MaskedTextBox
    Friend WithEvents TextFechainf As MaskedTextBox
    Friend WithEvents CheckBloqueados As CheckBox
End Class

Partial Class FrmMineralNuevo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMineralNuevo))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabelNum = New System.Windows.Forms.Label()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.MonthCalendar2 = New System.Windows.Forms.MonthCalendar()
        Me.ButtonNuevo = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBoxTasador = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextValorFecha = New System.Windows.Forms.TextBox()
        Me.TextValor = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RichTextBoxNotas = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuCopiar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuPegar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelNotas = New System.Windows.Forms.Label()
        Me.LabelPeso = New System.Windows.Forms.Label()
        Me.LabelCristal = New System.Windows.Forms.Label()
        Me.LabelDimensiones = New System.Windows.Forms.Label()
        Me.TextBoxPeso = New System.Windows.Forms.TextBox()
        Me.TextBoxCristal = New System.Windows.Forms.TextBox()
        Me.TextBoxSize = New System.Windows.Forms.TextBox()
        Me.TextPrecio = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelPrecio = New System.Windows.Forms.Label()
        Me.LabelFechaAdq = New System.Windows.Forms.Label()
        Me.TextMinasocia = New System.Windows.Forms.TextBox()
        Me.LabelMinasociados = New System.Windows.Forms.Label()
        Me.LabelVariedad = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextVariedad = New System.Windows.Forms.TextBox()
        Me.TextFecha = New System.Windows.Forms.TextBox()
        Me.TextMineral = New System.Windows.Forms.TextBox()
        Me.TextNumero = New System.Windows.Forms.TextBox()
        Me.CheckBoxProtegido = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxPais1 = New System.Windows.Forms.TextBox()
        Me.CheckBoxLocTipo = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LabelPais = New System.Windows.Forms.Label()
        Me.LabelLoc = New System.Windows.Forms.Label()
        Me.TextLocalidad = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButtonAgregarFoto = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBoxId = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextFotojpg = New System.Windows.Forms.TextBox()
        Me.RichTextBoxFotoNotas = New System.Windows.Forms.RichTextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonEliminarFoto = New System.Windows.Forms.Button()
        Me.ButtonGuardarFoto = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.ButtonPegar = New System.Windows.Forms.Button()
        Me.ButtonCopiar = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RichTextBoxInfo = New System.Windows.Forms.RichTextBox()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.LabelNum)
        Me.Panel2.Controls.Add(Me.MonthCalendar1)
        Me.Panel2.Controls.Add(Me.MonthCalendar2)
        Me.Panel2.Controls.Add(Me.ButtonNuevo)
        Me.Panel2.Controls.Add(Me.ButtonOK)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.TextPrecio)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.LabelPrecio)
        Me.Panel2.Controls.Add(Me.LabelFechaAdq)
        Me.Panel2.Controls.Add(Me.TextMinasocia)
        Me.Panel2.Controls.Add(Me.LabelMinasociados)
        Me.Panel2.Controls.Add(Me.LabelVariedad)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.TextVariedad)
        Me.Panel2.Controls.Add(Me.TextFecha)
        Me.Panel2.Controls.Add(Me.TextMineral)
        Me.Panel2.Controls.Add(Me.TextNumero)
        Me.Panel2.Controls.Add(Me.CheckBoxProtegido)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(36, 66)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(485, 541)
        Me.Panel2.TabIndex = 48
        '
        'LabelNum
        '
        Me.LabelNum.AutoSize = True
        Me.LabelNum.BackColor = System.Drawing.Color.White
        Me.LabelNum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelNum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNum.Location = New System.Drawing.Point(48, 12)
        Me.LabelNum.Name = "LabelNum"
        Me.LabelNum.Size = New System.Drawing.Size(27, 19)
        Me.LabelNum.TabIndex = 88
        Me.LabelNum.Text = "Nº"
        Me.LabelNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(143, 136)
        Me.MonthCalendar1.Margin = New System.Windows.Forms.Padding(7)
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 87
        Me.MonthCalendar1.Visible = False
        '
        'MonthCalendar2
        '
        Me.MonthCalendar2.Location = New System.Drawing.Point(146, 337)
        Me.MonthCalendar2.Name = "MonthCalendar2"
        Me.MonthCalendar2.ShowTodayCircle = False
        Me.MonthCalendar2.TabIndex = 75
        Me.MonthCalendar2.TodayDate = New Date(2020, 4, 4, 0, 0, 0, 0)
        Me.MonthCalendar2.Visible = False
        '
        'ButtonNuevo
        '
        Me.ButtonNuevo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNuevo.Image = CType(resources.GetObject("ButtonNuevo.Image"), System.Drawing.Image)
        Me.ButtonNuevo.Location = New System.Drawing.Point(369, 359)
        Me.ButtonNuevo.Name = "ButtonNuevo"
        Me.ButtonNuevo.Size = New System.Drawing.Size(103, 47)
        Me.ButtonNuevo.TabIndex = 72
        Me.ButtonNuevo.Text = "Nuevo"
        Me.ButtonNuevo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonNuevo.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOK.Image = CType(resources.GetObject("ButtonOK.Image"), System.Drawing.Image)
        Me.ButtonOK.Location = New System.Drawing.Point(369, 417)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(103, 47)
        Me.ButtonOK.TabIndex = 69
        Me.ButtonOK.Text = "Guardar"
        Me.ButtonOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(12, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 22)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = False
        Me.Button2.Text = "New Id"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.TextBoxTasador)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.TextValorFecha)
        Me.GroupBox4.Controls.Add(Me.TextValor)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox4.Location = New System.Drawing.Point(8, 469)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox4.Size = New System.Drawing.Size(464, 56)
        Me.GroupBox4.TabIndex = 63
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tasación"
        '
        'TextBoxTasador
        '
        Me.TextBoxTasador.BackColor = System.Drawing.Color.White
        Me.TextBoxTasador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTasador.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTasador.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextBoxTasador.Location = New System.Drawing.Point(248, 29)
        Me.TextBoxTasador.Name = "TextBoxTasador"
        Me.TextBoxTasador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBoxTasador.Size = New System.Drawing.Size(210, 24)
        Me.TextBoxTasador.TabIndex = 17
        Me.TextBoxTasador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(86, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = Global.AgMiner.Principal.Moneda & " a fecha"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(227, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 13)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "por"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 13)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "Valor estimado"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextValorFecha
        '
        Me.TextValorFecha.BackColor = System.Drawing.Color.White
        Me.TextValorFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextValorFecha.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextValorFecha.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextValorFecha.Location = New System.Drawing.Point(140, 29)
        Me.TextValorFecha.Name = "TextValorFecha"
        Me.TextValorFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextValorFecha.Size = New System.Drawing.Size(84, 24)
        Me.TextValorFecha.TabIndex = 16
        Me.TextValorFecha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextValor
        '
        Me.TextValor.BackColor = System.Drawing.Color.White
        Me.TextValor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextValor.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextValor.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextValor.Location = New System.Drawing.Point(7, 29)
        Me.TextValor.Name = "TextValor"
        Me.TextValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextValor.Size = New System.Drawing.Size(74, 24)
        Me.TextValor.TabIndex = 15
        Me.TextValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.RichTextBoxNotas)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.LabelNotas)
        Me.GroupBox2.Controls.Add(Me.LabelPeso)
        Me.GroupBox2.Controls.Add(Me.LabelCristal)
        Me.GroupBox2.Controls.Add(Me.LabelDimensiones)
        Me.GroupBox2.Controls.Add(Me.TextBoxPeso)
        Me.GroupBox2.Controls.Add(Me.TextBoxCristal)
        Me.GroupBox2.Controls.Add(Me.TextBoxSize)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkRed
        Me.GroupBox2.Location = New System.Drawing.Point(8, 262)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 206)
        Me.GroupBox2.TabIndex = 61
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Descripción:"
        '
        'RichTextBoxNotas
        '
        Me.RichTextBoxNotas.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxNotas.BackColor = System.Drawing.Color.White
        Me.RichTextBoxNotas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBoxNotas.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBoxNotas.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxNotas.ForeColor = System.Drawing.Color.DarkBlue
        Me.RichTextBoxNotas.Location = New System.Drawing.Point(14, 82)
        Me.RichTextBoxNotas.Name = "RichTextBoxNotas"
        Me.RichTextBoxNotas.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBoxNotas.Size = New System.Drawing.Size(332, 115)
        Me.RichTextBoxNotas.TabIndex = 13
        Me.RichTextBoxNotas.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuCopiar, Me.ToolStripMenuPegar})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(110, 48)
        '
        'ToolStripMenuCopiar
        '
        Me.ToolStripMenuCopiar.Name = "ToolStripMenuCopiar"
        Me.ToolStripMenuCopiar.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuCopiar.Text = "Copiar"
        '
        'ToolStripMenuPegar
        '
        Me.ToolStripMenuPegar.Name = "ToolStripMenuPegar"
        Me.ToolStripMenuPegar.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuPegar.Text = "Pegar"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(326, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 49
        Me.Label19.Text = "g"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(226, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 13)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "mm"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(123, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 13)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "mm"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelNotas
        '
        Me.LabelNotas.AutoSize = True
        Me.LabelNotas.BackColor = System.Drawing.Color.White
        Me.LabelNotas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelNotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNotas.Location = New System.Drawing.Point(7, 66)
        Me.LabelNotas.Name = "LabelNotas"
        Me.LabelNotas.Size = New System.Drawing.Size(35, 13)
        Me.LabelNotas.TabIndex = 46
        Me.LabelNotas.Text = "Notas"
        Me.LabelNotas.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelPeso
        '
        Me.LabelPeso.AutoSize = True
        Me.LabelPeso.BackColor = System.Drawing.Color.White
        Me.LabelPeso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPeso.Location = New System.Drawing.Point(275, 20)
        Me.LabelPeso.Name = "LabelPeso"
        Me.LabelPeso.Size = New System.Drawing.Size(31, 13)
        Me.LabelPeso.TabIndex = 45
        Me.LabelPeso.Text = "Peso"
        Me.LabelPeso.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelCristal
        '
        Me.LabelCristal.AutoSize = True
        Me.LabelCristal.BackColor = System.Drawing.Color.White
        Me.LabelCristal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelCristal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCristal.Location = New System.Drawing.Point(177, 20)
        Me.LabelCristal.Name = "LabelCristal"
        Me.LabelCristal.Size = New System.Drawing.Size(35, 13)
        Me.LabelCristal.TabIndex = 44
        Me.LabelCristal.Text = "Cristal"
        Me.LabelCristal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelDimensiones
        '
        Me.LabelDimensiones.AutoSize = True
        Me.LabelDimensiones.BackColor = System.Drawing.Color.White
        Me.LabelDimensiones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelDimensiones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDimensiones.Location = New System.Drawing.Point(44, 20)
        Me.LabelDimensiones.Name = "LabelDimensiones"
        Me.LabelDimensiones.Size = New System.Drawing.Size(67, 13)
        Me.LabelDimensiones.TabIndex = 43
        Me.LabelDimensiones.Text = "Dimensiones"
        Me.LabelDimensiones.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBoxPeso
        '
        Me.TextBoxPeso.BackColor = System.Drawing.Color.White
        Me.TextBoxPeso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPeso.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPeso.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextBoxPeso.Location = New System.Drawing.Point(260, 36)
        Me.TextBoxPeso.Name = "TextBoxPeso"
        Me.TextBoxPeso.Size = New System.Drawing.Size(64, 24)
        Me.TextBoxPeso.TabIndex = 12
        Me.TextBoxPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCristal
        '
        Me.TextBoxCristal.BackColor = System.Drawing.Color.White
        Me.TextBoxCristal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCristal.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCristal.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextBoxCristal.Location = New System.Drawing.Point(159, 36)
        Me.TextBoxCristal.Name = "TextBoxCristal"
        Me.TextBoxCristal.Size = New System.Drawing.Size(66, 24)
        Me.TextBoxCristal.TabIndex = 11
        Me.TextBoxCristal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxSize
        '
        Me.TextBoxSize.BackColor = System.Drawing.Color.White
        Me.TextBoxSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSize.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSize.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextBoxSize.Location = New System.Drawing.Point(34, 36)
        Me.TextBoxSize.Name = "TextBoxSize"
        Me.TextBoxSize.Size = New System.Drawing.Size(88, 24)
        Me.TextBoxSize.TabIndex = 10
        Me.TextBoxSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextPrecio
        '
        Me.TextPrecio.BackColor = System.Drawing.Color.White
        Me.TextPrecio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextPrecio.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextPrecio.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextPrecio.Location = New System.Drawing.Point(326, 113)
        Me.TextPrecio.Name = "TextPrecio"
        Me.TextPrecio.Size = New System.Drawing.Size(74, 24)
        Me.TextPrecio.TabIndex = 7
        Me.TextPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(402, 116)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 16)
        Me.Label15.TabIndex = 56
        Me.Label15.Text = Global.AgMiner.Principal.Moneda
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelPrecio
        '
        Me.LabelPrecio.AutoSize = True
        Me.LabelPrecio.BackColor = System.Drawing.Color.White
        Me.LabelPrecio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelPrecio.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPrecio.Location = New System.Drawing.Point(279, 116)
        Me.LabelPrecio.Name = "LabelPrecio"
        Me.LabelPrecio.Size = New System.Drawing.Size(48, 16)
        Me.LabelPrecio.TabIndex = 55
        Me.LabelPrecio.Text = "Precio:"
        Me.LabelPrecio.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelFechaAdq
        '
        Me.LabelFechaAdq.AutoSize = True
        Me.LabelFechaAdq.BackColor = System.Drawing.Color.White
        Me.LabelFechaAdq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelFechaAdq.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFechaAdq.Location = New System.Drawing.Point(6, 116)
        Me.LabelFechaAdq.Name = "LabelFechaAdq"
        Me.LabelFechaAdq.Size = New System.Drawing.Size(134, 16)
        Me.LabelFechaAdq.TabIndex = 54
        Me.LabelFechaAdq.Text = "Fecha de adquisición:"
        Me.LabelFechaAdq.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextMinasocia
        '
        Me.TextMinasocia.BackColor = System.Drawing.Color.White
        Me.TextMinasocia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextMinasocia.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMinasocia.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextMinasocia.Location = New System.Drawing.Point(142, 71)
        Me.TextMinasocia.Multiline = True
        Me.TextMinasocia.Name = "TextMinasocia"
        Me.TextMinasocia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextMinasocia.Size = New System.Drawing.Size(330, 36)
        Me.TextMinasocia.TabIndex = 5
        '
        'LabelMinasociados
        '
        Me.LabelMinasociados.AutoSize = True
        Me.LabelMinasociados.BackColor = System.Drawing.Color.White
        Me.LabelMinasociados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMinasociados.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMinasociados.Location = New System.Drawing.Point(5, 71)
        Me.LabelMinasociados.Name = "LabelMinasociados"
        Me.LabelMinasociados.Size = New System.Drawing.Size(130, 16)
        Me.LabelMinasociados.TabIndex = 52
        Me.LabelMinasociados.Text = "Minerales asociados:"
        Me.LabelMinasociados.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelVariedad
        '
        Me.LabelVariedad.AutoSize = True
        Me.LabelVariedad.BackColor = System.Drawing.Color.White
        Me.LabelVariedad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelVariedad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVariedad.Location = New System.Drawing.Point(139, 43)
        Me.LabelVariedad.Name = "LabelVariedad"
        Me.LabelVariedad.Size = New System.Drawing.Size(61, 16)
        Me.LabelVariedad.TabIndex = 51
        Me.LabelVariedad.Text = "Variedad:"
        Me.LabelVariedad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(143, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 16)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Mineral:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextVariedad
        '
        Me.TextVariedad.AcceptsReturn = True
        Me.TextVariedad.BackColor = System.Drawing.Color.White
        Me.TextVariedad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextVariedad.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextVariedad.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextVariedad.Location = New System.Drawing.Point(203, 40)
        Me.TextVariedad.Name = "TextVariedad"
        Me.TextVariedad.Size = New System.Drawing.Size(269, 24)
        Me.TextVariedad.TabIndex = 3
        Me.TextVariedad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextFecha
        '
        Me.TextFecha.BackColor = System.Drawing.Color.White
        Me.TextFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextFecha.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextFecha.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextFecha.Location = New System.Drawing.Point(144, 113)
        Me.TextFecha.Name = "TextFecha"
        Me.TextFecha.Size = New System.Drawing.Size(111, 24)
        Me.TextFecha.TabIndex = 6
        Me.TextFecha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextMineral
        '
        Me.TextMineral.AcceptsReturn = True
        Me.TextMineral.BackColor = System.Drawing.Color.White
        Me.TextMineral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextMineral.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMineral.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextMineral.Location = New System.Drawing.Point(203, 9)
        Me.TextMineral.Name = "TextMineral"
        Me.TextMineral.Size = New System.Drawing.Size(269, 26)
        Me.TextMineral.TabIndex = 2
        Me.TextMineral.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextNumero
        '
        Me.TextNumero.AcceptsTab = True
        Me.TextNumero.BackColor = System.Drawing.Color.White
        Me.TextNumero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextNumero.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextNumero.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextNumero.Location = New System.Drawing.Point(81, 9)
        Me.TextNumero.Name = "TextNumero"
        Me.TextNumero.Size = New System.Drawing.Size(56, 26)
        Me.TextNumero.TabIndex = 1
        Me.TextNumero.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBoxProtegido
        '
        Me.CheckBoxProtegido.AutoSize = True
        Me.CheckBoxProtegido.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxProtegido.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxProtegido.Location = New System.Drawing.Point(8, 40)
        Me.CheckBoxProtegido.Name = "CheckBoxProtegido"
        Me.CheckBoxProtegido.Size = New System.Drawing.Size(131, 19)
        Me.CheckBoxProtegido.TabIndex = 4
        Me.CheckBoxProtegido.Text = "Registro protegido"
        Me.CheckBoxProtegido.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.ComboBoxPais1)
        Me.GroupBox1.Controls.Add(Me.CheckBoxLocTipo)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.LabelPais)
        Me.GroupBox1.Controls.Add(Me.LabelLoc)
        Me.GroupBox1.Controls.Add(Me.TextLocalidad)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkRed
        Me.GroupBox1.Location = New System.Drawing.Point(9, 141)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(463, 115)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Procedencia:"
        '
        'ComboBoxPais1
        '
        Me.ComboBoxPais1.AcceptsReturn = True
        Me.ComboBoxPais1.BackColor = System.Drawing.Color.White
        Me.ComboBoxPais1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ComboBoxPais1.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPais1.ForeColor = System.Drawing.Color.DarkBlue
        Me.ComboBoxPais1.Location = New System.Drawing.Point(235, 89)
        Me.ComboBoxPais1.Name = "ComboBoxPais1"
        Me.ComboBoxPais1.Size = New System.Drawing.Size(221, 24)
        Me.ComboBoxPais1.TabIndex = 79
        Me.ComboBoxPais1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBoxLocTipo
        '
        Me.CheckBoxLocTipo.AutoSize = True
        Me.CheckBoxLocTipo.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxLocTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxLocTipo.ForeColor = System.Drawing.Color.MediumBlue
        Me.CheckBoxLocTipo.Location = New System.Drawing.Point(66, 86)
        Me.CheckBoxLocTipo.Name = "CheckBoxLocTipo"
        Me.CheckBoxLocTipo.Size = New System.Drawing.Size(125, 20)
        Me.CheckBoxLocTipo.TabIndex = 78
        Me.CheckBoxLocTipo.Text = "Localidad tipo"
        Me.CheckBoxLocTipo.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(13, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(44, 54)
        Me.Button1.TabIndex = 64
        Me.Button1.TabStop = False
        Me.Button1.Text = "Yac"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LabelPais
        '
        Me.LabelPais.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPais.BackColor = System.Drawing.Color.White
        Me.LabelPais.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelPais.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPais.Location = New System.Drawing.Point(158, 86)
        Me.LabelPais.Name = "LabelPais"
        Me.LabelPais.Size = New System.Drawing.Size(71, 16)
        Me.LabelPais.TabIndex = 63
        Me.LabelPais.Text = "País:"
        Me.LabelPais.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelLoc
        '
        Me.LabelLoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelLoc.BackColor = System.Drawing.Color.White
        Me.LabelLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelLoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLoc.Location = New System.Drawing.Point(3, 23)
        Me.LabelLoc.Name = "LabelLoc"
        Me.LabelLoc.Size = New System.Drawing.Size(73, 16)
        Me.LabelLoc.TabIndex = 62
        Me.LabelLoc.Text = "Localidad:"
        Me.LabelLoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextLocalidad
        '
        Me.TextLocalidad.BackColor = System.Drawing.Color.White
        Me.TextLocalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextLocalidad.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLocalidad.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextLocalidad.Location = New System.Drawing.Point(79, 21)
        Me.TextLocalidad.Multiline = True
        Me.TextLocalidad.Name = "TextLocalidad"
        Me.TextLocalidad.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextLocalidad.Size = New System.Drawing.Size(378, 57)
        Me.TextLocalidad.TabIndex = 8
        Me.TextLocalidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Purple
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(49, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Ficha Mineral"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Purple
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(36, 23)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(485, 45)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.ButtonAgregarFoto)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.TextBoxId)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.TextFotojpg)
        Me.Panel1.Controls.Add(Me.RichTextBoxFotoNotas)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.ButtonEliminarFoto)
        Me.Panel1.Controls.Add(Me.ButtonGuardarFoto)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(536, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(347, 378)
        Me.Panel1.TabIndex = 73
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(6, 192)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(61, 22)
        Me.Button3.TabIndex = 83
        Me.Button3.TabStop = False
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ButtonAgregarFoto
        '
        Me.ButtonAgregarFoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAgregarFoto.Image = CType(resources.GetObject("ButtonAgregarFoto.Image"), System.Drawing.Image)
        Me.ButtonAgregarFoto.Location = New System.Drawing.Point(6, 169)
        Me.ButtonAgregarFoto.Name = "ButtonAgregarFoto"
        Me.ButtonAgregarFoto.Size = New System.Drawing.Size(61, 22)
        Me.ButtonAgregarFoto.TabIndex = 82
        Me.ButtonAgregarFoto.TabStop = False
        Me.ButtonAgregarFoto.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ButtonAgregarFoto.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(290, 181)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(42, 21)
        Me.Button4.TabIndex = 81
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBoxId
        '
        Me.TextBoxId.BackColor = System.Drawing.Color.White
        Me.TextBoxId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxId.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxId.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextBoxId.Location = New System.Drawing.Point(229, 206)
        Me.TextBoxId.Name = "TextBoxId"
        Me.TextBoxId.Size = New System.Drawing.Size(33, 22)
        Me.TextBoxId.TabIndex = 78
        Me.TextBoxId.TabStop = False
        Me.TextBoxId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxId.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(11, 222)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 16)
        Me.Label22.TabIndex = 77
        Me.Label22.Text = "Notas:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextFotojpg
        '
        Me.TextFotojpg.BackColor = System.Drawing.Color.White
        Me.TextFotojpg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextFotojpg.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextFotojpg.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextFotojpg.Location = New System.Drawing.Point(74, 180)
        Me.TextFotojpg.Name = "TextFotojpg"
        Me.TextFotojpg.Size = New System.Drawing.Size(212, 24)
        Me.TextFotojpg.TabIndex = 75
        Me.TextFotojpg.TabStop = False
        Me.TextFotojpg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RichTextBoxFotoNotas
        '
        Me.RichTextBoxFotoNotas.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxFotoNotas.BackColor = System.Drawing.Color.White
        Me.RichTextBoxFotoNotas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBoxFotoNotas.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxFotoNotas.ForeColor = System.Drawing.Color.DarkBlue
        Me.RichTextBoxFotoNotas.Location = New System.Drawing.Point(12, 241)
        Me.RichTextBoxFotoNotas.Name = "RichTextBoxFotoNotas"
        Me.RichTextBoxFotoNotas.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBoxFotoNotas.Size = New System.Drawing.Size(320, 68)
        Me.RichTextBoxFotoNotas.TabIndex = 74
        Me.RichTextBoxFotoNotas.Text = ""
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(14, 15)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(318, 146)
        Me.DataGridView1.TabIndex = 73
        '
        'ButtonEliminarFoto
        '
        Me.ButtonEliminarFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEliminarFoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEliminarFoto.Image = CType(resources.GetObject("ButtonEliminarFoto.Image"), System.Drawing.Image)
        Me.ButtonEliminarFoto.Location = New System.Drawing.Point(176, 328)
        Me.ButtonEliminarFoto.Name = "ButtonEliminarFoto"
        Me.ButtonEliminarFoto.Size = New System.Drawing.Size(116, 44)
        Me.ButtonEliminarFoto.TabIndex = 71
        Me.ButtonEliminarFoto.Text = "Eliminar      Archivo   "
        Me.ButtonEliminarFoto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonEliminarFoto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonEliminarFoto.UseVisualStyleBackColor = True
        '
        'ButtonGuardarFoto
        '
        Me.ButtonGuardarFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGuardarFoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGuardarFoto.Image = CType(resources.GetObject("ButtonGuardarFoto.Image"), System.Drawing.Image)
        Me.ButtonGuardarFoto.Location = New System.Drawing.Point(39, 328)
        Me.ButtonGuardarFoto.Name = "ButtonGuardarFoto"
        Me.ButtonGuardarFoto.Size = New System.Drawing.Size(125, 44)
        Me.ButtonGuardarFoto.TabIndex = 69
        Me.ButtonGuardarFoto.Text = "Guardar      Archivo  "
        Me.ButtonGuardarFoto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonGuardarFoto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonGuardarFoto.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Purple
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(547, 26)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(265, 16)
        Me.Label42.TabIndex = 72
        Me.Label42.Text = "Fotos / vídeos asociados al ejemplar"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Purple
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(536, 21)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(347, 26)
        Me.PictureBox2.TabIndex = 71
        Me.PictureBox2.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.Image = CType(resources.GetObject("ButtonCancel.Image"), System.Drawing.Image)
        Me.ButtonCancel.Location = New System.Drawing.Point(770, 613)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(113, 47)
        Me.ButtonCancel.TabIndex = 80
        Me.ButtonCancel.Text = "Salir"
        Me.ButtonCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ListBox1.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.White
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(509, 75)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(218, 116)
        Me.ListBox1.TabIndex = 81
        Me.ListBox1.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ListBox2.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.ForeColor = System.Drawing.Color.White
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 16
        Me.ListBox2.Location = New System.Drawing.Point(509, 107)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(218, 84)
        Me.ListBox2.TabIndex = 82
        Me.ListBox2.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ListBox3.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox3.ForeColor = System.Drawing.Color.White
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.ItemHeight = 16
        Me.ListBox3.Location = New System.Drawing.Point(504, 229)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(307, 68)
        Me.ListBox3.TabIndex = 83
        Me.ListBox3.Visible = False
        '
        'ListBox4
        '
        Me.ListBox4.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ListBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox4.ForeColor = System.Drawing.Color.White
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.ItemHeight = 20
        Me.ListBox4.Location = New System.Drawing.Point(503, 296)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(218, 124)
        Me.ListBox4.TabIndex = 84
        Me.ListBox4.Visible = False
        '
        'ButtonPegar
        '
        Me.ButtonPegar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPegar.Image = CType(resources.GetObject("ButtonPegar.Image"), System.Drawing.Image)
        Me.ButtonPegar.Location = New System.Drawing.Point(462, 28)
        Me.ButtonPegar.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonPegar.Name = "ButtonPegar"
        Me.ButtonPegar.Size = New System.Drawing.Size(40, 35)
        Me.ButtonPegar.TabIndex = 88
        Me.ButtonPegar.UseVisualStyleBackColor = True
        Me.ButtonPegar.Visible = False
        '
        'ButtonCopiar
        '
        Me.ButtonCopiar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCopiar.Image = CType(resources.GetObject("ButtonCopiar.Image"), System.Drawing.Image)
        Me.ButtonCopiar.Location = New System.Drawing.Point(414, 28)
        Me.ButtonCopiar.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonCopiar.Name = "ButtonCopiar"
        Me.ButtonCopiar.Size = New System.Drawing.Size(40, 35)
        Me.ButtonCopiar.TabIndex = 89
        Me.ButtonCopiar.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.ForeColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(536, 426)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(347, 181)
        Me.Panel3.TabIndex = 89
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.RichTextBoxInfo)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.DarkRed
        Me.GroupBox3.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(326, 164)
        Me.GroupBox3.TabIndex = 63
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Información adicional:"
        '
        'RichTextBoxInfo
        '
        Me.RichTextBoxInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxInfo.BackColor = System.Drawing.Color.White
        Me.RichTextBoxInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBoxInfo.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBoxInfo.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxInfo.ForeColor = System.Drawing.Color.DarkBlue
        Me.RichTextBoxInfo.Location = New System.Drawing.Point(6, 21)
        Me.RichTextBoxInfo.Name = "RichTextBoxInfo"
        Me.RichTextBoxInfo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBoxInfo.Size = New System.Drawing.Size(316, 132)
        Me.RichTextBoxInfo.TabIndex = 14
        Me.RichTextBoxInfo.Text = ""
        '
        'FrmMineralNuevo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(903, 670)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.ButtonCopiar)
        Me.Controls.Add(Me.ButtonPegar)
        Me.Controls.Add(Me.ListBox4)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMineralNuevo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agregar mineral nuevo"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

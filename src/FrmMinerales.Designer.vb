Partial Public Class FrmMinerales
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.btnAddObject = New System.Windows.Forms.Button()
        Me.labelNew = New System.Windows.Forms.Label()
        Me.btnModifyObject = New System.Windows.Forms.Button()
        Me.labelEditar = New System.Windows.Forms.Label()
        Me.btnDeleteObject = New System.Windows.Forms.Button()
        Me.labelEliminar = New System.Windows.Forms.Label()
        Me.btnFindObject = New System.Windows.Forms.Button()
        Me.labelBuscar = New System.Windows.Forms.Label()
        Me.CheckBoxFilter = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LabelImprimir = New System.Windows.Forms.Label()
        Me.btnBloquearegistros = New System.Windows.Forms.Button()
        Me.labelProteger = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.lblTotalObjects = New System.Windows.Forms.Label()
        Me.PanelFoto = New System.Windows.Forms.Panel()
        Me.PictureBoxFoto = New System.Windows.Forms.PictureBox()
        Me.wmpPLAYER = New AxWMPLib.AxWindowsMediaPlayer()
        Me.PanelSubFoto = New System.Windows.Forms.Panel()
        Me.Buttonmenosmenos = New System.Windows.Forms.Button()
        Me.Buttonmenos = New System.Windows.Forms.Button()
        Me.LabelFoto = New System.Windows.Forms.Label()
        Me.Buttonmas = New System.Windows.Forms.Button()
        Me.Buttonmasmas = New System.Windows.Forms.Button()
        Me.Filtrafotos = New System.Windows.Forms.CheckBox()
        Me.Filtravideos = New System.Windows.Forms.CheckBox()
        Me.Buttonzoommas = New System.Windows.Forms.Button()
        Me.Buttonzoommenos = New System.Windows.Forms.Button()
        Me.LabelPic = New System.Windows.Forms.Label()
        Me.TextFotojpg = New System.Windows.Forms.TextBox()
        Me.LabelPicNotas = New System.Windows.Forms.Label()
        Me.RichTextBoxFotoNotas = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuCopiar = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBoxFicha = New System.Windows.Forms.Panel()
        Me.LabelFichaMineral = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabelNum = New System.Windows.Forms.Label()
        Me.TextNumero = New System.Windows.Forms.TextBox()
        Me.CheckBoxProtegido = New System.Windows.Forms.CheckBox()
        Me.TextMineral = New System.Windows.Forms.TextBox()
        Me.TextVariedad = New System.Windows.Forms.TextBox()
        Me.TextFormula2 = New System.Windows.Forms.TextBox()
        Me.PBLocSi = New System.Windows.Forms.PictureBox()
        Me.PBLocNo = New System.Windows.Forms.PictureBox()
        Me.TextLocalidad = New System.Windows.Forms.TextBox()
        Me.TextPais = New System.Windows.Forms.TextBox()
        Me.TextFecha = New System.Windows.Forms.TextBox()
        Me.LabelMinasociados = New System.Windows.Forms.Label()
        Me.TextBoxMinaso = New System.Windows.Forms.TextBox()
        Me.CheckBoxLocTipo = New System.Windows.Forms.CheckBox()
        Me.LabelPrecio = New System.Windows.Forms.Label()
        Me.TextPrecio = New System.Windows.Forms.TextBox()
        Me.LabelPeso = New System.Windows.Forms.Label()
        Me.TextBoxPeso = New System.Windows.Forms.TextBox()
        Me.LabelDimensiones = New System.Windows.Forms.Label()
        Me.TextBoxSize = New System.Windows.Forms.TextBox()
        Me.LabelCristal = New System.Windows.Forms.Label()
        Me.TextBoxCristal = New System.Windows.Forms.TextBox()
        Me.LabelTasacion = New System.Windows.Forms.Label()
        Me.TextBoxTasacion = New System.Windows.Forms.TextBox()
        Me.LabelNotas = New System.Windows.Forms.Label()
        Me.TextBoxNotas = New System.Windows.Forms.RichTextBox()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.TextBoxInfo = New System.Windows.Forms.RichTextBox()
        Me.Primero = New System.Windows.Forms.Button()
        Me.UnoAtras = New System.Windows.Forms.Button()
        Me.TextRegistro = New System.Windows.Forms.TextBox()
        Me.UnoAde = New System.Windows.Forms.Button()
        Me.Ultimo = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DespliegaGrid = New System.Windows.Forms.Button()
        Me.GroupInfo = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.PanelFichaTecnica = New System.Windows.Forms.Panel()
        Me.TextFormula = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TextDescrip = New System.Windows.Forms.RichTextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TextHistoria = New System.Windows.Forms.RichTextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TextEtimologia = New System.Windows.Forms.RichTextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TextYacTipo = New System.Windows.Forms.RichTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextLink = New System.Windows.Forms.TextBox()
        Me.PanelClase = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextClasSN = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextClase = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextSubclase = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextFamilia = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextSupergrupo = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextGrupo = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextSubgrupo = New System.Windows.Forms.TextBox()
        Me.PanelCristalografia = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextSistema = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextClaseSis = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextNotHM = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextElSim = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextHabito = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFoto.SuspendLayout()
        CType(Me.PictureBoxFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wmpPLAYER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSubFoto.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBoxFicha.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PBLocSi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBLocNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupInfo.SuspendLayout()
        Me.PanelFichaTecnica.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelClase.SuspendLayout()
        Me.PanelCristalografia.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel1.Controls.Add(Me.btnAddObject)
        Me.panel1.Controls.Add(Me.labelNew)
        Me.panel1.Controls.Add(Me.btnModifyObject)
        Me.panel1.Controls.Add(Me.labelEditar)
        Me.panel1.Controls.Add(Me.btnDeleteObject)
        Me.panel1.Controls.Add(Me.labelEliminar)
        Me.panel1.Controls.Add(Me.btnFindObject)
        Me.panel1.Controls.Add(Me.labelBuscar)
        Me.panel1.Controls.Add(Me.CheckBoxFilter)
        Me.panel1.Controls.Add(Me.Button1)
        Me.panel1.Controls.Add(Me.LabelImprimir)
        Me.panel1.Controls.Add(Me.btnBloquearegistros)
        Me.panel1.Controls.Add(Me.labelProteger)
        Me.panel1.Controls.Add(Me.PictureBox1)
        Me.panel1.Controls.Add(Me.lblNumberObjects)
        Me.panel1.Controls.Add(Me.lblTotalObjects)
        Me.panel1.Location = New System.Drawing.Point(10, 10)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(79, 662)
        '
        'btnAddObject
        '
        Me.btnAddObject.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddObject.Location = New System.Drawing.Point(11, 6)
        Me.btnAddObject.Name = "btnAddObject"
        Me.btnAddObject.Size = New System.Drawing.Size(55, 60)
        '
        'labelNew
        '
        Me.labelNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelNew.Location = New System.Drawing.Point(2, 69)
        Me.labelNew.Name = "labelNew"
        Me.labelNew.Size = New System.Drawing.Size(73, 15)
        Me.labelNew.Text = "Nuevo"
        Me.labelNew.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnModifyObject
        '
        Me.btnModifyObject.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModifyObject.Location = New System.Drawing.Point(11, 88)
        Me.btnModifyObject.Name = "btnModifyObject"
        Me.btnModifyObject.Size = New System.Drawing.Size(55, 60)
        '
        'labelEditar
        '
        Me.labelEditar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelEditar.Location = New System.Drawing.Point(2, 151)
        Me.labelEditar.Name = "labelEditar"
        Me.labelEditar.Size = New System.Drawing.Size(73, 15)
        Me.labelEditar.Text = "Editar"
        Me.labelEditar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnDeleteObject
        '
        Me.btnDeleteObject.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteObject.Location = New System.Drawing.Point(11, 170)
        Me.btnDeleteObject.Name = "btnDeleteObject"
        Me.btnDeleteObject.Size = New System.Drawing.Size(55, 60)
        '
        'labelEliminar
        '
        Me.labelEliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelEliminar.Location = New System.Drawing.Point(2, 233)
        Me.labelEliminar.Name = "labelEliminar"
        Me.labelEliminar.Size = New System.Drawing.Size(73, 15)
        Me.labelEliminar.Text = "Eliminar"
        Me.labelEliminar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnFindObject
        '
        Me.btnFindObject.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFindObject.Location = New System.Drawing.Point(11, 252)
        Me.btnFindObject.Name = "btnFindObject"
        Me.btnFindObject.Size = New System.Drawing.Size(55, 60)
        '
        'labelBuscar
        '
        Me.labelBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelBuscar.Location = New System.Drawing.Point(2, 315)
        Me.labelBuscar.Name = "labelBuscar"
        Me.labelBuscar.Size = New System.Drawing.Size(73, 15)
        Me.labelBuscar.Text = "Buscar"
        Me.labelBuscar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBoxFilter
        '
        Me.CheckBoxFilter.AutoSize = True
        Me.CheckBoxFilter.Location = New System.Drawing.Point(8, 333)
        Me.CheckBoxFilter.Name = "CheckBoxFilter"
        Me.CheckBoxFilter.Text = "Filtro"
        Me.CheckBoxFilter.Visible = False
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(11, 356)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(55, 60)
        '
        'LabelImprimir
        '
        Me.LabelImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelImprimir.Location = New System.Drawing.Point(2, 419)
        Me.LabelImprimir.Name = "LabelImprimir"
        Me.LabelImprimir.Size = New System.Drawing.Size(73, 15)
        Me.LabelImprimir.Text = "Imprimir"
        Me.LabelImprimir.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnBloquearegistros
        '
        Me.btnBloquearegistros.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBloquearegistros.Location = New System.Drawing.Point(11, 438)
        Me.btnBloquearegistros.Name = "btnBloquearegistros"
        Me.btnBloquearegistros.Size = New System.Drawing.Size(55, 60)
        '
        'labelProteger
        '
        Me.labelProteger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelProteger.Location = New System.Drawing.Point(2, 501)
        Me.labelProteger.Name = "labelProteger"
        Me.labelProteger.Size = New System.Drawing.Size(73, 15)
        Me.labelProteger.Text = "Proteger"
        Me.labelProteger.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox1.Location = New System.Drawing.Point(11, 545)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(55, 55)
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblNumberObjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberObjects.Location = New System.Drawing.Point(4, 606)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.Size = New System.Drawing.Size(69, 32)
        Me.lblNumberObjects.Text = "Número de ejemplares:"
        Me.lblNumberObjects.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalObjects
        '
        Me.lblTotalObjects.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalObjects.BackColor = System.Drawing.Color.AliceBlue
        Me.lblTotalObjects.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalObjects.ForeColor = System.Drawing.Color.Red
        Me.lblTotalObjects.Location = New System.Drawing.Point(5, 639)
        Me.lblTotalObjects.Name = "lblTotalObjects"
        Me.lblTotalObjects.Size = New System.Drawing.Size(67, 16)
        Me.lblTotalObjects.Text = "0"
        Me.lblTotalObjects.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelFoto
        '
        Me.PanelFoto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelFoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelFoto.Controls.Add(Me.wmpPLAYER)
        Me.PanelFoto.Controls.Add(Me.PictureBoxFoto)
        Me.PanelFoto.Controls.Add(Me.PanelSubFoto)
        Me.PanelFoto.Location = New System.Drawing.Point(109, 10)
        Me.PanelFoto.Name = "PanelFoto"
        Me.PanelFoto.Size = New System.Drawing.Size(701, 662)
        '
        'PictureBoxFoto
        '
        Me.PictureBoxFoto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxFoto.Location = New System.Drawing.Point(9, 9)
        Me.PictureBoxFoto.Name = "PictureBoxFoto"
        Me.PictureBoxFoto.Size = New System.Drawing.Size(681, 538)
        Me.PictureBoxFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'wmpPLAYER
        '
        Me.wmpPLAYER.Location = New System.Drawing.Point(9, 9)
        Me.wmpPLAYER.Name = "wmpPLAYER"
        Me.wmpPLAYER.Size = New System.Drawing.Size(681, 538)
        '
        'PanelSubFoto
        '
        Me.PanelSubFoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSubFoto.Controls.Add(Me.Buttonmenosmenos)
        Me.PanelSubFoto.Controls.Add(Me.Buttonmenos)
        Me.PanelSubFoto.Controls.Add(Me.LabelFoto)
        Me.PanelSubFoto.Controls.Add(Me.Buttonmas)
        Me.PanelSubFoto.Controls.Add(Me.Buttonmasmas)
        Me.PanelSubFoto.Controls.Add(Me.Filtrafotos)
        Me.PanelSubFoto.Controls.Add(Me.Filtravideos)
        Me.PanelSubFoto.Controls.Add(Me.Buttonzoommas)
        Me.PanelSubFoto.Controls.Add(Me.Buttonzoommenos)
        Me.PanelSubFoto.Controls.Add(Me.LabelPic)
        Me.PanelSubFoto.Controls.Add(Me.TextFotojpg)
        Me.PanelSubFoto.Controls.Add(Me.LabelPicNotas)
        Me.PanelSubFoto.Controls.Add(Me.RichTextBoxFotoNotas)
        Me.PanelSubFoto.Location = New System.Drawing.Point(9, 553)
        Me.PanelSubFoto.Name = "PanelSubFoto"
        Me.PanelSubFoto.Size = New System.Drawing.Size(681, 100)
        '
        'Buttonmenosmenos
        '
        Me.Buttonmenosmenos.Location = New System.Drawing.Point(0, 2)
        Me.Buttonmenosmenos.Name = "Buttonmenosmenos"
        Me.Buttonmenosmenos.Size = New System.Drawing.Size(36, 28)
        Me.Buttonmenosmenos.Text = "|<"
        '
        'Buttonmenos
        '
        Me.Buttonmenos.Location = New System.Drawing.Point(38, 2)
        Me.Buttonmenos.Name = "Buttonmenos"
        Me.Buttonmenos.Size = New System.Drawing.Size(36, 28)
        Me.Buttonmenos.Text = "<"
        '
        'LabelFoto
        '
        Me.LabelFoto.Location = New System.Drawing.Point(76, 2)
        Me.LabelFoto.Name = "LabelFoto"
        Me.LabelFoto.Size = New System.Drawing.Size(80, 28)
        Me.LabelFoto.Text = "0 / 0"
        Me.LabelFoto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buttonmas
        '
        Me.Buttonmas.Location = New System.Drawing.Point(158, 2)
        Me.Buttonmas.Name = "Buttonmas"
        Me.Buttonmas.Size = New System.Drawing.Size(36, 28)
        Me.Buttonmas.Text = ">"
        '
        'Buttonmasmas
        '
        Me.Buttonmasmas.Location = New System.Drawing.Point(196, 2)
        Me.Buttonmasmas.Name = "Buttonmasmas"
        Me.Buttonmasmas.Size = New System.Drawing.Size(36, 28)
        Me.Buttonmasmas.Text = ">|"
        '
        'Filtrafotos
        '
        Me.Filtrafotos.AutoCheck = False
        Me.Filtrafotos.Location = New System.Drawing.Point(250, 4)
        Me.Filtrafotos.Name = "Filtrafotos"
        Me.Filtrafotos.Size = New System.Drawing.Size(85, 24)
        Me.Filtrafotos.Text = "Fotos"
        Me.Filtrafotos.Visible = False
        '
        'Filtravideos
        '
        Me.Filtravideos.AutoCheck = False
        Me.Filtravideos.Location = New System.Drawing.Point(340, 4)
        Me.Filtravideos.Name = "Filtravideos"
        Me.Filtravideos.Size = New System.Drawing.Size(85, 24)
        Me.Filtravideos.Text = "Vídeos"
        Me.Filtravideos.Visible = False
        '
        'Buttonzoommas
        '
        Me.Buttonzoommas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonzoommas.Location = New System.Drawing.Point(645, 2)
        Me.Buttonzoommas.Name = "Buttonzoommas"
        Me.Buttonzoommas.Size = New System.Drawing.Size(36, 28)
        Me.Buttonzoommas.Text = "+"
        '
        'Buttonzoommenos
        '
        Me.Buttonzoommenos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonzoommenos.Location = New System.Drawing.Point(645, 2)
        Me.Buttonzoommenos.Name = "Buttonzoommenos"
        Me.Buttonzoommenos.Size = New System.Drawing.Size(36, 28)
        Me.Buttonzoommenos.Text = "-"
        Me.Buttonzoommenos.Visible = False
        '
        'LabelPic
        '
        Me.LabelPic.AutoSize = True
        Me.LabelPic.Location = New System.Drawing.Point(0, 41)
        Me.LabelPic.Name = "LabelPic"
        Me.LabelPic.Text = "Fotos"
        '
        'TextFotojpg
        '
        Me.TextFotojpg.Location = New System.Drawing.Point(110, 38)
        Me.TextFotojpg.Name = "TextFotojpg"
        Me.TextFotojpg.ReadOnly = True
        Me.TextFotojpg.Size = New System.Drawing.Size(300, 20)
        '
        'LabelPicNotas
        '
        Me.LabelPicNotas.AutoSize = True
        Me.LabelPicNotas.Location = New System.Drawing.Point(0, 67)
        Me.LabelPicNotas.Name = "LabelPicNotas"
        Me.LabelPicNotas.Text = "Notas de la foto"
        '
        'RichTextBoxFotoNotas
        '
        Me.RichTextBoxFotoNotas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxFotoNotas.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBoxFotoNotas.Location = New System.Drawing.Point(110, 64)
        Me.RichTextBoxFotoNotas.Name = "RichTextBoxFotoNotas"
        Me.RichTextBoxFotoNotas.ReadOnly = True
        Me.RichTextBoxFotoNotas.Size = New System.Drawing.Size(571, 34)
        Me.RichTextBoxFotoNotas.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuCopiar})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'ToolStripMenuCopiar
        '
        Me.ToolStripMenuCopiar.Name = "ToolStripMenuCopiar"
        Me.ToolStripMenuCopiar.Text = "Copiar"
        '
        'GroupBoxFicha
        '
        Me.GroupBoxFicha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFicha.BackColor = System.Drawing.Color.White
        Me.GroupBoxFicha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBoxFicha.Controls.Add(Me.LabelFichaMineral)
        Me.GroupBoxFicha.Controls.Add(Me.Button2)
        Me.GroupBoxFicha.Controls.Add(Me.Panel2)
        Me.GroupBoxFicha.Controls.Add(Me.LabelMinasociados)
        Me.GroupBoxFicha.Controls.Add(Me.TextBoxMinaso)
        Me.GroupBoxFicha.Controls.Add(Me.CheckBoxLocTipo)
        Me.GroupBoxFicha.Controls.Add(Me.LabelPrecio)
        Me.GroupBoxFicha.Controls.Add(Me.TextPrecio)
        Me.GroupBoxFicha.Controls.Add(Me.LabelPeso)
        Me.GroupBoxFicha.Controls.Add(Me.TextBoxPeso)
        Me.GroupBoxFicha.Controls.Add(Me.LabelDimensiones)
        Me.GroupBoxFicha.Controls.Add(Me.TextBoxSize)
        Me.GroupBoxFicha.Controls.Add(Me.LabelCristal)
        Me.GroupBoxFicha.Controls.Add(Me.TextBoxCristal)
        Me.GroupBoxFicha.Controls.Add(Me.LabelTasacion)
        Me.GroupBoxFicha.Controls.Add(Me.TextBoxTasacion)
        Me.GroupBoxFicha.Controls.Add(Me.LabelNotas)
        Me.GroupBoxFicha.Controls.Add(Me.TextBoxNotas)
        Me.GroupBoxFicha.Controls.Add(Me.LabelInfo)
        Me.GroupBoxFicha.Controls.Add(Me.TextBoxInfo)
        Me.GroupBoxFicha.Controls.Add(Me.Primero)
        Me.GroupBoxFicha.Controls.Add(Me.UnoAtras)
        Me.GroupBoxFicha.Controls.Add(Me.TextRegistro)
        Me.GroupBoxFicha.Controls.Add(Me.UnoAde)
        Me.GroupBoxFicha.Controls.Add(Me.Ultimo)
        Me.GroupBoxFicha.Location = New System.Drawing.Point(820, 10)
        Me.GroupBoxFicha.Name = "GroupBoxFicha"
        Me.GroupBoxFicha.Size = New System.Drawing.Size(420, 468)
        '
        'LabelFichaMineral
        '
        Me.LabelFichaMineral.AutoSize = True
        Me.LabelFichaMineral.BackColor = System.Drawing.Color.DarkRed
        Me.LabelFichaMineral.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFichaMineral.ForeColor = System.Drawing.Color.White
        Me.LabelFichaMineral.Location = New System.Drawing.Point(8, 8)
        Me.LabelFichaMineral.Name = "LabelFichaMineral"
        Me.LabelFichaMineral.Text = "Ficha Mineral"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(376, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(36, 26)
        Me.Button2.Text = "i"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.LabelNum)
        Me.Panel2.Controls.Add(Me.TextNumero)
        Me.Panel2.Controls.Add(Me.CheckBoxProtegido)
        Me.Panel2.Controls.Add(Me.TextMineral)
        Me.Panel2.Controls.Add(Me.TextVariedad)
        Me.Panel2.Controls.Add(Me.TextFormula2)
        Me.Panel2.Controls.Add(Me.PBLocSi)
        Me.Panel2.Controls.Add(Me.PBLocNo)
        Me.Panel2.Controls.Add(Me.TextLocalidad)
        Me.Panel2.Controls.Add(Me.TextPais)
        Me.Panel2.Controls.Add(Me.TextFecha)
        Me.Panel2.Location = New System.Drawing.Point(8, 34)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(402, 160)
        '
        'LabelNum
        '
        Me.LabelNum.AutoSize = True
        Me.LabelNum.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNum.Location = New System.Drawing.Point(3, 6)
        Me.LabelNum.Name = "LabelNum"
        Me.LabelNum.Text = "Nº"
        '
        'TextNumero
        '
        Me.TextNumero.BackColor = System.Drawing.Color.White
        Me.TextNumero.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextNumero.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextNumero.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextNumero.Location = New System.Drawing.Point(32, 6)
        Me.TextNumero.Name = "TextNumero"
        Me.TextNumero.ReadOnly = True
        Me.TextNumero.Size = New System.Drawing.Size(100, 19)
        '
        'CheckBoxProtegido
        '
        Me.CheckBoxProtegido.AutoCheck = False
        Me.CheckBoxProtegido.AutoSize = True
        Me.CheckBoxProtegido.Location = New System.Drawing.Point(250, 4)
        Me.CheckBoxProtegido.Name = "CheckBoxProtegido"
        Me.CheckBoxProtegido.Text = "Registro protegido"
        '
        'TextMineral
        '
        Me.TextMineral.BackColor = System.Drawing.Color.White
        Me.TextMineral.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextMineral.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMineral.Location = New System.Drawing.Point(4, 32)
        Me.TextMineral.Name = "TextMineral"
        Me.TextMineral.ReadOnly = True
        Me.TextMineral.Size = New System.Drawing.Size(392, 19)
        Me.TextMineral.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextVariedad
        '
        Me.TextVariedad.BackColor = System.Drawing.Color.White
        Me.TextVariedad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextVariedad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextVariedad.Location = New System.Drawing.Point(4, 54)
        Me.TextVariedad.Name = "TextVariedad"
        Me.TextVariedad.ReadOnly = True
        Me.TextVariedad.Size = New System.Drawing.Size(392, 15)
        Me.TextVariedad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextFormula2
        '
        Me.TextFormula2.BackColor = System.Drawing.Color.White
        Me.TextFormula2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextFormula2.Location = New System.Drawing.Point(4, 74)
        Me.TextFormula2.Name = "TextFormula2"
        Me.TextFormula2.ReadOnly = True
        Me.TextFormula2.Size = New System.Drawing.Size(392, 13)
        Me.TextFormula2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PBLocSi
        '
        Me.PBLocSi.BackColor = System.Drawing.Color.Green
        Me.PBLocSi.Location = New System.Drawing.Point(6, 102)
        Me.PBLocSi.Name = "PBLocSi"
        Me.PBLocSi.Size = New System.Drawing.Size(12, 12)
        '
        'PBLocNo
        '
        Me.PBLocNo.BackColor = System.Drawing.Color.Red
        Me.PBLocNo.Location = New System.Drawing.Point(6, 102)
        Me.PBLocNo.Name = "PBLocNo"
        Me.PBLocNo.Size = New System.Drawing.Size(12, 12)
        '
        'TextLocalidad
        '
        Me.TextLocalidad.BackColor = System.Drawing.Color.White
        Me.TextLocalidad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextLocalidad.Location = New System.Drawing.Point(24, 100)
        Me.TextLocalidad.Multiline = True
        Me.TextLocalidad.Name = "TextLocalidad"
        Me.TextLocalidad.ReadOnly = True
        Me.TextLocalidad.Size = New System.Drawing.Size(372, 30)
        '
        'TextPais
        '
        Me.TextPais.BackColor = System.Drawing.Color.White
        Me.TextPais.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextPais.Location = New System.Drawing.Point(24, 136)
        Me.TextPais.Name = "TextPais"
        Me.TextPais.ReadOnly = True
        Me.TextPais.Size = New System.Drawing.Size(250, 13)
        '
        'TextFecha
        '
        Me.TextFecha.BackColor = System.Drawing.Color.White
        Me.TextFecha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextFecha.Location = New System.Drawing.Point(296, 136)
        Me.TextFecha.Name = "TextFecha"
        Me.TextFecha.ReadOnly = True
        Me.TextFecha.Size = New System.Drawing.Size(100, 13)
        Me.TextFecha.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelMinasociados
        '
        Me.LabelMinasociados.AutoSize = True
        Me.LabelMinasociados.Location = New System.Drawing.Point(8, 204)
        Me.LabelMinasociados.Name = "LabelMinasociados"
        Me.LabelMinasociados.Text = "Minerales asociados:"
        '
        'TextBoxMinaso
        '
        Me.TextBoxMinaso.Location = New System.Drawing.Point(140, 201)
        Me.TextBoxMinaso.Name = "TextBoxMinaso"
        Me.TextBoxMinaso.ReadOnly = True
        Me.TextBoxMinaso.Size = New System.Drawing.Size(270, 20)
        '
        'CheckBoxLocTipo
        '
        Me.CheckBoxLocTipo.AutoCheck = False
        Me.CheckBoxLocTipo.AutoSize = True
        Me.CheckBoxLocTipo.Location = New System.Drawing.Point(8, 228)
        Me.CheckBoxLocTipo.Name = "CheckBoxLocTipo"
        Me.CheckBoxLocTipo.Text = "Localidad tipo"
        '
        'LabelPrecio
        '
        Me.LabelPrecio.AutoSize = True
        Me.LabelPrecio.Location = New System.Drawing.Point(8, 256)
        Me.LabelPrecio.Name = "LabelPrecio"
        Me.LabelPrecio.Text = "Precio:"
        '
        'TextPrecio
        '
        Me.TextPrecio.Location = New System.Drawing.Point(90, 253)
        Me.TextPrecio.Name = "TextPrecio"
        Me.TextPrecio.ReadOnly = True
        Me.TextPrecio.Size = New System.Drawing.Size(110, 20)
        '
        'LabelPeso
        '
        Me.LabelPeso.AutoSize = True
        Me.LabelPeso.Location = New System.Drawing.Point(220, 256)
        Me.LabelPeso.Name = "LabelPeso"
        Me.LabelPeso.Text = "Peso"
        '
        'TextBoxPeso
        '
        Me.TextBoxPeso.Location = New System.Drawing.Point(290, 253)
        Me.TextBoxPeso.Name = "TextBoxPeso"
        Me.TextBoxPeso.ReadOnly = True
        Me.TextBoxPeso.Size = New System.Drawing.Size(120, 20)
        '
        'LabelDimensiones
        '
        Me.LabelDimensiones.AutoSize = True
        Me.LabelDimensiones.Location = New System.Drawing.Point(8, 282)
        Me.LabelDimensiones.Name = "LabelDimensiones"
        Me.LabelDimensiones.Text = "Dimensiones"
        '
        'TextBoxSize
        '
        Me.TextBoxSize.Location = New System.Drawing.Point(90, 279)
        Me.TextBoxSize.Name = "TextBoxSize"
        Me.TextBoxSize.ReadOnly = True
        Me.TextBoxSize.Size = New System.Drawing.Size(110, 20)
        '
        'LabelCristal
        '
        Me.LabelCristal.AutoSize = True
        Me.LabelCristal.Location = New System.Drawing.Point(220, 282)
        Me.LabelCristal.Name = "LabelCristal"
        Me.LabelCristal.Text = "Cristal"
        '
        'TextBoxCristal
        '
        Me.TextBoxCristal.Location = New System.Drawing.Point(290, 279)
        Me.TextBoxCristal.Name = "TextBoxCristal"
        Me.TextBoxCristal.ReadOnly = True
        Me.TextBoxCristal.Size = New System.Drawing.Size(120, 20)
        '
        'LabelTasacion
        '
        Me.LabelTasacion.AutoSize = True
        Me.LabelTasacion.Location = New System.Drawing.Point(8, 308)
        Me.LabelTasacion.Name = "LabelTasacion"
        Me.LabelTasacion.Text = "Tasación"
        '
        'TextBoxTasacion
        '
        Me.TextBoxTasacion.Location = New System.Drawing.Point(90, 305)
        Me.TextBoxTasacion.Name = "TextBoxTasacion"
        Me.TextBoxTasacion.ReadOnly = True
        Me.TextBoxTasacion.Size = New System.Drawing.Size(320, 20)
        '
        'LabelNotas
        '
        Me.LabelNotas.AutoSize = True
        Me.LabelNotas.Location = New System.Drawing.Point(8, 332)
        Me.LabelNotas.Name = "LabelNotas"
        Me.LabelNotas.Text = "Notas"
        '
        'TextBoxNotas
        '
        Me.TextBoxNotas.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TextBoxNotas.Location = New System.Drawing.Point(8, 348)
        Me.TextBoxNotas.Name = "TextBoxNotas"
        Me.TextBoxNotas.ReadOnly = True
        Me.TextBoxNotas.Size = New System.Drawing.Size(198, 74)
        Me.TextBoxNotas.Text = ""
        '
        'LabelInfo
        '
        Me.LabelInfo.AutoSize = True
        Me.LabelInfo.Location = New System.Drawing.Point(212, 332)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Text = "Información adicional"
        '
        'TextBoxInfo
        '
        Me.TextBoxInfo.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TextBoxInfo.Location = New System.Drawing.Point(212, 348)
        Me.TextBoxInfo.Name = "TextBoxInfo"
        Me.TextBoxInfo.ReadOnly = True
        Me.TextBoxInfo.Size = New System.Drawing.Size(198, 74)
        Me.TextBoxInfo.Text = ""
        '
        'Primero
        '
        Me.Primero.Location = New System.Drawing.Point(8, 428)
        Me.Primero.Name = "Primero"
        Me.Primero.Size = New System.Drawing.Size(40, 32)
        Me.Primero.Text = "|<"
        '
        'UnoAtras
        '
        Me.UnoAtras.Location = New System.Drawing.Point(50, 428)
        Me.UnoAtras.Name = "UnoAtras"
        Me.UnoAtras.Size = New System.Drawing.Size(40, 32)
        Me.UnoAtras.Text = "<"
        '
        'TextRegistro
        '
        Me.TextRegistro.Location = New System.Drawing.Point(92, 428)
        Me.TextRegistro.Multiline = True
        Me.TextRegistro.Name = "TextRegistro"
        Me.TextRegistro.ReadOnly = True
        Me.TextRegistro.Size = New System.Drawing.Size(150, 32)
        Me.TextRegistro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UnoAde
        '
        Me.UnoAde.Location = New System.Drawing.Point(244, 428)
        Me.UnoAde.Name = "UnoAde"
        Me.UnoAde.Size = New System.Drawing.Size(40, 32)
        Me.UnoAde.Text = ">"
        '
        'Ultimo
        '
        Me.Ultimo.Location = New System.Drawing.Point(286, 428)
        Me.Ultimo.Name = "Ultimo"
        Me.Ultimo.Size = New System.Drawing.Size(40, 32)
        Me.Ultimo.Text = ">|"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.Location = New System.Drawing.Point(820, 488)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(420, 184)
        '
        'DespliegaGrid
        '
        Me.DespliegaGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DespliegaGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DespliegaGrid.Location = New System.Drawing.Point(1240, 488)
        Me.DespliegaGrid.Name = "DespliegaGrid"
        Me.DespliegaGrid.Size = New System.Drawing.Size(18, 184)
        Me.DespliegaGrid.Text = "<<"
        '
        'GroupInfo
        '
        Me.GroupInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupInfo.BackColor = System.Drawing.Color.White
        Me.GroupInfo.Controls.Add(Me.Button3)
        Me.GroupInfo.Controls.Add(Me.RadioButton3)
        Me.GroupInfo.Controls.Add(Me.RadioButton1)
        Me.GroupInfo.Controls.Add(Me.RadioButton2)
        Me.GroupInfo.Controls.Add(Me.RadioButton4)
        Me.GroupInfo.Controls.Add(Me.RadioButton6)
        Me.GroupInfo.Controls.Add(Me.RadioButton5)
        Me.GroupInfo.Controls.Add(Me.PanelFichaTecnica)
        Me.GroupInfo.Controls.Add(Me.PanelClase)
        Me.GroupInfo.Controls.Add(Me.PanelCristalografia)
        Me.GroupInfo.Location = New System.Drawing.Point(420, 10)
        Me.GroupInfo.Name = "GroupInfo"
        Me.GroupInfo.Size = New System.Drawing.Size(400, 468)
        Me.GroupInfo.Text = "Información del Mineral"
        Me.GroupInfo.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(370, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 24)
        Me.Button3.Text = "X"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Text = "Ficha técnica"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(120, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Text = "Clasificación"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(230, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Text = "Cristalografía"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Text = "Mineral data"
        Me.RadioButton4.Visible = False
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(120, 20)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Text = "Classification"
        Me.RadioButton6.Visible = False
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(230, 20)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Text = "Crystallography"
        Me.RadioButton5.Visible = False
        '
        'PanelFichaTecnica
        '
        Me.PanelFichaTecnica.Controls.Add(Me.TextFormula)
        Me.PanelFichaTecnica.Controls.Add(Me.Panel6)
        Me.PanelFichaTecnica.Controls.Add(Me.Label29)
        Me.PanelFichaTecnica.Controls.Add(Me.Panel5)
        Me.PanelFichaTecnica.Controls.Add(Me.Label28)
        Me.PanelFichaTecnica.Controls.Add(Me.Panel3)
        Me.PanelFichaTecnica.Controls.Add(Me.Label27)
        Me.PanelFichaTecnica.Controls.Add(Me.Panel4)
        Me.PanelFichaTecnica.Controls.Add(Me.Label23)
        Me.PanelFichaTecnica.Controls.Add(Me.TextLink)
        Me.PanelFichaTecnica.Location = New System.Drawing.Point(6, 44)
        Me.PanelFichaTecnica.Name = "PanelFichaTecnica"
        Me.PanelFichaTecnica.Size = New System.Drawing.Size(388, 416)
        '
        'TextFormula
        '
        Me.TextFormula.BackColor = System.Drawing.Color.White
        Me.TextFormula.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextFormula.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextFormula.Location = New System.Drawing.Point(4, 6)
        Me.TextFormula.Name = "TextFormula"
        Me.TextFormula.ReadOnly = True
        Me.TextFormula.Size = New System.Drawing.Size(380, 18)
        Me.TextFormula.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.TextDescrip)
        Me.Panel6.Location = New System.Drawing.Point(4, 30)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(380, 70)
        '
        'TextDescrip
        '
        Me.TextDescrip.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextDescrip.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TextDescrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextDescrip.Name = "TextDescrip"
        Me.TextDescrip.ReadOnly = True
        Me.TextDescrip.Text = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(4, 106)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Descrito por:"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.TextHistoria)
        Me.Panel5.Location = New System.Drawing.Point(4, 122)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(380, 60)
        '
        'TextHistoria
        '
        Me.TextHistoria.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextHistoria.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TextHistoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextHistoria.Name = "TextHistoria"
        Me.TextHistoria.ReadOnly = True
        Me.TextHistoria.Text = ""
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(4, 188)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Etimología:"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.TextEtimologia)
        Me.Panel3.Location = New System.Drawing.Point(4, 204)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(380, 70)
        '
        'TextEtimologia
        '
        Me.TextEtimologia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextEtimologia.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TextEtimologia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextEtimologia.Name = "TextEtimologia"
        Me.TextEtimologia.ReadOnly = True
        Me.TextEtimologia.Text = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(4, 280)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Yacimiento tipo:"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.TextYacTipo)
        Me.Panel4.Location = New System.Drawing.Point(4, 296)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(380, 60)
        '
        'TextYacTipo
        '
        Me.TextYacTipo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextYacTipo.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TextYacTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextYacTipo.Name = "TextYacTipo"
        Me.TextYacTipo.ReadOnly = True
        Me.TextYacTipo.Text = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(4, 364)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "URL:"
        '
        'TextLink
        '
        Me.TextLink.BackColor = System.Drawing.Color.White
        Me.TextLink.ForeColor = System.Drawing.Color.Blue
        Me.TextLink.Location = New System.Drawing.Point(4, 380)
        Me.TextLink.Name = "TextLink"
        Me.TextLink.ReadOnly = True
        Me.TextLink.Size = New System.Drawing.Size(380, 20)
        '
        'PanelClase
        '
        Me.PanelClase.Controls.Add(Me.Label16)
        Me.PanelClase.Controls.Add(Me.TextClasSN)
        Me.PanelClase.Controls.Add(Me.Label20)
        Me.PanelClase.Controls.Add(Me.TextClase)
        Me.PanelClase.Controls.Add(Me.Label22)
        Me.PanelClase.Controls.Add(Me.TextSubclase)
        Me.PanelClase.Controls.Add(Me.Label25)
        Me.PanelClase.Controls.Add(Me.TextFamilia)
        Me.PanelClase.Controls.Add(Me.Label24)
        Me.PanelClase.Controls.Add(Me.TextSupergrupo)
        Me.PanelClase.Controls.Add(Me.Label21)
        Me.PanelClase.Controls.Add(Me.TextGrupo)
        Me.PanelClase.Controls.Add(Me.Label17)
        Me.PanelClase.Controls.Add(Me.TextSubgrupo)
        Me.PanelClase.Location = New System.Drawing.Point(6, 44)
        Me.PanelClase.Name = "PanelClase"
        Me.PanelClase.Size = New System.Drawing.Size(388, 416)
        Me.PanelClase.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Clasificación de  Strunz-Nikel 10ª ed:"
        '
        'TextClasSN
        '
        Me.TextClasSN.Location = New System.Drawing.Point(250, 6)
        Me.TextClasSN.Name = "TextClasSN"
        Me.TextClasSN.ReadOnly = True
        Me.TextClasSN.Size = New System.Drawing.Size(134, 20)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 39)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Clase:"
        '
        'TextClase
        '
        Me.TextClase.Location = New System.Drawing.Point(110, 36)
        Me.TextClase.Name = "TextClase"
        Me.TextClase.ReadOnly = True
        Me.TextClase.Size = New System.Drawing.Size(274, 20)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(4, 69)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Subclase:"
        '
        'TextSubclase
        '
        Me.TextSubclase.Location = New System.Drawing.Point(110, 66)
        Me.TextSubclase.Name = "TextSubclase"
        Me.TextSubclase.ReadOnly = True
        Me.TextSubclase.Size = New System.Drawing.Size(274, 20)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 99)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Familia:"
        '
        'TextFamilia
        '
        Me.TextFamilia.Location = New System.Drawing.Point(110, 96)
        Me.TextFamilia.Name = "TextFamilia"
        Me.TextFamilia.ReadOnly = True
        Me.TextFamilia.Size = New System.Drawing.Size(274, 20)
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 129)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Supergrupo:"
        '
        'TextSupergrupo
        '
        Me.TextSupergrupo.Location = New System.Drawing.Point(110, 126)
        Me.TextSupergrupo.Name = "TextSupergrupo"
        Me.TextSupergrupo.ReadOnly = True
        Me.TextSupergrupo.Size = New System.Drawing.Size(274, 20)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 159)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Grupo:"
        '
        'TextGrupo
        '
        Me.TextGrupo.Location = New System.Drawing.Point(110, 156)
        Me.TextGrupo.Name = "TextGrupo"
        Me.TextGrupo.ReadOnly = True
        Me.TextGrupo.Size = New System.Drawing.Size(274, 20)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 189)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Subdivisión:"
        '
        'TextSubgrupo
        '
        Me.TextSubgrupo.Location = New System.Drawing.Point(110, 186)
        Me.TextSubgrupo.Name = "TextSubgrupo"
        Me.TextSubgrupo.ReadOnly = True
        Me.TextSubgrupo.Size = New System.Drawing.Size(274, 20)
        '
        'PanelCristalografia
        '
        Me.PanelCristalografia.Controls.Add(Me.Label26)
        Me.PanelCristalografia.Controls.Add(Me.TextSistema)
        Me.PanelCristalografia.Controls.Add(Me.Label32)
        Me.PanelCristalografia.Controls.Add(Me.TextClaseSis)
        Me.PanelCristalografia.Controls.Add(Me.Label30)
        Me.PanelCristalografia.Controls.Add(Me.TextNotHM)
        Me.PanelCristalografia.Controls.Add(Me.Label31)
        Me.PanelCristalografia.Controls.Add(Me.TextElSim)
        Me.PanelCristalografia.Controls.Add(Me.Label33)
        Me.PanelCristalografia.Controls.Add(Me.TextHabito)
        Me.PanelCristalografia.Location = New System.Drawing.Point(6, 44)
        Me.PanelCristalografia.Name = "PanelCristalografia"
        Me.PanelCristalografia.Size = New System.Drawing.Size(388, 416)
        Me.PanelCristalografia.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(4, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Sistema cristalino:"
        '
        'TextSistema
        '
        Me.TextSistema.Location = New System.Drawing.Point(190, 6)
        Me.TextSistema.Name = "TextSistema"
        Me.TextSistema.ReadOnly = True
        Me.TextSistema.Size = New System.Drawing.Size(194, 20)
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(4, 39)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Clase del sistema:"
        '
        'TextClaseSis
        '
        Me.TextClaseSis.Location = New System.Drawing.Point(190, 36)
        Me.TextClaseSis.Name = "TextClaseSis"
        Me.TextClaseSis.ReadOnly = True
        Me.TextClaseSis.Size = New System.Drawing.Size(194, 20)
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 69)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Notación de Hermann-Mauguin:"
        '
        'TextNotHM
        '
        Me.TextNotHM.Location = New System.Drawing.Point(190, 66)
        Me.TextNotHM.Name = "TextNotHM"
        Me.TextNotHM.ReadOnly = True
        Me.TextNotHM.Size = New System.Drawing.Size(194, 20)
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(4, 99)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Elementos de simetría:"
        '
        'TextElSim
        '
        Me.TextElSim.Location = New System.Drawing.Point(190, 96)
        Me.TextElSim.Name = "TextElSim"
        Me.TextElSim.ReadOnly = True
        Me.TextElSim.Size = New System.Drawing.Size(194, 20)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 129)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Hábito:"
        '
        'TextHabito
        '
        Me.TextHabito.Location = New System.Drawing.Point(4, 146)
        Me.TextHabito.Multiline = True
        Me.TextHabito.Name = "TextHabito"
        Me.TextHabito.ReadOnly = True
        Me.TextHabito.Size = New System.Drawing.Size(380, 60)
        '
        'ImageList1
        '
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'ImageList2
        '
        Me.ImageList2.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList2.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'FrmMinerales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1264, 682)
        Me.Controls.Add(Me.GroupInfo)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.PanelFoto)
        Me.Controls.Add(Me.GroupBoxFicha)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DespliegaGrid)
        Me.Name = "FrmMinerales"
        Me.Text = "Colección de Minerales"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFoto.ResumeLayout(False)
        CType(Me.PictureBoxFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wmpPLAYER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSubFoto.ResumeLayout(False)
        Me.PanelSubFoto.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBoxFicha.ResumeLayout(False)
        Me.GroupBoxFicha.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PBLocSi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBLocNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupInfo.ResumeLayout(False)
        Me.GroupInfo.PerformLayout()
        Me.PanelFichaTecnica.ResumeLayout(False)
        Me.PanelFichaTecnica.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.PanelClase.ResumeLayout(False)
        Me.PanelClase.PerformLayout()
        Me.PanelCristalografia.ResumeLayout(False)
        Me.PanelCristalografia.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


    Private WithEvents btnFindObject As Button
    Public WithEvents PanelFoto As Panel
    Friend WithEvents PictureBoxFoto As PictureBox
    Friend WithEvents TextPrecio As TextBox
    Private WithEvents Button1 As Button
    Private WithEvents btnAddObject As Button
    Private WithEvents btnDeleteObject As Button
    Private WithEvents btnModifyObject As Button
    Friend WithEvents Primero As Button
    Friend WithEvents Ultimo As Button
    Friend WithEvents UnoAtras As Button
    Friend WithEvents UnoAde As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TextRegistro As TextBox
    Friend WithEvents TextBoxTasacion As TextBox
    Friend WithEvents TextBoxPeso As TextBox
    Friend WithEvents TextBoxCristal As TextBox
    Friend WithEvents TextBoxSize As TextBox
    Friend WithEvents DataGridView1 As DataGridView
    Private WithEvents lblTotalObjects As Label
    Private WithEvents panel1 As Panel
    Friend WithEvents ToolTip1 As ToolTip
    Public WithEvents labelNew As Label
    Public WithEvents LabelFichaMineral As Label
    Public WithEvents CheckBoxFilter As CheckBox
    Public WithEvents LabelImprimir As Label
    Public WithEvents lblNumberObjects As Label
    Public WithEvents labelBuscar As Label
    Public WithEvents labelEliminar As Label
    Public WithEvents labelEditar As Label
    Public WithEvents LabelTasacion As Label
    Public WithEvents LabelPrecio As Label
    Public WithEvents LabelMinasociados As Label
    Public WithEvents LabelInfo As Label
    Public WithEvents LabelPeso As Label
    Public WithEvents LabelCristal As Label
    Public WithEvents LabelDimensiones As Label
    Public WithEvents labelProteger As Label
    Private WithEvents btnBloquearegistros As Button
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents PanelSubFoto As Panel
    Public WithEvents LabelPic As Label
    Friend WithEvents Filtravideos As CheckBox
    Friend WithEvents Filtrafotos As CheckBox
    Friend WithEvents Buttonmasmas As Button
    Friend WithEvents Buttonmenosmenos As Button
    Private WithEvents Buttonzoommas As Button
    Friend WithEvents Buttonmenos As Button
    Friend WithEvents Buttonmas As Button
    Private WithEvents LabelFoto As Label
    Friend WithEvents TextFotojpg As TextBox
    Friend WithEvents RichTextBoxFotoNotas As RichTextBox
    Public WithEvents LabelPicNotas As Label
    Private WithEvents Buttonzoommenos As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents GroupInfo As GroupBox
    Friend WithEvents PanelFichaTecnica As Panel
End Class

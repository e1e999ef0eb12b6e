<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGlosario
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.lblTotalObjects = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblTotalVariedades = New System.Windows.Forms.Label()
        Me.btnModifyObject = New System.Windows.Forms.Button()
        Me.labelEditar = New System.Windows.Forms.Label()
        Me.btnDeleteObject = New System.Windows.Forms.Button()
        Me.labelEliminar = New System.Windows.Forms.Label()
        Me.btnFindObject = New System.Windows.Forms.Button()
        Me.labelBuscar = New System.Windows.Forms.Label()
        Me.CheckBoxFilter = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextEspecie = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextSpecie = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextFormula = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextDescrip = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextHistoria = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextEtimologia = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextYacTipo = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextClasSN = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextClase = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextSubclase = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextFamilia = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextSupergrupo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextGrupo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextSubgrupo = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextSistema = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextHabito = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextClaseSis = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextNotHM = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextElSim = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(260, 520)
        Me.DataGridView1.TabIndex = 0
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.AutoSize = True
        Me.lblNumberObjects.Location = New System.Drawing.Point(12, 542)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.TabIndex = 1
        Me.lblNumberObjects.Text = "Número de especies:"
        '
        'lblTotalObjects
        '
        Me.lblTotalObjects.AutoSize = True
        Me.lblTotalObjects.Location = New System.Drawing.Point(170, 542)
        Me.lblTotalObjects.Name = "lblTotalObjects"
        Me.lblTotalObjects.TabIndex = 2
        Me.lblTotalObjects.Text = "0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(12, 564)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Número de variedades:"
        '
        'lblTotalVariedades
        '
        Me.lblTotalVariedades.AutoSize = True
        Me.lblTotalVariedades.Location = New System.Drawing.Point(170, 564)
        Me.lblTotalVariedades.Name = "lblTotalVariedades"
        Me.lblTotalVariedades.TabIndex = 4
        Me.lblTotalVariedades.Text = "0"
        '
        'btnModifyObject
        '
        Me.btnModifyObject.Location = New System.Drawing.Point(12, 590)
        Me.btnModifyObject.Name = "btnModifyObject"
        Me.btnModifyObject.Size = New System.Drawing.Size(36, 36)
        Me.btnModifyObject.TabIndex = 5
        Me.btnModifyObject.UseVisualStyleBackColor = True
        '
        'labelEditar
        '
        Me.labelEditar.AutoSize = True
        Me.labelEditar.Location = New System.Drawing.Point(8, 630)
        Me.labelEditar.Name = "labelEditar"
        Me.labelEditar.TabIndex = 6
        Me.labelEditar.Text = "Editar"
        '
        'btnDeleteObject
        '
        Me.btnDeleteObject.Location = New System.Drawing.Point(72, 590)
        Me.btnDeleteObject.Name = "btnDeleteObject"
        Me.btnDeleteObject.Size = New System.Drawing.Size(36, 36)
        Me.btnDeleteObject.TabIndex = 7
        Me.btnDeleteObject.UseVisualStyleBackColor = True
        '
        'labelEliminar
        '
        Me.labelEliminar.AutoSize = True
        Me.labelEliminar.Location = New System.Drawing.Point(66, 630)
        Me.labelEliminar.Name = "labelEliminar"
        Me.labelEliminar.TabIndex = 8
        Me.labelEliminar.Text = "Eliminar"
        '
        'btnFindObject
        '
        Me.btnFindObject.Location = New System.Drawing.Point(132, 590)
        Me.btnFindObject.Name = "btnFindObject"
        Me.btnFindObject.Size = New System.Drawing.Size(36, 36)
        Me.btnFindObject.TabIndex = 9
        Me.btnFindObject.UseVisualStyleBackColor = True
        '
        'labelBuscar
        '
        Me.labelBuscar.AutoSize = True
        Me.labelBuscar.Location = New System.Drawing.Point(128, 630)
        Me.labelBuscar.Name = "labelBuscar"
        Me.labelBuscar.TabIndex = 10
        Me.labelBuscar.Text = "Buscar"
        '
        'CheckBoxFilter
        '
        Me.CheckBoxFilter.AutoSize = True
        Me.CheckBoxFilter.Location = New System.Drawing.Point(190, 600)
        Me.CheckBoxFilter.Name = "CheckBoxFilter"
        Me.CheckBoxFilter.TabIndex = 11
        Me.CheckBoxFilter.Text = "Filtro"
        Me.CheckBoxFilter.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(290, 12)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "Ficha Técnica"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(290, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Especie:"
        '
        'TextEspecie
        '
        Me.TextEspecie.Location = New System.Drawing.Point(525, 36)
        Me.TextEspecie.Name = "TextEspecie"
        Me.TextEspecie.ReadOnly = True
        Me.TextEspecie.Size = New System.Drawing.Size(250, 20)
        Me.TextEspecie.TabIndex = 14
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(290, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Especie (inglés):"
        '
        'TextSpecie
        '
        Me.TextSpecie.Location = New System.Drawing.Point(525, 62)
        Me.TextSpecie.Name = "TextSpecie"
        Me.TextSpecie.ReadOnly = True
        Me.TextSpecie.Size = New System.Drawing.Size(250, 20)
        Me.TextSpecie.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(290, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Fórmula:"
        '
        'TextFormula
        '
        Me.TextFormula.Location = New System.Drawing.Point(525, 88)
        Me.TextFormula.Name = "TextFormula"
        Me.TextFormula.ReadOnly = True
        Me.TextFormula.Size = New System.Drawing.Size(250, 20)
        Me.TextFormula.TabIndex = 18
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(290, 117)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "Descripción química:"
        '
        'TextDescrip
        '
        Me.TextDescrip.Location = New System.Drawing.Point(525, 114)
        Me.TextDescrip.Name = "TextDescrip"
        Me.TextDescrip.ReadOnly = True
        Me.TextDescrip.Size = New System.Drawing.Size(250, 20)
        Me.TextDescrip.TabIndex = 20
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(290, 143)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "Descrito por:"
        '
        'TextHistoria
        '
        Me.TextHistoria.Location = New System.Drawing.Point(525, 140)
        Me.TextHistoria.Name = "TextHistoria"
        Me.TextHistoria.ReadOnly = True
        Me.TextHistoria.Size = New System.Drawing.Size(250, 20)
        Me.TextHistoria.TabIndex = 22
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(290, 169)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 23
        Me.Label22.Text = "Etimología:"
        '
        'TextEtimologia
        '
        Me.TextEtimologia.Location = New System.Drawing.Point(525, 166)
        Me.TextEtimologia.Name = "TextEtimologia"
        Me.TextEtimologia.ReadOnly = True
        Me.TextEtimologia.Size = New System.Drawing.Size(250, 20)
        Me.TextEtimologia.TabIndex = 24
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(290, 195)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "Yacimiento tipo:"
        '
        'TextYacTipo
        '
        Me.TextYacTipo.Location = New System.Drawing.Point(525, 192)
        Me.TextYacTipo.Name = "TextYacTipo"
        Me.TextYacTipo.ReadOnly = True
        Me.TextYacTipo.Size = New System.Drawing.Size(250, 20)
        Me.TextYacTipo.TabIndex = 26
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(290, 224)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 27
        Me.Label25.Text = "Clasificación de la especie"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(290, 251)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Clasificación de  Strunz-Nikel 10ª ed:"
        '
        'TextClasSN
        '
        Me.TextClasSN.Location = New System.Drawing.Point(525, 248)
        Me.TextClasSN.Name = "TextClasSN"
        Me.TextClasSN.ReadOnly = True
        Me.TextClasSN.Size = New System.Drawing.Size(250, 20)
        Me.TextClasSN.TabIndex = 29
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(290, 277)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Clase:"
        '
        'TextClase
        '
        Me.TextClase.Location = New System.Drawing.Point(525, 274)
        Me.TextClase.Name = "TextClase"
        Me.TextClase.ReadOnly = True
        Me.TextClase.Size = New System.Drawing.Size(250, 20)
        Me.TextClase.TabIndex = 31
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(290, 303)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Subclase:"
        '
        'TextSubclase
        '
        Me.TextSubclase.Location = New System.Drawing.Point(525, 300)
        Me.TextSubclase.Name = "TextSubclase"
        Me.TextSubclase.ReadOnly = True
        Me.TextSubclase.Size = New System.Drawing.Size(250, 20)
        Me.TextSubclase.TabIndex = 33
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(290, 329)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Familia:"
        '
        'TextFamilia
        '
        Me.TextFamilia.Location = New System.Drawing.Point(525, 326)
        Me.TextFamilia.Name = "TextFamilia"
        Me.TextFamilia.ReadOnly = True
        Me.TextFamilia.Size = New System.Drawing.Size(250, 20)
        Me.TextFamilia.TabIndex = 35
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(290, 355)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Supergrupo:"
        '
        'TextSupergrupo
        '
        Me.TextSupergrupo.Location = New System.Drawing.Point(525, 352)
        Me.TextSupergrupo.Name = "TextSupergrupo"
        Me.TextSupergrupo.ReadOnly = True
        Me.TextSupergrupo.Size = New System.Drawing.Size(250, 20)
        Me.TextSupergrupo.TabIndex = 37
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(290, 381)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Grupo:"
        '
        'TextGrupo
        '
        Me.TextGrupo.Location = New System.Drawing.Point(525, 378)
        Me.TextGrupo.Name = "TextGrupo"
        Me.TextGrupo.ReadOnly = True
        Me.TextGrupo.Size = New System.Drawing.Size(250, 20)
        Me.TextGrupo.TabIndex = 39
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(290, 407)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Subgrupo:"
        '
        'TextSubgrupo
        '
        Me.TextSubgrupo.Location = New System.Drawing.Point(525, 404)
        Me.TextSubgrupo.Name = "TextSubgrupo"
        Me.TextSubgrupo.ReadOnly = True
        Me.TextSubgrupo.Size = New System.Drawing.Size(250, 20)
        Me.TextSubgrupo.TabIndex = 41
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(290, 436)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "Cristalografía básica"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(290, 463)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Sistema cristalino:"
        '
        'TextSistema
        '
        Me.TextSistema.Location = New System.Drawing.Point(525, 460)
        Me.TextSistema.Name = "TextSistema"
        Me.TextSistema.ReadOnly = True
        Me.TextSistema.Size = New System.Drawing.Size(250, 20)
        Me.TextSistema.TabIndex = 44
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(290, 489)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "Hábito:"
        '
        'TextHabito
        '
        Me.TextHabito.Location = New System.Drawing.Point(525, 486)
        Me.TextHabito.Name = "TextHabito"
        Me.TextHabito.ReadOnly = True
        Me.TextHabito.Size = New System.Drawing.Size(250, 20)
        Me.TextHabito.TabIndex = 46
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(290, 515)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "Clase del sistema:"
        '
        'TextClaseSis
        '
        Me.TextClaseSis.Location = New System.Drawing.Point(525, 512)
        Me.TextClaseSis.Name = "TextClaseSis"
        Me.TextClaseSis.ReadOnly = True
        Me.TextClaseSis.Size = New System.Drawing.Size(250, 20)
        Me.TextClaseSis.TabIndex = 48
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(290, 541)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 49
        Me.Label18.Text = "Notación de Hermann-Mauguin:"
        '
        'TextNotHM
        '
        Me.TextNotHM.Location = New System.Drawing.Point(525, 538)
        Me.TextNotHM.Name = "TextNotHM"
        Me.TextNotHM.ReadOnly = True
        Me.TextNotHM.Size = New System.Drawing.Size(250, 20)
        Me.TextNotHM.TabIndex = 50
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(290, 567)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "Elementos de simetría:"
        '
        'TextElSim
        '
        Me.TextElSim.Location = New System.Drawing.Point(525, 564)
        Me.TextElSim.Name = "TextElSim"
        Me.TextElSim.ReadOnly = True
        Me.TextElSim.Size = New System.Drawing.Size(250, 20)
        Me.TextElSim.TabIndex = 52
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(790, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 53
        Me.Label28.Text = "Variedades"
        '
        'DataGridView2
        '
        Me.DataGridView2.Location = New System.Drawing.Point(790, 36)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(190, 300)
        Me.DataGridView2.TabIndex = 54
        '
        'FrmGlosario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(995, 655)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.lblNumberObjects)
        Me.Controls.Add(Me.lblTotalObjects)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.lblTotalVariedades)
        Me.Controls.Add(Me.btnModifyObject)
        Me.Controls.Add(Me.labelEditar)
        Me.Controls.Add(Me.btnDeleteObject)
        Me.Controls.Add(Me.labelEliminar)
        Me.Controls.Add(Me.btnFindObject)
        Me.Controls.Add(Me.labelBuscar)
        Me.Controls.Add(Me.CheckBoxFilter)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextEspecie)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextSpecie)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextFormula)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextDescrip)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextHistoria)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextEtimologia)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextYacTipo)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextClasSN)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextClase)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextSubclase)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextFamilia)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextSupergrupo)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextGrupo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextSubgrupo)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextSistema)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextHabito)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextClaseSis)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextNotHM)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextElSim)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.DataGridView2)
        Me.Name = "FrmGlosario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Glosario de Minerales"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents lblNumberObjects As System.Windows.Forms.Label
    Friend WithEvents lblTotalObjects As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblTotalVariedades As System.Windows.Forms.Label
    Friend WithEvents btnModifyObject As System.Windows.Forms.Button
    Friend WithEvents labelEditar As System.Windows.Forms.Label
    Friend WithEvents btnDeleteObject As System.Windows.Forms.Button
    Friend WithEvents labelEliminar As System.Windows.Forms.Label
    Friend WithEvents btnFindObject As System.Windows.Forms.Button
    Friend WithEvents labelBuscar As System.Windows.Forms.Label
    Friend WithEvents CheckBoxFilter As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextEspecie As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextSpecie As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextFormula As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextDescrip As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextHistoria As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextEtimologia As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextYacTipo As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextClasSN As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextClase As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextSubclase As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextFamilia As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextSupergrupo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextGrupo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextSubgrupo As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextSistema As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextHabito As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextClaseSis As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextNotHM As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextElSim As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
End Class

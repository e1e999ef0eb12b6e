<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYacimientos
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
        Me.btnAddObject = New System.Windows.Forms.Button()
        Me.btnModifyObject = New System.Windows.Forms.Button()
        Me.btnDeleteObject = New System.Windows.Forms.Button()
        Me.btnFindObject = New System.Windows.Forms.Button()
        Me.labelNew = New System.Windows.Forms.Label()
        Me.labelEditar = New System.Windows.Forms.Label()
        Me.labelEliminar = New System.Windows.Forms.Label()
        Me.labelBuscar = New System.Windows.Forms.Label()
        Me.CheckBoxFilter = New System.Windows.Forms.CheckBox()
        Me.BtnExportar = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.lblTotalObjects = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextYacimiento = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextNumero = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextMina = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextLocalidad = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextMunicipio = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextProvincia = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextRegion = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextPais = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextCoordenadas = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextMineralogia = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextNotas = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.DataGridViewFotos = New System.Windows.Forms.DataGridView()
        Me.PictureBoxFoto = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextFotojpg = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextFotoNotas = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DataGridViewPDF = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewFotos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewPDF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAddObject
        '
        Me.btnAddObject.Location = New System.Drawing.Point(12, 8)
        Me.btnAddObject.Name = "btnAddObject"
        Me.btnAddObject.Size = New System.Drawing.Size(40, 40)
        Me.btnAddObject.TabIndex = 0
        Me.btnAddObject.UseVisualStyleBackColor = True
        '
        'btnModifyObject
        '
        Me.btnModifyObject.Location = New System.Drawing.Point(72, 8)
        Me.btnModifyObject.Name = "btnModifyObject"
        Me.btnModifyObject.Size = New System.Drawing.Size(40, 40)
        Me.btnModifyObject.TabIndex = 1
        Me.btnModifyObject.UseVisualStyleBackColor = True
        '
        'btnDeleteObject
        '
        Me.btnDeleteObject.Location = New System.Drawing.Point(132, 8)
        Me.btnDeleteObject.Name = "btnDeleteObject"
        Me.btnDeleteObject.Size = New System.Drawing.Size(40, 40)
        Me.btnDeleteObject.TabIndex = 2
        Me.btnDeleteObject.UseVisualStyleBackColor = True
        '
        'btnFindObject
        '
        Me.btnFindObject.Location = New System.Drawing.Point(192, 8)
        Me.btnFindObject.Name = "btnFindObject"
        Me.btnFindObject.Size = New System.Drawing.Size(40, 40)
        Me.btnFindObject.TabIndex = 3
        Me.btnFindObject.UseVisualStyleBackColor = True
        '
        'labelNew
        '
        Me.labelNew.AutoSize = True
        Me.labelNew.Location = New System.Drawing.Point(12, 52)
        Me.labelNew.Name = "labelNew"
        Me.labelNew.TabIndex = 4
        Me.labelNew.Text = "Nuevo"
        '
        'labelEditar
        '
        Me.labelEditar.AutoSize = True
        Me.labelEditar.Location = New System.Drawing.Point(72, 52)
        Me.labelEditar.Name = "labelEditar"
        Me.labelEditar.TabIndex = 5
        Me.labelEditar.Text = "Editar"
        '
        'labelEliminar
        '
        Me.labelEliminar.AutoSize = True
        Me.labelEliminar.Location = New System.Drawing.Point(132, 52)
        Me.labelEliminar.Name = "labelEliminar"
        Me.labelEliminar.TabIndex = 6
        Me.labelEliminar.Text = "Eliminar"
        '
        'labelBuscar
        '
        Me.labelBuscar.AutoSize = True
        Me.labelBuscar.Location = New System.Drawing.Point(192, 52)
        Me.labelBuscar.Name = "labelBuscar"
        Me.labelBuscar.TabIndex = 7
        Me.labelBuscar.Text = "Buscar"
        '
        'CheckBoxFilter
        '
        Me.CheckBoxFilter.Visible = False
        Me.CheckBoxFilter.Location = New System.Drawing.Point(252, 20)
        Me.CheckBoxFilter.Name = "CheckBoxFilter"
        Me.CheckBoxFilter.Size = New System.Drawing.Size(90, 17)
        Me.CheckBoxFilter.TabIndex = 8
        Me.CheckBoxFilter.Text = "Filtro"
        Me.CheckBoxFilter.UseVisualStyleBackColor = True
        '
        'BtnExportar
        '
        Me.BtnExportar.Location = New System.Drawing.Point(360, 8)
        Me.BtnExportar.Name = "BtnExportar"
        Me.BtnExportar.Size = New System.Drawing.Size(40, 40)
        Me.BtnExportar.TabIndex = 9
        Me.BtnExportar.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(340, 52)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "Exportar Yacimientos"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Location = New System.Drawing.Point(12, 75)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(400, 520)
        Me.DataGridView1.TabIndex = 11
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.AutoSize = True
        Me.lblNumberObjects.Location = New System.Drawing.Point(12, 605)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.TabIndex = 12
        Me.lblNumberObjects.Text = "Número de localidades:"
        '
        'lblTotalObjects
        '
        Me.lblTotalObjects.AutoSize = True
        Me.lblTotalObjects.Location = New System.Drawing.Point(160, 605)
        Me.lblTotalObjects.Name = "lblTotalObjects"
        Me.lblTotalObjects.TabIndex = 13
        Me.lblTotalObjects.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(430, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Ficha Yacimiento"
        '
        'TextYacimiento
        '
        Me.TextYacimiento.ReadOnly = True
        Me.TextYacimiento.Location = New System.Drawing.Point(430, 97)
        Me.TextYacimiento.Name = "TextYacimiento"
        Me.TextYacimiento.Size = New System.Drawing.Size(330, 20)
        Me.TextYacimiento.TabIndex = 15
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(430, 130)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Nº"
        '
        'TextNumero
        '
        Me.TextNumero.ReadOnly = True
        Me.TextNumero.Location = New System.Drawing.Point(540, 127)
        Me.TextNumero.Name = "TextNumero"
        Me.TextNumero.Size = New System.Drawing.Size(220, 20)
        Me.TextNumero.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(430, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Mina"
        '
        'TextMina
        '
        Me.TextMina.ReadOnly = True
        Me.TextMina.Location = New System.Drawing.Point(540, 155)
        Me.TextMina.Name = "TextMina"
        Me.TextMina.Size = New System.Drawing.Size(220, 20)
        Me.TextMina.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(430, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Localidad"
        '
        'TextLocalidad
        '
        Me.TextLocalidad.ReadOnly = True
        Me.TextLocalidad.Location = New System.Drawing.Point(540, 183)
        Me.TextLocalidad.Name = "TextLocalidad"
        Me.TextLocalidad.Size = New System.Drawing.Size(220, 20)
        Me.TextLocalidad.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(430, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Municipio"
        '
        'TextMunicipio
        '
        Me.TextMunicipio.ReadOnly = True
        Me.TextMunicipio.Location = New System.Drawing.Point(540, 211)
        Me.TextMunicipio.Name = "TextMunicipio"
        Me.TextMunicipio.Size = New System.Drawing.Size(220, 20)
        Me.TextMunicipio.TabIndex = 23
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(430, 242)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Provincia"
        '
        'TextProvincia
        '
        Me.TextProvincia.ReadOnly = True
        Me.TextProvincia.Location = New System.Drawing.Point(540, 239)
        Me.TextProvincia.Name = "TextProvincia"
        Me.TextProvincia.Size = New System.Drawing.Size(220, 20)
        Me.TextProvincia.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(430, 270)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Región"
        '
        'TextRegion
        '
        Me.TextRegion.ReadOnly = True
        Me.TextRegion.Location = New System.Drawing.Point(540, 267)
        Me.TextRegion.Name = "TextRegion"
        Me.TextRegion.Size = New System.Drawing.Size(220, 20)
        Me.TextRegion.TabIndex = 27
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(430, 298)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "País"
        '
        'TextPais
        '
        Me.TextPais.ReadOnly = True
        Me.TextPais.Location = New System.Drawing.Point(540, 295)
        Me.TextPais.Name = "TextPais"
        Me.TextPais.Size = New System.Drawing.Size(220, 20)
        Me.TextPais.TabIndex = 29
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(430, 326)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Latitud / Longitud:"
        '
        'TextCoordenadas
        '
        Me.TextCoordenadas.ReadOnly = True
        Me.TextCoordenadas.Location = New System.Drawing.Point(540, 323)
        Me.TextCoordenadas.Name = "TextCoordenadas"
        Me.TextCoordenadas.Size = New System.Drawing.Size(220, 20)
        Me.TextCoordenadas.TabIndex = 31
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(430, 355)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Mineralogía"
        '
        'TextMineralogia
        '
        Me.TextMineralogia.Multiline = True
        Me.TextMineralogia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextMineralogia.ReadOnly = True
        Me.TextMineralogia.Location = New System.Drawing.Point(430, 372)
        Me.TextMineralogia.Name = "TextMineralogia"
        Me.TextMineralogia.Size = New System.Drawing.Size(330, 90)
        Me.TextMineralogia.TabIndex = 33
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(430, 470)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Notas"
        '
        'TextNotas
        '
        Me.TextNotas.Multiline = True
        Me.TextNotas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextNotas.ReadOnly = True
        Me.TextNotas.Location = New System.Drawing.Point(430, 487)
        Me.TextNotas.Name = "TextNotas"
        Me.TextNotas.Size = New System.Drawing.Size(330, 108)
        Me.TextNotas.TabIndex = 35
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(780, 75)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 36
        Me.Label27.Text = "Información asociada al yacimiento"
        '
        'DataGridViewFotos
        '
        Me.DataGridViewFotos.AllowUserToAddRows = False
        Me.DataGridViewFotos.AllowUserToDeleteRows = False
        Me.DataGridViewFotos.ReadOnly = True
        Me.DataGridViewFotos.RowHeadersVisible = False
        Me.DataGridViewFotos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewFotos.Location = New System.Drawing.Point(780, 97)
        Me.DataGridViewFotos.Name = "DataGridViewFotos"
        Me.DataGridViewFotos.Size = New System.Drawing.Size(300, 90)
        Me.DataGridViewFotos.TabIndex = 37
        '
        'PictureBoxFoto
        '
        Me.PictureBoxFoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxFoto.Location = New System.Drawing.Point(780, 192)
        Me.PictureBoxFoto.Name = "PictureBoxFoto"
        Me.PictureBoxFoto.Size = New System.Drawing.Size(300, 200)
        Me.PictureBoxFoto.TabIndex = 38
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(780, 401)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Foto"
        '
        'TextFotojpg
        '
        Me.TextFotojpg.ReadOnly = True
        Me.TextFotojpg.Location = New System.Drawing.Point(840, 398)
        Me.TextFotojpg.Name = "TextFotojpg"
        Me.TextFotojpg.Size = New System.Drawing.Size(240, 20)
        Me.TextFotojpg.TabIndex = 40
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(780, 425)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Notas"
        '
        'TextFotoNotas
        '
        Me.TextFotoNotas.Multiline = True
        Me.TextFotoNotas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextFotoNotas.ReadOnly = True
        Me.TextFotoNotas.Location = New System.Drawing.Point(780, 442)
        Me.TextFotoNotas.Name = "TextFotoNotas"
        Me.TextFotoNotas.Size = New System.Drawing.Size(300, 60)
        Me.TextFotoNotas.TabIndex = 42
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(780, 512)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Pdf asociados:"
        '
        'DataGridViewPDF
        '
        Me.DataGridViewPDF.AllowUserToAddRows = False
        Me.DataGridViewPDF.AllowUserToDeleteRows = False
        Me.DataGridViewPDF.ReadOnly = True
        Me.DataGridViewPDF.RowHeadersVisible = False
        Me.DataGridViewPDF.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewPDF.Location = New System.Drawing.Point(780, 530)
        Me.DataGridViewPDF.Name = "DataGridViewPDF"
        Me.DataGridViewPDF.Size = New System.Drawing.Size(300, 80)
        Me.DataGridViewPDF.TabIndex = 44
        '
        'FrmYacimientos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 630)
        Me.Controls.Add(Me.btnAddObject)
        Me.Controls.Add(Me.btnModifyObject)
        Me.Controls.Add(Me.btnDeleteObject)
        Me.Controls.Add(Me.btnFindObject)
        Me.Controls.Add(Me.labelNew)
        Me.Controls.Add(Me.labelEditar)
        Me.Controls.Add(Me.labelEliminar)
        Me.Controls.Add(Me.labelBuscar)
        Me.Controls.Add(Me.CheckBoxFilter)
        Me.Controls.Add(Me.BtnExportar)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.lblNumberObjects)
        Me.Controls.Add(Me.lblTotalObjects)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextYacimiento)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextNumero)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextMina)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextLocalidad)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextMunicipio)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextProvincia)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextRegion)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextPais)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextCoordenadas)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextMineralogia)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextNotas)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.DataGridViewFotos)
        Me.Controls.Add(Me.PictureBoxFoto)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextFotojpg)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextFotoNotas)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.DataGridViewPDF)
        Me.Name = "FrmYacimientos"
        Me.Text = "Yacimientos"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewFotos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewPDF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnAddObject As Button
    Friend WithEvents btnModifyObject As Button
    Friend WithEvents btnDeleteObject As Button
    Friend WithEvents btnFindObject As Button
    Friend WithEvents labelNew As Label
    Friend WithEvents labelEditar As Label
    Friend WithEvents labelEliminar As Label
    Friend WithEvents labelBuscar As Label
    Friend WithEvents CheckBoxFilter As CheckBox
    Friend WithEvents BtnExportar As Button
    Friend WithEvents Label30 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents lblNumberObjects As Label
    Friend WithEvents lblTotalObjects As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TextYacimiento As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TextNumero As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TextMina As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TextLocalidad As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TextMunicipio As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TextProvincia As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TextRegion As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TextPais As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TextCoordenadas As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TextMineralogia As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TextNotas As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents DataGridViewFotos As DataGridView
    Friend WithEvents PictureBoxFoto As PictureBox
    Friend WithEvents Label19 As Label
    Friend WithEvents TextFotojpg As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents TextFotoNotas As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents DataGridViewPDF As DataGridView
End Class

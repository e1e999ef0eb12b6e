<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYacimientoNuevo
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextId = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextYacimiento = New System.Windows.Forms.TextBox()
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextPais = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextCoordenadas = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextMineralogia = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextNotas = New System.Windows.Forms.TextBox()
        Me.ButtonNuevo = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextFotojpg = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RichTextBoxFotoNotas = New System.Windows.Forms.RichTextBox()
        Me.ButtonAgregarFoto = New System.Windows.Forms.Button()
        Me.ButtonEliminarFoto = New System.Windows.Forms.Button()
        Me.ButtonGuardarFoto = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ficha Yacimiento"
        '
        'TextId
        '
        Me.TextId.Location = New System.Drawing.Point(160, 10)
        Me.TextId.Name = "TextId"
        Me.TextId.Size = New System.Drawing.Size(60, 20)
        Me.TextId.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Yacimiento"
        '
        'TextYacimiento
        '
        Me.TextYacimiento.Location = New System.Drawing.Point(120, 42)
        Me.TextYacimiento.Name = "TextYacimiento"
        Me.TextYacimiento.Size = New System.Drawing.Size(330, 20)
        Me.TextYacimiento.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Mina"
        '
        'TextMina
        '
        Me.TextMina.Location = New System.Drawing.Point(120, 70)
        Me.TextMina.Name = "TextMina"
        Me.TextMina.Size = New System.Drawing.Size(330, 20)
        Me.TextMina.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Localidad"
        '
        'TextLocalidad
        '
        Me.TextLocalidad.Location = New System.Drawing.Point(120, 98)
        Me.TextLocalidad.Name = "TextLocalidad"
        Me.TextLocalidad.Size = New System.Drawing.Size(330, 20)
        Me.TextLocalidad.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 129)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Municipio"
        '
        'TextMunicipio
        '
        Me.TextMunicipio.Location = New System.Drawing.Point(120, 126)
        Me.TextMunicipio.Name = "TextMunicipio"
        Me.TextMunicipio.Size = New System.Drawing.Size(330, 20)
        Me.TextMunicipio.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 157)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Provincia"
        '
        'TextProvincia
        '
        Me.TextProvincia.Location = New System.Drawing.Point(120, 154)
        Me.TextProvincia.Name = "TextProvincia"
        Me.TextProvincia.Size = New System.Drawing.Size(330, 20)
        Me.TextProvincia.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 185)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Región"
        '
        'TextRegion
        '
        Me.TextRegion.Location = New System.Drawing.Point(120, 182)
        Me.TextRegion.Name = "TextRegion"
        Me.TextRegion.Size = New System.Drawing.Size(330, 20)
        Me.TextRegion.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 213)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "País"
        '
        'TextPais
        '
        Me.TextPais.Location = New System.Drawing.Point(120, 210)
        Me.TextPais.Name = "TextPais"
        Me.TextPais.Size = New System.Drawing.Size(330, 20)
        Me.TextPais.TabIndex = 15
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 241)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Coordenadas GPS:"
        '
        'TextCoordenadas
        '
        Me.TextCoordenadas.Location = New System.Drawing.Point(120, 238)
        Me.TextCoordenadas.Name = "TextCoordenadas"
        Me.TextCoordenadas.Size = New System.Drawing.Size(330, 20)
        Me.TextCoordenadas.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 270)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Mineralogía"
        '
        'TextMineralogia
        '
        Me.TextMineralogia.Multiline = True
        Me.TextMineralogia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextMineralogia.Location = New System.Drawing.Point(12, 287)
        Me.TextMineralogia.Name = "TextMineralogia"
        Me.TextMineralogia.Size = New System.Drawing.Size(438, 90)
        Me.TextMineralogia.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 385)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Notas"
        '
        'TextNotas
        '
        Me.TextNotas.Multiline = True
        Me.TextNotas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextNotas.Location = New System.Drawing.Point(12, 402)
        Me.TextNotas.Name = "TextNotas"
        Me.TextNotas.Size = New System.Drawing.Size(438, 100)
        Me.TextNotas.TabIndex = 21
        '
        'ButtonNuevo
        '
        Me.ButtonNuevo.Location = New System.Drawing.Point(12, 515)
        Me.ButtonNuevo.Name = "ButtonNuevo"
        Me.ButtonNuevo.Size = New System.Drawing.Size(100, 30)
        Me.ButtonNuevo.TabIndex = 22
        Me.ButtonNuevo.Text = "Nuevo"
        Me.ButtonNuevo.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(120, 515)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(100, 30)
        Me.ButtonOK.TabIndex = 23
        Me.ButtonOK.Text = "Guardar"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(228, 515)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(100, 30)
        Me.ButtonCancel.TabIndex = 24
        Me.ButtonCancel.Text = "Salir"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(480, 12)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 25
        Me.Label42.Text = "Fotos asociadas"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Location = New System.Drawing.Point(480, 35)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(400, 150)
        Me.DataGridView1.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(480, 198)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Foto"
        '
        'TextFotojpg
        '
        Me.TextFotojpg.ReadOnly = True
        Me.TextFotojpg.Location = New System.Drawing.Point(540, 195)
        Me.TextFotojpg.Name = "TextFotojpg"
        Me.TextFotojpg.Size = New System.Drawing.Size(340, 20)
        Me.TextFotojpg.TabIndex = 28
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(480, 222)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "Notas"
        '
        'RichTextBoxFotoNotas
        '
        Me.RichTextBoxFotoNotas.Location = New System.Drawing.Point(480, 240)
        Me.RichTextBoxFotoNotas.Name = "RichTextBoxFotoNotas"
        Me.RichTextBoxFotoNotas.Size = New System.Drawing.Size(400, 120)
        Me.RichTextBoxFotoNotas.TabIndex = 30
        '
        'ButtonAgregarFoto
        '
        Me.ButtonAgregarFoto.Location = New System.Drawing.Point(480, 370)
        Me.ButtonAgregarFoto.Name = "ButtonAgregarFoto"
        Me.ButtonAgregarFoto.Size = New System.Drawing.Size(130, 30)
        Me.ButtonAgregarFoto.TabIndex = 31
        Me.ButtonAgregarFoto.Text = "Agregar Foto/Vídeo"
        Me.ButtonAgregarFoto.UseVisualStyleBackColor = True
        '
        'ButtonEliminarFoto
        '
        Me.ButtonEliminarFoto.Location = New System.Drawing.Point(620, 370)
        Me.ButtonEliminarFoto.Name = "ButtonEliminarFoto"
        Me.ButtonEliminarFoto.Size = New System.Drawing.Size(120, 30)
        Me.ButtonEliminarFoto.TabIndex = 32
        Me.ButtonEliminarFoto.Text = "Eliminar Foto"
        Me.ButtonEliminarFoto.UseVisualStyleBackColor = True
        '
        'ButtonGuardarFoto
        '
        Me.ButtonGuardarFoto.Location = New System.Drawing.Point(750, 370)
        Me.ButtonGuardarFoto.Name = "ButtonGuardarFoto"
        Me.ButtonGuardarFoto.Size = New System.Drawing.Size(130, 30)
        Me.ButtonGuardarFoto.TabIndex = 33
        Me.ButtonGuardarFoto.Text = "Guardar Foto"
        Me.ButtonGuardarFoto.UseVisualStyleBackColor = True
        '
        'FrmYacimientoNuevo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextId)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextYacimiento)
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
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextPais)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextCoordenadas)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextMineralogia)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextNotas)
        Me.Controls.Add(Me.ButtonNuevo)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextFotojpg)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.RichTextBoxFotoNotas)
        Me.Controls.Add(Me.ButtonAgregarFoto)
        Me.Controls.Add(Me.ButtonEliminarFoto)
        Me.Controls.Add(Me.ButtonGuardarFoto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "FrmYacimientoNuevo"
        Me.Text = "Editar Yacimiento"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TextId As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextYacimiento As TextBox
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
    Friend WithEvents Label2 As Label
    Friend WithEvents TextPais As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TextCoordenadas As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TextMineralogia As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TextNotas As TextBox
    Friend WithEvents ButtonNuevo As Button
    Friend WithEvents ButtonOK As Button
    Friend WithEvents ButtonCancel As Button
    Friend WithEvents Label42 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents TextFotojpg As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents RichTextBoxFotoNotas As RichTextBox
    Friend WithEvents ButtonAgregarFoto As Button
    Friend WithEvents ButtonEliminarFoto As Button
    Friend WithEvents ButtonGuardarFoto As Button
End Class

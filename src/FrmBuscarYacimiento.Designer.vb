<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBuscarYacimiento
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
        Me.CheckBoxMina = New System.Windows.Forms.CheckBox()
        Me.TextMina = New System.Windows.Forms.TextBox()
        Me.CheckBoxLocalidad = New System.Windows.Forms.CheckBox()
        Me.TextLocalidad = New System.Windows.Forms.TextBox()
        Me.CheckBoxMunicipio = New System.Windows.Forms.CheckBox()
        Me.TextMunicipio = New System.Windows.Forms.TextBox()
        Me.CheckBoxRegion = New System.Windows.Forms.CheckBox()
        Me.TextRegion = New System.Windows.Forms.TextBox()
        Me.CheckBoxPais = New System.Windows.Forms.CheckBox()
        Me.ComboBoxPais = New System.Windows.Forms.ComboBox()
        Me.CheckBoxYacimiento = New System.Windows.Forms.CheckBox()
        Me.TextYacimiento = New System.Windows.Forms.TextBox()
        Me.ButtonFiltro = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ButtonCancel2 = New System.Windows.Forms.Button()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.lblTotalObjects = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Filtrar por :"
        '
        'CheckBoxMina
        '
        Me.CheckBoxMina.Location = New System.Drawing.Point(24, 42)
        Me.CheckBoxMina.Name = "CheckBoxMina"
        Me.CheckBoxMina.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxMina.TabIndex = 1
        Me.CheckBoxMina.Text = "Mina"
        Me.CheckBoxMina.UseVisualStyleBackColor = True
        '
        'TextMina
        '
        Me.TextMina.Location = New System.Drawing.Point(140, 40)
        Me.TextMina.Name = "TextMina"
        Me.TextMina.Size = New System.Drawing.Size(300, 20)
        Me.TextMina.TabIndex = 2
        '
        'CheckBoxLocalidad
        '
        Me.CheckBoxLocalidad.Location = New System.Drawing.Point(24, 72)
        Me.CheckBoxLocalidad.Name = "CheckBoxLocalidad"
        Me.CheckBoxLocalidad.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxLocalidad.TabIndex = 3
        Me.CheckBoxLocalidad.Text = "Localidad"
        Me.CheckBoxLocalidad.UseVisualStyleBackColor = True
        '
        'TextLocalidad
        '
        Me.TextLocalidad.Location = New System.Drawing.Point(140, 70)
        Me.TextLocalidad.Name = "TextLocalidad"
        Me.TextLocalidad.Size = New System.Drawing.Size(300, 20)
        Me.TextLocalidad.TabIndex = 4
        '
        'CheckBoxMunicipio
        '
        Me.CheckBoxMunicipio.Location = New System.Drawing.Point(24, 102)
        Me.CheckBoxMunicipio.Name = "CheckBoxMunicipio"
        Me.CheckBoxMunicipio.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxMunicipio.TabIndex = 5
        Me.CheckBoxMunicipio.Text = "Municipio"
        Me.CheckBoxMunicipio.UseVisualStyleBackColor = True
        '
        'TextMunicipio
        '
        Me.TextMunicipio.Location = New System.Drawing.Point(140, 100)
        Me.TextMunicipio.Name = "TextMunicipio"
        Me.TextMunicipio.Size = New System.Drawing.Size(300, 20)
        Me.TextMunicipio.TabIndex = 6
        '
        'CheckBoxRegion
        '
        Me.CheckBoxRegion.Location = New System.Drawing.Point(24, 132)
        Me.CheckBoxRegion.Name = "CheckBoxRegion"
        Me.CheckBoxRegion.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxRegion.TabIndex = 7
        Me.CheckBoxRegion.Text = "Región"
        Me.CheckBoxRegion.UseVisualStyleBackColor = True
        '
        'TextRegion
        '
        Me.TextRegion.Location = New System.Drawing.Point(140, 130)
        Me.TextRegion.Name = "TextRegion"
        Me.TextRegion.Size = New System.Drawing.Size(300, 20)
        Me.TextRegion.TabIndex = 8
        '
        'CheckBoxPais
        '
        Me.CheckBoxPais.Location = New System.Drawing.Point(24, 162)
        Me.CheckBoxPais.Name = "CheckBoxPais"
        Me.CheckBoxPais.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxPais.TabIndex = 9
        Me.CheckBoxPais.Text = "País"
        Me.CheckBoxPais.UseVisualStyleBackColor = True
        '
        'ComboBoxPais
        '
        Me.ComboBoxPais.Location = New System.Drawing.Point(140, 160)
        Me.ComboBoxPais.Name = "ComboBoxPais"
        Me.ComboBoxPais.Size = New System.Drawing.Size(300, 21)
        Me.ComboBoxPais.TabIndex = 10
        '
        'CheckBoxYacimiento
        '
        Me.CheckBoxYacimiento.Location = New System.Drawing.Point(24, 192)
        Me.CheckBoxYacimiento.Name = "CheckBoxYacimiento"
        Me.CheckBoxYacimiento.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxYacimiento.TabIndex = 11
        Me.CheckBoxYacimiento.Text = "Yacimiento"
        Me.CheckBoxYacimiento.UseVisualStyleBackColor = True
        '
        'TextYacimiento
        '
        Me.TextYacimiento.Location = New System.Drawing.Point(140, 190)
        Me.TextYacimiento.Name = "TextYacimiento"
        Me.TextYacimiento.Size = New System.Drawing.Size(300, 20)
        Me.TextYacimiento.TabIndex = 12
        '
        'ButtonFiltro
        '
        Me.ButtonFiltro.Location = New System.Drawing.Point(472, 40)
        Me.ButtonFiltro.Name = "ButtonFiltro"
        Me.ButtonFiltro.Size = New System.Drawing.Size(132, 47)
        Me.ButtonFiltro.TabIndex = 13
        Me.ButtonFiltro.Text = "Filtrar"
        Me.ButtonFiltro.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(472, 100)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 47)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Aplicar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ButtonCancel2
        '
        Me.ButtonCancel2.Location = New System.Drawing.Point(610, 100)
        Me.ButtonCancel2.Name = "ButtonCancel2"
        Me.ButtonCancel2.Size = New System.Drawing.Size(132, 47)
        Me.ButtonCancel2.TabIndex = 15
        Me.ButtonCancel2.Text = "Cancelar"
        Me.ButtonCancel2.UseVisualStyleBackColor = True
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.AutoSize = True
        Me.lblNumberObjects.Location = New System.Drawing.Point(472, 226)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.TabIndex = 16
        Me.lblNumberObjects.Text = "Número de yacimientos:"
        '
        'lblTotalObjects
        '
        Me.lblTotalObjects.AutoSize = True
        Me.lblTotalObjects.Location = New System.Drawing.Point(620, 226)
        Me.lblTotalObjects.Name = "lblTotalObjects"
        Me.lblTotalObjects.TabIndex = 17
        Me.lblTotalObjects.Text = "0"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Location = New System.Drawing.Point(24, 262)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(785, 176)
        Me.DataGridView1.TabIndex = 18
        '
        'FrmBuscarYacimiento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 450)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBoxMina)
        Me.Controls.Add(Me.TextMina)
        Me.Controls.Add(Me.CheckBoxLocalidad)
        Me.Controls.Add(Me.TextLocalidad)
        Me.Controls.Add(Me.CheckBoxMunicipio)
        Me.Controls.Add(Me.TextMunicipio)
        Me.Controls.Add(Me.CheckBoxRegion)
        Me.Controls.Add(Me.TextRegion)
        Me.Controls.Add(Me.CheckBoxPais)
        Me.Controls.Add(Me.ComboBoxPais)
        Me.Controls.Add(Me.CheckBoxYacimiento)
        Me.Controls.Add(Me.TextYacimiento)
        Me.Controls.Add(Me.ButtonFiltro)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonCancel2)
        Me.Controls.Add(Me.lblNumberObjects)
        Me.Controls.Add(Me.lblTotalObjects)
        Me.Controls.Add(Me.DataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "FrmBuscarYacimiento"
        Me.Text = "Buscar Yacimiento"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBoxMina As CheckBox
    Friend WithEvents TextMina As TextBox
    Friend WithEvents CheckBoxLocalidad As CheckBox
    Friend WithEvents TextLocalidad As TextBox
    Friend WithEvents CheckBoxMunicipio As CheckBox
    Friend WithEvents TextMunicipio As TextBox
    Friend WithEvents CheckBoxRegion As CheckBox
    Friend WithEvents TextRegion As TextBox
    Friend WithEvents CheckBoxPais As CheckBox
    Friend WithEvents ComboBoxPais As ComboBox
    Friend WithEvents CheckBoxYacimiento As CheckBox
    Friend WithEvents TextYacimiento As TextBox
    Friend WithEvents ButtonFiltro As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents ButtonCancel2 As Button
    Friend WithEvents lblNumberObjects As Label
    Friend WithEvents lblTotalObjects As Label
    Friend WithEvents DataGridView1 As DataGridView
End Class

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
        Me.CheckBoxLocalidad = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMunicipio = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRegion = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPais = New System.Windows.Forms.CheckBox()
        Me.CheckBoxYacimiento = New System.Windows.Forms.CheckBox()
        Me.ButtonFiltro = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ButtonCancel2 = New System.Windows.Forms.Button()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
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
        Me.CheckBoxMina.Location = New System.Drawing.Point(24, 40)
        Me.CheckBoxMina.Name = "CheckBoxMina"
        Me.CheckBoxMina.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxMina.TabIndex = 1
        Me.CheckBoxMina.Text = "Mina"
        Me.CheckBoxMina.UseVisualStyleBackColor = True
        '
        'CheckBoxLocalidad
        '
        Me.CheckBoxLocalidad.Location = New System.Drawing.Point(24, 70)
        Me.CheckBoxLocalidad.Name = "CheckBoxLocalidad"
        Me.CheckBoxLocalidad.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxLocalidad.TabIndex = 2
        Me.CheckBoxLocalidad.Text = "Localidad"
        Me.CheckBoxLocalidad.UseVisualStyleBackColor = True
        '
        'CheckBoxMunicipio
        '
        Me.CheckBoxMunicipio.Location = New System.Drawing.Point(24, 100)
        Me.CheckBoxMunicipio.Name = "CheckBoxMunicipio"
        Me.CheckBoxMunicipio.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxMunicipio.TabIndex = 3
        Me.CheckBoxMunicipio.Text = "Municipio"
        Me.CheckBoxMunicipio.UseVisualStyleBackColor = True
        '
        'CheckBoxRegion
        '
        Me.CheckBoxRegion.Location = New System.Drawing.Point(24, 130)
        Me.CheckBoxRegion.Name = "CheckBoxRegion"
        Me.CheckBoxRegion.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxRegion.TabIndex = 4
        Me.CheckBoxRegion.Text = "Región"
        Me.CheckBoxRegion.UseVisualStyleBackColor = True
        '
        'CheckBoxPais
        '
        Me.CheckBoxPais.Location = New System.Drawing.Point(24, 160)
        Me.CheckBoxPais.Name = "CheckBoxPais"
        Me.CheckBoxPais.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxPais.TabIndex = 5
        Me.CheckBoxPais.Text = "País"
        Me.CheckBoxPais.UseVisualStyleBackColor = True
        '
        'CheckBoxYacimiento
        '
        Me.CheckBoxYacimiento.Location = New System.Drawing.Point(24, 190)
        Me.CheckBoxYacimiento.Name = "CheckBoxYacimiento"
        Me.CheckBoxYacimiento.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxYacimiento.TabIndex = 6
        Me.CheckBoxYacimiento.Text = "Yacimiento"
        Me.CheckBoxYacimiento.UseVisualStyleBackColor = True
        '
        'ButtonFiltro
        '
        Me.ButtonFiltro.Location = New System.Drawing.Point(472, 177)
        Me.ButtonFiltro.Name = "ButtonFiltro"
        Me.ButtonFiltro.Size = New System.Drawing.Size(100, 40)
        Me.ButtonFiltro.TabIndex = 7
        Me.ButtonFiltro.Text = "Filtrar"
        Me.ButtonFiltro.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(580, 177)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 40)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Aplicar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ButtonCancel2
        '
        Me.ButtonCancel2.Location = New System.Drawing.Point(688, 177)
        Me.ButtonCancel2.Name = "ButtonCancel2"
        Me.ButtonCancel2.Size = New System.Drawing.Size(100, 40)
        Me.ButtonCancel2.TabIndex = 9
        Me.ButtonCancel2.Text = "Cancelar"
        Me.ButtonCancel2.UseVisualStyleBackColor = True
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.AutoSize = True
        Me.lblNumberObjects.Location = New System.Drawing.Point(600, 234)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.TabIndex = 10
        Me.lblNumberObjects.Text = "Número de yacimientos:"
        '
        'FrmBuscarYacimiento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 450)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBoxMina)
        Me.Controls.Add(Me.CheckBoxLocalidad)
        Me.Controls.Add(Me.CheckBoxMunicipio)
        Me.Controls.Add(Me.CheckBoxRegion)
        Me.Controls.Add(Me.CheckBoxPais)
        Me.Controls.Add(Me.CheckBoxYacimiento)
        Me.Controls.Add(Me.ButtonFiltro)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonCancel2)
        Me.Controls.Add(Me.lblNumberObjects)
        Me.Name = "FrmBuscarYacimiento"
        Me.Text = "Buscar Yacimiento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBoxMina As CheckBox
    Friend WithEvents CheckBoxLocalidad As CheckBox
    Friend WithEvents CheckBoxMunicipio As CheckBox
    Friend WithEvents CheckBoxRegion As CheckBox
    Friend WithEvents CheckBoxPais As CheckBox
    Friend WithEvents CheckBoxYacimiento As CheckBox
    Friend WithEvents ButtonFiltro As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents ButtonCancel2 As Button
    Friend WithEvents lblNumberObjects As Label
End Class

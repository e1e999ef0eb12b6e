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
        Me.labelNew = New System.Windows.Forms.Label()
        Me.labelEditar = New System.Windows.Forms.Label()
        Me.labelEliminar = New System.Windows.Forms.Label()
        Me.labelBuscar = New System.Windows.Forms.Label()
        Me.CheckBoxFilter = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'labelNew
        '
        Me.labelNew.AutoSize = True
        Me.labelNew.Location = New System.Drawing.Point(12, 12)
        Me.labelNew.Name = "labelNew"
        Me.labelNew.TabIndex = 0
        Me.labelNew.Text = "Nuevo"
        '
        'labelEditar
        '
        Me.labelEditar.AutoSize = True
        Me.labelEditar.Location = New System.Drawing.Point(72, 12)
        Me.labelEditar.Name = "labelEditar"
        Me.labelEditar.TabIndex = 1
        Me.labelEditar.Text = "Editar"
        '
        'labelEliminar
        '
        Me.labelEliminar.AutoSize = True
        Me.labelEliminar.Location = New System.Drawing.Point(132, 12)
        Me.labelEliminar.Name = "labelEliminar"
        Me.labelEliminar.TabIndex = 2
        Me.labelEliminar.Text = "Eliminar"
        '
        'labelBuscar
        '
        Me.labelBuscar.AutoSize = True
        Me.labelBuscar.Location = New System.Drawing.Point(202, 12)
        Me.labelBuscar.Name = "labelBuscar"
        Me.labelBuscar.TabIndex = 3
        Me.labelBuscar.Text = "Buscar"
        '
        'CheckBoxFilter
        '
        Me.CheckBoxFilter.Visible = False
        Me.CheckBoxFilter.Location = New System.Drawing.Point(262, 10)
        Me.CheckBoxFilter.Name = "CheckBoxFilter"
        Me.CheckBoxFilter.Size = New System.Drawing.Size(80, 17)
        Me.CheckBoxFilter.TabIndex = 4
        Me.CheckBoxFilter.Text = "Filtro"
        Me.CheckBoxFilter.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(352, 12)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Exportar Yacimientos"
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.AutoSize = True
        Me.lblNumberObjects.Location = New System.Drawing.Point(12, 600)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.TabIndex = 6
        Me.lblNumberObjects.Text = "Número de localidades:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(420, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Ficha Yacimiento"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(420, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Nº"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(420, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Mina"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(420, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Localidad"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(420, 170)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Municipio"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(420, 200)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Provincia"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(420, 230)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Región"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(420, 260)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "País"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(420, 290)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Mineralogía"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(420, 360)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Notas"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(420, 430)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "Latitud / Longitud:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(720, 50)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "Información asociada al yacimiento"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(720, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Foto"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(720, 330)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "Notas"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(720, 460)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Pdf asociados:"
        '
        'FrmYacimientos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.labelNew)
        Me.Controls.Add(Me.labelEditar)
        Me.Controls.Add(Me.labelEliminar)
        Me.Controls.Add(Me.labelBuscar)
        Me.Controls.Add(Me.CheckBoxFilter)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.lblNumberObjects)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label13)
        Me.Name = "FrmYacimientos"
        Me.Text = "Yacimientos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents labelNew As Label
    Friend WithEvents labelEditar As Label
    Friend WithEvents labelEliminar As Label
    Friend WithEvents labelBuscar As Label
    Friend WithEvents CheckBoxFilter As CheckBox
    Friend WithEvents Label30 As Label
    Friend WithEvents lblNumberObjects As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label13 As Label
End Class

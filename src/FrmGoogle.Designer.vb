<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGoogle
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
        Me.LabelFicha = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBoxPais = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRegion = New System.Windows.Forms.CheckBox()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelFicha
        '
        Me.LabelFicha.AutoSize = True
        Me.LabelFicha.Location = New System.Drawing.Point(12, 12)
        Me.LabelFicha.Name = "LabelFicha"
        Me.LabelFicha.TabIndex = 0
        Me.LabelFicha.Text = "Filtrar por:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Todos"
        '
        'CheckBoxPais
        '
        Me.CheckBoxPais.Location = New System.Drawing.Point(12, 70)
        Me.CheckBoxPais.Name = "CheckBoxPais"
        Me.CheckBoxPais.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxPais.TabIndex = 2
        Me.CheckBoxPais.Text = "Pais:"
        Me.CheckBoxPais.UseVisualStyleBackColor = True
        '
        'CheckBoxRegion
        '
        Me.CheckBoxRegion.Location = New System.Drawing.Point(12, 100)
        Me.CheckBoxRegion.Name = "CheckBoxRegion"
        Me.CheckBoxRegion.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxRegion.TabIndex = 3
        Me.CheckBoxRegion.Text = "Región"
        Me.CheckBoxRegion.UseVisualStyleBackColor = True
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.AutoSize = True
        Me.lblNumberObjects.Location = New System.Drawing.Point(12, 460)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.TabIndex = 4
        Me.lblNumberObjects.Text = "Nº de yacimientos:"
        '
        'FrmGoogle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.LabelFicha)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBoxPais)
        Me.Controls.Add(Me.CheckBoxRegion)
        Me.Controls.Add(Me.lblNumberObjects)
        Me.Name = "FrmGoogle"
        Me.Text = "Visualizador de Yacimientos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelFicha As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBoxPais As CheckBox
    Friend WithEvents CheckBoxRegion As CheckBox
    Friend WithEvents lblNumberObjects As Label
End Class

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
        Me.ComboBoxPais = New System.Windows.Forms.ComboBox()
        Me.CheckBoxRegion = New System.Windows.Forms.CheckBox()
        Me.ComboBoxRegion = New System.Windows.Forms.ComboBox()
        Me.TextLink = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.lblTotalObjects = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelFicha
        '
        Me.LabelFicha.AutoSize = True
        Me.LabelFicha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFicha.Location = New System.Drawing.Point(12, 12)
        Me.LabelFicha.Name = "LabelFicha"
        Me.LabelFicha.TabIndex = 0
        Me.LabelFicha.Text = "Filtrar por:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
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
        'ComboBoxPais
        '
        Me.ComboBoxPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPais.Location = New System.Drawing.Point(120, 68)
        Me.ComboBoxPais.Name = "ComboBoxPais"
        Me.ComboBoxPais.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxPais.TabIndex = 3
        '
        'CheckBoxRegion
        '
        Me.CheckBoxRegion.Location = New System.Drawing.Point(12, 100)
        Me.CheckBoxRegion.Name = "CheckBoxRegion"
        Me.CheckBoxRegion.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxRegion.TabIndex = 4
        Me.CheckBoxRegion.Text = "Región"
        Me.CheckBoxRegion.UseVisualStyleBackColor = True
        '
        'ComboBoxRegion
        '
        Me.ComboBoxRegion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRegion.Location = New System.Drawing.Point(120, 98)
        Me.ComboBoxRegion.Name = "ComboBoxRegion"
        Me.ComboBoxRegion.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxRegion.TabIndex = 5
        '
        'TextLink
        '
        Me.TextLink.ReadOnly = True
        Me.TextLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextLink.ForeColor = System.Drawing.Color.Blue
        Me.TextLink.Location = New System.Drawing.Point(340, 98)
        Me.TextLink.Name = "TextLink"
        Me.TextLink.Size = New System.Drawing.Size(448, 20)
        Me.TextLink.TabIndex = 6
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Location = New System.Drawing.Point(12, 130)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(776, 320)
        Me.DataGridView1.TabIndex = 7
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.AutoSize = True
        Me.lblNumberObjects.Location = New System.Drawing.Point(12, 465)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.TabIndex = 8
        Me.lblNumberObjects.Text = "Nº de yacimientos:"
        '
        'lblTotalObjects
        '
        Me.lblTotalObjects.AutoSize = True
        Me.lblTotalObjects.Location = New System.Drawing.Point(140, 465)
        Me.lblTotalObjects.Name = "lblTotalObjects"
        Me.lblTotalObjects.TabIndex = 9
        Me.lblTotalObjects.Text = "0"
        '
        'FrmGoogle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 490)
        Me.Controls.Add(Me.LabelFicha)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBoxPais)
        Me.Controls.Add(Me.ComboBoxPais)
        Me.Controls.Add(Me.CheckBoxRegion)
        Me.Controls.Add(Me.ComboBoxRegion)
        Me.Controls.Add(Me.TextLink)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.lblNumberObjects)
        Me.Controls.Add(Me.lblTotalObjects)
        Me.Name = "FrmGoogle"
        Me.Text = "Visualizador de Yacimientos"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelFicha As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBoxPais As CheckBox
    Friend WithEvents ComboBoxPais As ComboBox
    Friend WithEvents CheckBoxRegion As CheckBox
    Friend WithEvents ComboBoxRegion As ComboBox
    Friend WithEvents TextLink As TextBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents lblNumberObjects As Label
    Friend WithEvents lblTotalObjects As Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBuscarGlosario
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
        Me.CheckBoxEspecie = New System.Windows.Forms.CheckBox()
        Me.TextEspecie = New System.Windows.Forms.TextBox()
        Me.CheckBoxFormula = New System.Windows.Forms.CheckBox()
        Me.TextFormula = New System.Windows.Forms.TextBox()
        Me.CheckBoxSistema = New System.Windows.Forms.CheckBox()
        Me.TextSistema = New System.Windows.Forms.TextBox()
        Me.CheckBoxClase = New System.Windows.Forms.CheckBox()
        Me.TextClase = New System.Windows.Forms.TextBox()
        Me.CheckBoxSubclase = New System.Windows.Forms.CheckBox()
        Me.TextSubclase = New System.Windows.Forms.TextBox()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.lblTotalObjects = New System.Windows.Forms.Label()
        Me.ButtonFiltro = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ButtonCancel2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Filtrar por :"
        '
        'CheckBoxEspecie
        '
        Me.CheckBoxEspecie.AutoSize = True
        Me.CheckBoxEspecie.Location = New System.Drawing.Point(12, 41)
        Me.CheckBoxEspecie.Name = "CheckBoxEspecie"
        Me.CheckBoxEspecie.TabIndex = 1
        Me.CheckBoxEspecie.Text = "Especie"
        '
        'TextEspecie
        '
        Me.TextEspecie.Location = New System.Drawing.Point(150, 40)
        Me.TextEspecie.Name = "TextEspecie"
        Me.TextEspecie.Size = New System.Drawing.Size(200, 20)
        Me.TextEspecie.TabIndex = 2
        Me.TextEspecie.Visible = False
        '
        'CheckBoxFormula
        '
        Me.CheckBoxFormula.AutoSize = True
        Me.CheckBoxFormula.Location = New System.Drawing.Point(12, 69)
        Me.CheckBoxFormula.Name = "CheckBoxFormula"
        Me.CheckBoxFormula.TabIndex = 3
        Me.CheckBoxFormula.Text = "Fórmula"
        '
        'TextFormula
        '
        Me.TextFormula.Location = New System.Drawing.Point(150, 68)
        Me.TextFormula.Name = "TextFormula"
        Me.TextFormula.Size = New System.Drawing.Size(200, 20)
        Me.TextFormula.TabIndex = 4
        Me.TextFormula.Visible = False
        '
        'CheckBoxSistema
        '
        Me.CheckBoxSistema.AutoSize = True
        Me.CheckBoxSistema.Location = New System.Drawing.Point(12, 97)
        Me.CheckBoxSistema.Name = "CheckBoxSistema"
        Me.CheckBoxSistema.TabIndex = 5
        Me.CheckBoxSistema.Text = "Sistema"
        '
        'TextSistema
        '
        Me.TextSistema.Location = New System.Drawing.Point(150, 96)
        Me.TextSistema.Name = "TextSistema"
        Me.TextSistema.Size = New System.Drawing.Size(200, 20)
        Me.TextSistema.TabIndex = 6
        Me.TextSistema.Visible = False
        '
        'CheckBoxClase
        '
        Me.CheckBoxClase.AutoSize = True
        Me.CheckBoxClase.Location = New System.Drawing.Point(12, 125)
        Me.CheckBoxClase.Name = "CheckBoxClase"
        Me.CheckBoxClase.TabIndex = 7
        Me.CheckBoxClase.Text = "Clase"
        '
        'TextClase
        '
        Me.TextClase.Location = New System.Drawing.Point(150, 124)
        Me.TextClase.Name = "TextClase"
        Me.TextClase.Size = New System.Drawing.Size(200, 20)
        Me.TextClase.TabIndex = 8
        Me.TextClase.Visible = False
        '
        'CheckBoxSubclase
        '
        Me.CheckBoxSubclase.AutoSize = True
        Me.CheckBoxSubclase.Location = New System.Drawing.Point(12, 153)
        Me.CheckBoxSubclase.Name = "CheckBoxSubclase"
        Me.CheckBoxSubclase.TabIndex = 9
        Me.CheckBoxSubclase.Text = "Subclase"
        '
        'TextSubclase
        '
        Me.TextSubclase.Location = New System.Drawing.Point(150, 152)
        Me.TextSubclase.Name = "TextSubclase"
        Me.TextSubclase.Size = New System.Drawing.Size(200, 20)
        Me.TextSubclase.TabIndex = 10
        Me.TextSubclase.Visible = False
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.AutoSize = True
        Me.lblNumberObjects.Location = New System.Drawing.Point(12, 190)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.TabIndex = 11
        Me.lblNumberObjects.Text = "Número de especies:"
        '
        'lblTotalObjects
        '
        Me.lblTotalObjects.AutoSize = True
        Me.lblTotalObjects.Location = New System.Drawing.Point(170, 190)
        Me.lblTotalObjects.Name = "lblTotalObjects"
        Me.lblTotalObjects.TabIndex = 12
        Me.lblTotalObjects.Text = "0"
        '
        'ButtonFiltro
        '
        Me.ButtonFiltro.Location = New System.Drawing.Point(12, 220)
        Me.ButtonFiltro.Name = "ButtonFiltro"
        Me.ButtonFiltro.Size = New System.Drawing.Size(100, 30)
        Me.ButtonFiltro.TabIndex = 13
        Me.ButtonFiltro.Text = "Filtrar"
        Me.ButtonFiltro.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(131, 220)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 30)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Aplicar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ButtonCancel2
        '
        Me.ButtonCancel2.Location = New System.Drawing.Point(250, 220)
        Me.ButtonCancel2.Name = "ButtonCancel2"
        Me.ButtonCancel2.Size = New System.Drawing.Size(100, 30)
        Me.ButtonCancel2.TabIndex = 15
        Me.ButtonCancel2.Text = "Cancelar"
        Me.ButtonCancel2.UseVisualStyleBackColor = True
        '
        'FrmBuscarGlosario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(362, 262)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBoxEspecie)
        Me.Controls.Add(Me.TextEspecie)
        Me.Controls.Add(Me.CheckBoxFormula)
        Me.Controls.Add(Me.TextFormula)
        Me.Controls.Add(Me.CheckBoxSistema)
        Me.Controls.Add(Me.TextSistema)
        Me.Controls.Add(Me.CheckBoxClase)
        Me.Controls.Add(Me.TextClase)
        Me.Controls.Add(Me.CheckBoxSubclase)
        Me.Controls.Add(Me.TextSubclase)
        Me.Controls.Add(Me.lblNumberObjects)
        Me.Controls.Add(Me.lblTotalObjects)
        Me.Controls.Add(Me.ButtonFiltro)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonCancel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmBuscarGlosario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Buscar especie"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxEspecie As System.Windows.Forms.CheckBox
    Friend WithEvents TextEspecie As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFormula As System.Windows.Forms.CheckBox
    Friend WithEvents TextFormula As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxSistema As System.Windows.Forms.CheckBox
    Friend WithEvents TextSistema As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxClase As System.Windows.Forms.CheckBox
    Friend WithEvents TextClase As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxSubclase As System.Windows.Forms.CheckBox
    Friend WithEvents TextSubclase As System.Windows.Forms.TextBox
    Friend WithEvents lblNumberObjects As System.Windows.Forms.Label
    Friend WithEvents lblTotalObjects As System.Windows.Forms.Label
    Friend WithEvents ButtonFiltro As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel2 As System.Windows.Forms.Button
End Class

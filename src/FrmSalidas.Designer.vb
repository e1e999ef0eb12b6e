<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalidas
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
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.BtnAddObject = New System.Windows.Forms.Button()
        Me.labelNew = New System.Windows.Forms.Label()
        Me.BtnModifyObject = New System.Windows.Forms.Button()
        Me.labelEditar = New System.Windows.Forms.Label()
        Me.BtnDeleteObject = New System.Windows.Forms.Button()
        Me.labelEliminar = New System.Windows.Forms.Label()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.lblTotalObjects = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextNumero = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextFecha = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextSalida = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextCompañeros = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextMinerales = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextNotas1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextNotas2 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewFotos = New System.Windows.Forms.DataGridView()
        Me.PictureBoxFoto = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RichTextBoxFotoNotas = New System.Windows.Forms.RichTextBox()
        Me.panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridViewFotos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel1.Controls.Add(Me.BtnAddObject)
        Me.panel1.Controls.Add(Me.labelNew)
        Me.panel1.Controls.Add(Me.BtnModifyObject)
        Me.panel1.Controls.Add(Me.labelEditar)
        Me.panel1.Controls.Add(Me.BtnDeleteObject)
        Me.panel1.Controls.Add(Me.labelEliminar)
        Me.panel1.Controls.Add(Me.lblNumberObjects)
        Me.panel1.Controls.Add(Me.lblTotalObjects)
        Me.panel1.Location = New System.Drawing.Point(10, 10)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(79, 530)
        Me.panel1.TabIndex = 0
        '
        'BtnAddObject
        '
        Me.BtnAddObject.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnAddObject.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAddObject.Location = New System.Drawing.Point(11, 6)
        Me.BtnAddObject.Name = "BtnAddObject"
        Me.BtnAddObject.Size = New System.Drawing.Size(55, 60)
        Me.BtnAddObject.TabIndex = 0
        Me.BtnAddObject.Text = "+"
        Me.BtnAddObject.UseVisualStyleBackColor = False
        '
        'labelNew
        '
        Me.labelNew.AutoSize = True
        Me.labelNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelNew.ForeColor = System.Drawing.Color.White
        Me.labelNew.Location = New System.Drawing.Point(14, 69)
        Me.labelNew.Name = "labelNew"
        Me.labelNew.Size = New System.Drawing.Size(44, 13)
        Me.labelNew.TabIndex = 1
        Me.labelNew.Text = "Nuevo"
        '
        'BtnModifyObject
        '
        Me.BtnModifyObject.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnModifyObject.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnModifyObject.Location = New System.Drawing.Point(11, 93)
        Me.BtnModifyObject.Name = "BtnModifyObject"
        Me.BtnModifyObject.Size = New System.Drawing.Size(55, 60)
        Me.BtnModifyObject.TabIndex = 2
        Me.BtnModifyObject.Text = "..."
        Me.BtnModifyObject.UseVisualStyleBackColor = False
        '
        'labelEditar
        '
        Me.labelEditar.AutoSize = True
        Me.labelEditar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelEditar.ForeColor = System.Drawing.Color.White
        Me.labelEditar.Location = New System.Drawing.Point(17, 156)
        Me.labelEditar.Name = "labelEditar"
        Me.labelEditar.Size = New System.Drawing.Size(40, 13)
        Me.labelEditar.TabIndex = 3
        Me.labelEditar.Text = "Editar"
        '
        'BtnDeleteObject
        '
        Me.BtnDeleteObject.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnDeleteObject.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDeleteObject.Location = New System.Drawing.Point(11, 180)
        Me.BtnDeleteObject.Name = "BtnDeleteObject"
        Me.BtnDeleteObject.Size = New System.Drawing.Size(55, 60)
        Me.BtnDeleteObject.TabIndex = 4
        Me.BtnDeleteObject.Text = "-"
        Me.BtnDeleteObject.UseVisualStyleBackColor = False
        '
        'labelEliminar
        '
        Me.labelEliminar.AutoSize = True
        Me.labelEliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelEliminar.ForeColor = System.Drawing.Color.White
        Me.labelEliminar.Location = New System.Drawing.Point(13, 243)
        Me.labelEliminar.Name = "labelEliminar"
        Me.labelEliminar.Size = New System.Drawing.Size(51, 13)
        Me.labelEliminar.TabIndex = 5
        Me.labelEliminar.Text = "Eliminar"
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberObjects.ForeColor = System.Drawing.Color.White
        Me.lblNumberObjects.Location = New System.Drawing.Point(4, 476)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.Size = New System.Drawing.Size(67, 32)
        Me.lblNumberObjects.TabIndex = 6
        Me.lblNumberObjects.Text = "Número de salidas:"
        Me.lblNumberObjects.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalObjects
        '
        Me.lblTotalObjects.BackColor = System.Drawing.Color.AliceBlue
        Me.lblTotalObjects.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalObjects.ForeColor = System.Drawing.Color.Red
        Me.lblTotalObjects.Location = New System.Drawing.Point(5, 509)
        Me.lblTotalObjects.Name = "lblTotalObjects"
        Me.lblTotalObjects.Size = New System.Drawing.Size(65, 16)
        Me.lblTotalObjects.TabIndex = 7
        Me.lblTotalObjects.Text = "0"
        Me.lblTotalObjects.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(100, 10)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(360, 530)
        Me.DataGridView1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TextNumero)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextFecha)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TextSalida)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.TextCompañeros)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextMinerales)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextNotas1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TextNotas2)
        Me.GroupBox1.Location = New System.Drawing.Point(470, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 535)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DarkRed
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(310, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ficha Salida"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Nº"
        '
        'TextNumero
        '
        Me.TextNumero.Location = New System.Drawing.Point(110, 47)
        Me.TextNumero.Name = "TextNumero"
        Me.TextNumero.ReadOnly = True
        Me.TextNumero.Size = New System.Drawing.Size(80, 20)
        Me.TextNumero.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Fecha"
        '
        'TextFecha
        '
        Me.TextFecha.Location = New System.Drawing.Point(110, 77)
        Me.TextFecha.Name = "TextFecha"
        Me.TextFecha.ReadOnly = True
        Me.TextFecha.Size = New System.Drawing.Size(120, 20)
        Me.TextFecha.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 110)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Salida"
        '
        'TextSalida
        '
        Me.TextSalida.Location = New System.Drawing.Point(110, 107)
        Me.TextSalida.Name = "TextSalida"
        Me.TextSalida.ReadOnly = True
        Me.TextSalida.Size = New System.Drawing.Size(210, 20)
        Me.TextSalida.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 140)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 13)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "Compañeros"
        '
        'TextCompañeros
        '
        Me.TextCompañeros.Location = New System.Drawing.Point(110, 137)
        Me.TextCompañeros.Multiline = True
        Me.TextCompañeros.Name = "TextCompañeros"
        Me.TextCompañeros.ReadOnly = True
        Me.TextCompañeros.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextCompañeros.Size = New System.Drawing.Size(210, 40)
        Me.TextCompañeros.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 190)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Minerales"
        '
        'TextMinerales
        '
        Me.TextMinerales.Location = New System.Drawing.Point(110, 187)
        Me.TextMinerales.Multiline = True
        Me.TextMinerales.Name = "TextMinerales"
        Me.TextMinerales.ReadOnly = True
        Me.TextMinerales.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextMinerales.Size = New System.Drawing.Size(210, 80)
        Me.TextMinerales.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 280)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Notas I"
        '
        'TextNotas1
        '
        Me.TextNotas1.Location = New System.Drawing.Point(110, 277)
        Me.TextNotas1.Multiline = True
        Me.TextNotas1.Name = "TextNotas1"
        Me.TextNotas1.ReadOnly = True
        Me.TextNotas1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextNotas1.Size = New System.Drawing.Size(210, 110)
        Me.TextNotas1.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 400)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Notas II"
        '
        'TextNotas2
        '
        Me.TextNotas2.Location = New System.Drawing.Point(110, 397)
        Me.TextNotas2.Multiline = True
        Me.TextNotas2.Name = "TextNotas2"
        Me.TextNotas2.ReadOnly = True
        Me.TextNotas2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextNotas2.Size = New System.Drawing.Size(210, 125)
        Me.TextNotas2.TabIndex = 14
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.DataGridViewFotos)
        Me.GroupBox2.Controls.Add(Me.PictureBoxFoto)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.RichTextBoxFotoNotas)
        Me.GroupBox2.Location = New System.Drawing.Point(810, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(280, 535)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'DataGridViewFotos
        '
        Me.DataGridViewFotos.AllowUserToAddRows = False
        Me.DataGridViewFotos.AllowUserToDeleteRows = False
        Me.DataGridViewFotos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewFotos.Location = New System.Drawing.Point(10, 15)
        Me.DataGridViewFotos.MultiSelect = False
        Me.DataGridViewFotos.Name = "DataGridViewFotos"
        Me.DataGridViewFotos.ReadOnly = True
        Me.DataGridViewFotos.RowHeadersVisible = False
        Me.DataGridViewFotos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewFotos.Size = New System.Drawing.Size(260, 150)
        Me.DataGridViewFotos.TabIndex = 0
        '
        'PictureBoxFoto
        '
        Me.PictureBoxFoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFoto.Location = New System.Drawing.Point(10, 175)
        Me.PictureBoxFoto.Name = "PictureBoxFoto"
        Me.PictureBoxFoto.Size = New System.Drawing.Size(260, 200)
        Me.PictureBoxFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxFoto.TabIndex = 1
        Me.PictureBoxFoto.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 385)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Notas"
        '
        'RichTextBoxFotoNotas
        '
        Me.RichTextBoxFotoNotas.Location = New System.Drawing.Point(10, 405)
        Me.RichTextBoxFotoNotas.Name = "RichTextBoxFotoNotas"
        Me.RichTextBoxFotoNotas.ReadOnly = True
        Me.RichTextBoxFotoNotas.Size = New System.Drawing.Size(260, 120)
        Me.RichTextBoxFotoNotas.TabIndex = 3
        Me.RichTextBoxFotoNotas.Text = ""
        '
        'FrmSalidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1100, 550)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.panel1)
        Me.Name = "FrmSalidas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agenda de excursiones"
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridViewFotos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnAddObject As System.Windows.Forms.Button
    Public WithEvents labelNew As System.Windows.Forms.Label
    Friend WithEvents BtnModifyObject As System.Windows.Forms.Button
    Public WithEvents labelEditar As System.Windows.Forms.Label
    Friend WithEvents BtnDeleteObject As System.Windows.Forms.Button
    Public WithEvents labelEliminar As System.Windows.Forms.Label
    Public WithEvents lblNumberObjects As System.Windows.Forms.Label
    Friend WithEvents lblTotalObjects As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextNumero As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextFecha As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextSalida As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextCompañeros As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextMinerales As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextNotas1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextNotas2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewFotos As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBoxFoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents RichTextBoxFotoNotas As System.Windows.Forms.RichTextBox
End Class

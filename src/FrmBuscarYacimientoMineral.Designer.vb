<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBuscarYacimientoMineral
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBuscarYacimientoMineral))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.lblTotalObjects = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonCancel2 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextYacimiento = New System.Windows.Forms.TextBox()
        Me.TextRegion = New System.Windows.Forms.TextBox()
        Me.CheckBoxYacimiento = New System.Windows.Forms.CheckBox()
        Me.TextMunicipio = New System.Windows.Forms.TextBox()
        Me.ComboBoxPais = New System.Windows.Forms.ComboBox()
        Me.CheckBoxPais = New System.Windows.Forms.CheckBox()
        Me.TextMina = New System.Windows.Forms.TextBox()
        Me.TextLocalidad = New System.Windows.Forms.TextBox()
        Me.CheckBoxMunicipio = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMina = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRegion = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLocalidad = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextYacimientoMineral = New System.Windows.Forms.TextBox()
        Me.TextPais = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(472, 177)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 47)
        Me.Button1.TabIndex = 97
        Me.Button1.Text = "Seleccionar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblNumberObjects.BackColor = System.Drawing.Color.Transparent
        Me.lblNumberObjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberObjects.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblNumberObjects.Location = New System.Drawing.Point(626, 226)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.Size = New System.Drawing.Size(112, 32)
        Me.lblNumberObjects.TabIndex = 96
        Me.lblNumberObjects.Text = "Número de yacimientos:"
        Me.lblNumberObjects.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalObjects
        '
        Me.lblTotalObjects.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalObjects.BackColor = System.Drawing.Color.AliceBlue
        Me.lblTotalObjects.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalObjects.ForeColor = System.Drawing.Color.Red
        Me.lblTotalObjects.Location = New System.Drawing.Point(744, 234)
        Me.lblTotalObjects.Name = "lblTotalObjects"
        Me.lblTotalObjects.Size = New System.Drawing.Size(65, 16)
        Me.lblTotalObjects.TabIndex = 95
        Me.lblTotalObjects.Text = "0"
        Me.lblTotalObjects.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(24, 262)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(785, 176)
        Me.DataGridView1.TabIndex = 93
        '
        'ButtonCancel2
        '
        Me.ButtonCancel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel2.Image = CType(resources.GetObject("ButtonCancel2.Image"), System.Drawing.Image)
        Me.ButtonCancel2.Location = New System.Drawing.Point(610, 177)
        Me.ButtonCancel2.Name = "ButtonCancel2"
        Me.ButtonCancel2.Size = New System.Drawing.Size(132, 47)
        Me.ButtonCancel2.TabIndex = 92
        Me.ButtonCancel2.Text = "Cancelar"
        Me.ButtonCancel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonCancel2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ButtonCancel2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TextYacimiento)
        Me.Panel2.Controls.Add(Me.TextRegion)
        Me.Panel2.Controls.Add(Me.CheckBoxYacimiento)
        Me.Panel2.Controls.Add(Me.TextMunicipio)
        Me.Panel2.Controls.Add(Me.ComboBoxPais)
        Me.Panel2.Controls.Add(Me.CheckBoxPais)
        Me.Panel2.Controls.Add(Me.TextMina)
        Me.Panel2.Controls.Add(Me.TextLocalidad)
        Me.Panel2.Controls.Add(Me.CheckBoxMunicipio)
        Me.Panel2.Controls.Add(Me.CheckBoxMina)
        Me.Panel2.Controls.Add(Me.CheckBoxRegion)
        Me.Panel2.Controls.Add(Me.CheckBoxLocalidad)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(24, 36)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(371, 200)
        Me.Panel2.TabIndex = 91
        '
        'TextYacimiento
        '
        Me.TextYacimiento.AcceptsReturn = True
        Me.TextYacimiento.BackColor = System.Drawing.Color.White
        Me.TextYacimiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextYacimiento.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextYacimiento.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextYacimiento.Location = New System.Drawing.Point(135, 153)
        Me.TextYacimiento.Name = "TextYacimiento"
        Me.TextYacimiento.Size = New System.Drawing.Size(202, 24)
        Me.TextYacimiento.TabIndex = 65
        Me.TextYacimiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextYacimiento.Visible = False
        '
        'TextRegion
        '
        Me.TextRegion.AcceptsReturn = True
        Me.TextRegion.BackColor = System.Drawing.Color.White
        Me.TextRegion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextRegion.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextRegion.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextRegion.Location = New System.Drawing.Point(135, 98)
        Me.TextRegion.Name = "TextRegion"
        Me.TextRegion.Size = New System.Drawing.Size(202, 24)
        Me.TextRegion.TabIndex = 64
        Me.TextRegion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextRegion.Visible = False
        '
        'CheckBoxYacimiento
        '
        Me.CheckBoxYacimiento.AutoSize = True
        Me.CheckBoxYacimiento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxYacimiento.Location = New System.Drawing.Point(33, 155)
        Me.CheckBoxYacimiento.Name = "CheckBoxYacimiento"
        Me.CheckBoxYacimiento.Size = New System.Drawing.Size(88, 19)
        Me.CheckBoxYacimiento.TabIndex = 63
        Me.CheckBoxYacimiento.Text = "Yacimiento"
        Me.CheckBoxYacimiento.UseVisualStyleBackColor = True
        '
        'TextMunicipio
        '
        Me.TextMunicipio.AcceptsReturn = True
        Me.TextMunicipio.BackColor = System.Drawing.Color.White
        Me.TextMunicipio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextMunicipio.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMunicipio.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextMunicipio.Location = New System.Drawing.Point(135, 70)
        Me.TextMunicipio.Name = "TextMunicipio"
        Me.TextMunicipio.Size = New System.Drawing.Size(202, 24)
        Me.TextMunicipio.TabIndex = 62
        Me.TextMunicipio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextMunicipio.Visible = False
        '
        'ComboBoxPais
        '
        Me.ComboBoxPais.BackColor = System.Drawing.Color.White
        Me.ComboBoxPais.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPais.ForeColor = System.Drawing.Color.DarkBlue
        Me.ComboBoxPais.FormattingEnabled = True
        Me.ComboBoxPais.Location = New System.Drawing.Point(135, 125)
        Me.ComboBoxPais.Name = "ComboBoxPais"
        Me.ComboBoxPais.Size = New System.Drawing.Size(202, 24)
        Me.ComboBoxPais.TabIndex = 9
        Me.ComboBoxPais.Visible = False
        '
        'CheckBoxPais
        '
        Me.CheckBoxPais.AutoSize = True
        Me.CheckBoxPais.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxPais.Location = New System.Drawing.Point(33, 128)
        Me.CheckBoxPais.Name = "CheckBoxPais"
        Me.CheckBoxPais.Size = New System.Drawing.Size(51, 19)
        Me.CheckBoxPais.TabIndex = 52
        Me.CheckBoxPais.Text = "País"
        Me.CheckBoxPais.UseVisualStyleBackColor = True
        '
        'TextMina
        '
        Me.TextMina.AcceptsReturn = True
        Me.TextMina.BackColor = System.Drawing.Color.White
        Me.TextMina.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextMina.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMina.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextMina.Location = New System.Drawing.Point(135, 16)
        Me.TextMina.Name = "TextMina"
        Me.TextMina.Size = New System.Drawing.Size(202, 24)
        Me.TextMina.TabIndex = 61
        Me.TextMina.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextMina.Visible = False
        '
        'TextLocalidad
        '
        Me.TextLocalidad.AcceptsReturn = True
        Me.TextLocalidad.BackColor = System.Drawing.Color.White
        Me.TextLocalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextLocalidad.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLocalidad.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextLocalidad.Location = New System.Drawing.Point(135, 43)
        Me.TextLocalidad.Name = "TextLocalidad"
        Me.TextLocalidad.Size = New System.Drawing.Size(202, 24)
        Me.TextLocalidad.TabIndex = 3
        Me.TextLocalidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextLocalidad.Visible = False
        '
        'CheckBoxMunicipio
        '
        Me.CheckBoxMunicipio.AutoSize = True
        Me.CheckBoxMunicipio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMunicipio.Location = New System.Drawing.Point(33, 74)
        Me.CheckBoxMunicipio.Name = "CheckBoxMunicipio"
        Me.CheckBoxMunicipio.Size = New System.Drawing.Size(80, 19)
        Me.CheckBoxMunicipio.TabIndex = 3
        Me.CheckBoxMunicipio.Text = "Municipio"
        Me.CheckBoxMunicipio.UseVisualStyleBackColor = True
        '
        'CheckBoxMina
        '
        Me.CheckBoxMina.AutoSize = True
        Me.CheckBoxMina.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMina.Location = New System.Drawing.Point(33, 19)
        Me.CheckBoxMina.Name = "CheckBoxMina"
        Me.CheckBoxMina.Size = New System.Drawing.Size(53, 19)
        Me.CheckBoxMina.TabIndex = 0
        Me.CheckBoxMina.Text = "Mina"
        Me.CheckBoxMina.UseVisualStyleBackColor = True
        '
        'CheckBoxRegion
        '
        Me.CheckBoxRegion.AutoSize = True
        Me.CheckBoxRegion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxRegion.Location = New System.Drawing.Point(33, 101)
        Me.CheckBoxRegion.Name = "CheckBoxRegion"
        Me.CheckBoxRegion.Size = New System.Drawing.Size(65, 19)
        Me.CheckBoxRegion.TabIndex = 2
        Me.CheckBoxRegion.Text = "Región"
        Me.CheckBoxRegion.UseVisualStyleBackColor = True
        '
        'CheckBoxLocalidad
        '
        Me.CheckBoxLocalidad.AutoSize = True
        Me.CheckBoxLocalidad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxLocalidad.Location = New System.Drawing.Point(33, 46)
        Me.CheckBoxLocalidad.Name = "CheckBoxLocalidad"
        Me.CheckBoxLocalidad.Size = New System.Drawing.Size(81, 19)
        Me.CheckBoxLocalidad.TabIndex = 1
        Me.CheckBoxLocalidad.Text = "Localidad"
        Me.CheckBoxLocalidad.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.DarkGreen
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(37, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 16)
        Me.Label1.TabIndex = 90
        Me.Label1.Text = "Filtrar por :"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.DarkGreen
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(24, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(371, 26)
        Me.PictureBox1.TabIndex = 89
        Me.PictureBox1.TabStop = False
        '
        'TextYacimientoMineral
        '
        Me.TextYacimientoMineral.BackColor = System.Drawing.Color.White
        Me.TextYacimientoMineral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextYacimientoMineral.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextYacimientoMineral.Location = New System.Drawing.Point(430, 68)
        Me.TextYacimientoMineral.Multiline = True
        Me.TextYacimientoMineral.Name = "TextYacimientoMineral"
        Me.TextYacimientoMineral.ReadOnly = True
        Me.TextYacimientoMineral.Size = New System.Drawing.Size(354, 52)
        Me.TextYacimientoMineral.TabIndex = 98
        Me.TextYacimientoMineral.TabStop = False
        Me.TextYacimientoMineral.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextPais
        '
        Me.TextPais.BackColor = System.Drawing.Color.White
        Me.TextPais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextPais.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextPais.Location = New System.Drawing.Point(472, 135)
        Me.TextPais.Name = "TextPais"
        Me.TextPais.ReadOnly = True
        Me.TextPais.Size = New System.Drawing.Size(266, 25)
        Me.TextPais.TabIndex = 99
        Me.TextPais.TabStop = False
        Me.TextPais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FrmBuscarYacimientoMineral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 450)
        Me.Controls.Add(Me.TextPais)
        Me.Controls.Add(Me.TextYacimientoMineral)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblNumberObjects)
        Me.Controls.Add(Me.lblTotalObjects)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonCancel2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmBuscarYacimientoMineral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir Yacimiento de la base de datos"
        Me.TopMost = True
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As Button
    Public WithEvents lblNumberObjects As Label
    Private WithEvents lblTotalObjects As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents ButtonCancel2 As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TextYacimiento As TextBox
    Friend WithEvents TextRegion As TextBox
    Friend WithEvents CheckBoxYacimiento As CheckBox
    Friend WithEvents TextMunicipio As TextBox
    Friend WithEvents ComboBoxPais As ComboBox
    Friend WithEvents CheckBoxPais As CheckBox
    Friend WithEvents TextMina As TextBox
    Friend WithEvents TextLocalidad As TextBox
    Friend WithEvents CheckBoxMunicipio As CheckBox
    Friend WithEvents CheckBoxMina As CheckBox
    Friend WithEvents CheckBoxRegion As CheckBox
    Friend WithEvents CheckBoxLocalidad As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TextYacimientoMineral As TextBox
    Friend WithEvents TextPais As TextBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalidaNueva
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
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonAgregarFoto = New System.Windows.Forms.Button()
        Me.TextFotojpg = New System.Windows.Forms.TextBox()
        Me.TextBoxId = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RichTextBoxFotoNotas = New System.Windows.Forms.RichTextBox()
        Me.ButtonGuardarFoto = New System.Windows.Forms.Button()
        Me.ButtonEliminarFoto = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DarkRed
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 22)
        Me.Label1.Text = "Ficha Salida"
        Me.Label1.TabIndex = 0
        '
        'TextNumero
        '
        Me.TextNumero.Location = New System.Drawing.Point(270, 40)
        Me.TextNumero.Name = "TextNumero"
        Me.TextNumero.ReadOnly = True
        Me.TextNumero.Size = New System.Drawing.Size(80, 20)
        Me.TextNumero.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.Text = "Fecha"
        Me.Label7.TabIndex = 2
        '
        'TextFecha
        '
        Me.TextFecha.Location = New System.Drawing.Point(100, 40)
        Me.TextFecha.Name = "TextFecha"
        Me.TextFecha.Size = New System.Drawing.Size(120, 20)
        Me.TextFecha.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 13)
        Me.Label12.Text = "Salida"
        Me.Label12.TabIndex = 4
        '
        'TextSalida
        '
        Me.TextSalida.Location = New System.Drawing.Point(100, 70)
        Me.TextSalida.Name = "TextSalida"
        Me.TextSalida.Size = New System.Drawing.Size(250, 20)
        Me.TextSalida.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 13)
        Me.Label14.Text = "Compañeros"
        Me.Label14.TabIndex = 6
        '
        'TextCompañeros
        '
        Me.TextCompañeros.Location = New System.Drawing.Point(100, 100)
        Me.TextCompañeros.Name = "TextCompañeros"
        Me.TextCompañeros.Multiline = True
        Me.TextCompañeros.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextCompañeros.Size = New System.Drawing.Size(250, 40)
        Me.TextCompañeros.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.Text = "Minerales"
        Me.Label6.TabIndex = 8
        '
        'TextMinerales
        '
        Me.TextMinerales.Location = New System.Drawing.Point(100, 150)
        Me.TextMinerales.Name = "TextMinerales"
        Me.TextMinerales.Multiline = True
        Me.TextMinerales.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextMinerales.Size = New System.Drawing.Size(250, 80)
        Me.TextMinerales.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 243)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.Text = "Notas I"
        Me.Label10.TabIndex = 10
        '
        'TextNotas1
        '
        Me.TextNotas1.Location = New System.Drawing.Point(100, 240)
        Me.TextNotas1.Name = "TextNotas1"
        Me.TextNotas1.Multiline = True
        Me.TextNotas1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextNotas1.Size = New System.Drawing.Size(250, 100)
        Me.TextNotas1.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 353)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.Text = "Notas II"
        Me.Label11.TabIndex = 12
        '
        'TextNotas2
        '
        Me.TextNotas2.Location = New System.Drawing.Point(100, 350)
        Me.TextNotas2.Name = "TextNotas2"
        Me.TextNotas2.Multiline = True
        Me.TextNotas2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextNotas2.Size = New System.Drawing.Size(250, 110)
        Me.TextNotas2.TabIndex = 13
        '
        'ButtonOK
        '
        Me.ButtonOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOK.Location = New System.Drawing.Point(100, 480)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(120, 40)
        Me.ButtonOK.Text = "Guardar"
        Me.ButtonOK.UseVisualStyleBackColor = True
        Me.ButtonOK.TabIndex = 14
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel.Location = New System.Drawing.Point(230, 480)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(120, 40)
        Me.ButtonCancel.Text = "Salir"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        Me.ButtonCancel.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.ButtonAgregarFoto)
        Me.Panel1.Controls.Add(Me.TextFotojpg)
        Me.Panel1.Controls.Add(Me.TextBoxId)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.RichTextBoxFotoNotas)
        Me.Panel1.Controls.Add(Me.ButtonGuardarFoto)
        Me.Panel1.Controls.Add(Me.ButtonEliminarFoto)
        Me.Panel1.Location = New System.Drawing.Point(370, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(340, 510)
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.DarkRed
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(5, 5)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(328, 22)
        Me.Label42.Text = "Fotos y vídeos asociados"
        Me.Label42.TabIndex = 17
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(5, 35)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(328, 200)
        Me.DataGridView1.TabIndex = 18
        '
        'ButtonAgregarFoto
        '
        Me.ButtonAgregarFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAgregarFoto.Location = New System.Drawing.Point(5, 245)
        Me.ButtonAgregarFoto.Name = "ButtonAgregarFoto"
        Me.ButtonAgregarFoto.Size = New System.Drawing.Size(40, 26)
        Me.ButtonAgregarFoto.Text = "+"
        Me.ButtonAgregarFoto.UseVisualStyleBackColor = True
        Me.ButtonAgregarFoto.TabIndex = 19
        '
        'TextFotojpg
        '
        Me.TextFotojpg.Location = New System.Drawing.Point(50, 248)
        Me.TextFotojpg.Name = "TextFotojpg"
        Me.TextFotojpg.ReadOnly = True
        Me.TextFotojpg.Size = New System.Drawing.Size(283, 20)
        Me.TextFotojpg.TabIndex = 20
        '
        'TextBoxId
        '
        Me.TextBoxId.Location = New System.Drawing.Point(5, 280)
        Me.TextBoxId.Name = "TextBoxId"
        Me.TextBoxId.ReadOnly = True
        Me.TextBoxId.Size = New System.Drawing.Size(33, 20)
        Me.TextBoxId.Visible = False
        Me.TextBoxId.TabIndex = 21
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 285)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 13)
        Me.Label22.Text = "Notas"
        Me.Label22.TabIndex = 22
        '
        'RichTextBoxFotoNotas
        '
        Me.RichTextBoxFotoNotas.Location = New System.Drawing.Point(5, 305)
        Me.RichTextBoxFotoNotas.Name = "RichTextBoxFotoNotas"
        Me.RichTextBoxFotoNotas.Size = New System.Drawing.Size(328, 140)
        Me.RichTextBoxFotoNotas.Text = ""
        Me.RichTextBoxFotoNotas.TabIndex = 23
        '
        'ButtonGuardarFoto
        '
        Me.ButtonGuardarFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGuardarFoto.Location = New System.Drawing.Point(5, 455)
        Me.ButtonGuardarFoto.Name = "ButtonGuardarFoto"
        Me.ButtonGuardarFoto.Size = New System.Drawing.Size(160, 40)
        Me.ButtonGuardarFoto.Text = "Guardar Foto"
        Me.ButtonGuardarFoto.UseVisualStyleBackColor = True
        Me.ButtonGuardarFoto.TabIndex = 24
        '
        'ButtonEliminarFoto
        '
        Me.ButtonEliminarFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEliminarFoto.Location = New System.Drawing.Point(173, 455)
        Me.ButtonEliminarFoto.Name = "ButtonEliminarFoto"
        Me.ButtonEliminarFoto.Size = New System.Drawing.Size(160, 40)
        Me.ButtonEliminarFoto.Text = "Eliminar Foto"
        Me.ButtonEliminarFoto.UseVisualStyleBackColor = True
        Me.ButtonEliminarFoto.TabIndex = 25
        '
        'FrmSalidaNueva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(720, 530)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.TextNotas2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextNotas1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextMinerales)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextCompañeros)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextSalida)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextFecha)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextNumero)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSalidaNueva"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modificar/Añadir Salida"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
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
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonAgregarFoto As System.Windows.Forms.Button
    Friend WithEvents TextFotojpg As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxId As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RichTextBoxFotoNotas As System.Windows.Forms.RichTextBox
    Friend WithEvents ButtonGuardarFoto As System.Windows.Forms.Button
    Friend WithEvents ButtonEliminarFoto As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class

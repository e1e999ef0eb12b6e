<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBiblio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBiblio))
        Me.GroupBoxGlosario = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TextIdYac = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextYacimiento = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextPDF = New System.Windows.Forms.TextBox()
        Me.TextId = New System.Windows.Forms.TextBox()
        Me.DataGridViewPDF = New System.Windows.Forms.DataGridView()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.lblTotalObjects = New System.Windows.Forms.Label()
        Me.BtnAddObject = New System.Windows.Forms.Button()
        Me.labelEliminar = New System.Windows.Forms.Label()
        Me.labelNew = New System.Windows.Forms.Label()
        Me.BtnDeleteObject = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.AxAcroPDF1 = New AxAcroPDFLib.AxAcroPDF()
        Me.GroupBoxGlosario.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridViewPDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxGlosario
        '
        Me.GroupBoxGlosario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxGlosario.Controls.Add(Me.Panel3)
        Me.GroupBoxGlosario.Controls.Add(Me.Label2)
        Me.GroupBoxGlosario.Controls.Add(Me.Panel2)
        Me.GroupBoxGlosario.Controls.Add(Me.DataGridViewPDF)
        Me.GroupBoxGlosario.Controls.Add(Me.Label17)
        Me.GroupBoxGlosario.Controls.Add(Me.Label27)
        Me.GroupBoxGlosario.Controls.Add(Me.PictureBox3)
        Me.GroupBoxGlosario.Controls.Add(Me.PictureBox4)
        Me.GroupBoxGlosario.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxGlosario.Location = New System.Drawing.Point(113, 17)
        Me.GroupBoxGlosario.Name = "GroupBoxGlosario"
        Me.GroupBoxGlosario.Size = New System.Drawing.Size(374, 492)
        Me.GroupBoxGlosario.TabIndex = 31
        Me.GroupBoxGlosario.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.TextIdYac)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.TextYacimiento)
        Me.Panel3.ForeColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(19, 174)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(337, 88)
        Me.Panel3.TabIndex = 78
        '
        'TextIdYac
        '
        Me.TextIdYac.BackColor = System.Drawing.Color.White
        Me.TextIdYac.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextIdYac.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextIdYac.Location = New System.Drawing.Point(30, 6)
        Me.TextIdYac.Name = "TextIdYac"
        Me.TextIdYac.ReadOnly = True
        Me.TextIdYac.Size = New System.Drawing.Size(62, 19)
        Me.TextIdYac.TabIndex = 22
        Me.TextIdYac.TabStop = False
        Me.TextIdYac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 17)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Id"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextYacimiento
        '
        Me.TextYacimiento.BackColor = System.Drawing.Color.White
        Me.TextYacimiento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextYacimiento.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextYacimiento.Location = New System.Drawing.Point(7, 31)
        Me.TextYacimiento.Multiline = True
        Me.TextYacimiento.Name = "TextYacimiento"
        Me.TextYacimiento.ReadOnly = True
        Me.TextYacimiento.Size = New System.Drawing.Size(325, 46)
        Me.TextYacimiento.TabIndex = 24
        Me.TextYacimiento.TabStop = False
        Me.TextYacimiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 155)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 15)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "Yacimiento asociado:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.TextPDF)
        Me.Panel2.Controls.Add(Me.TextId)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(18, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(337, 88)
        Me.Panel2.TabIndex = 76
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 17)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Nº"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextPDF
        '
        Me.TextPDF.BackColor = System.Drawing.Color.White
        Me.TextPDF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextPDF.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextPDF.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextPDF.Location = New System.Drawing.Point(7, 29)
        Me.TextPDF.Multiline = True
        Me.TextPDF.Name = "TextPDF"
        Me.TextPDF.ReadOnly = True
        Me.TextPDF.Size = New System.Drawing.Size(325, 48)
        Me.TextPDF.TabIndex = 24
        Me.TextPDF.TabStop = False
        Me.TextPDF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextId
        '
        Me.TextId.BackColor = System.Drawing.Color.White
        Me.TextId.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextId.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextId.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextId.Location = New System.Drawing.Point(34, 6)
        Me.TextId.Name = "TextId"
        Me.TextId.ReadOnly = True
        Me.TextId.Size = New System.Drawing.Size(61, 19)
        Me.TextId.TabIndex = 22
        Me.TextId.TabStop = False
        Me.TextId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DataGridViewPDF
        '
        Me.DataGridViewPDF.AllowUserToAddRows = False
        Me.DataGridViewPDF.AllowUserToDeleteRows = False
        Me.DataGridViewPDF.AllowUserToOrderColumns = True
        Me.DataGridViewPDF.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewPDF.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPDF.Location = New System.Drawing.Point(19, 279)
        Me.DataGridViewPDF.Name = "DataGridViewPDF"
        Me.DataGridViewPDF.ReadOnly = True
        Me.DataGridViewPDF.Size = New System.Drawing.Size(337, 197)
        Me.DataGridViewPDF.TabIndex = 74
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(22, 43)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 15)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "PDF:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.DarkRed
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(26, 21)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(206, 16)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Archivos pdf de la Biblioteca"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.DarkRed
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(8, 15)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(358, 26)
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(8, 40)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(358, 445)
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'panel1
        '
        Me.panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel1.Controls.Add(Me.lblNumberObjects)
        Me.panel1.Controls.Add(Me.lblTotalObjects)
        Me.panel1.Controls.Add(Me.BtnAddObject)
        Me.panel1.Controls.Add(Me.labelEliminar)
        Me.panel1.Controls.Add(Me.labelNew)
        Me.panel1.Controls.Add(Me.BtnDeleteObject)
        Me.panel1.Location = New System.Drawing.Point(10, 10)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(79, 513)
        Me.panel1.TabIndex = 32
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblNumberObjects.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNumberObjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberObjects.ForeColor = System.Drawing.Color.White
        Me.lblNumberObjects.Location = New System.Drawing.Point(4, 459)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.Size = New System.Drawing.Size(67, 32)
        Me.lblNumberObjects.TabIndex = 12
        Me.lblNumberObjects.Text = "Número de archivos:"
        Me.lblNumberObjects.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalObjects
        '
        Me.lblTotalObjects.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalObjects.BackColor = System.Drawing.Color.AliceBlue
        Me.lblTotalObjects.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalObjects.ForeColor = System.Drawing.Color.Red
        Me.lblTotalObjects.Location = New System.Drawing.Point(5, 492)
        Me.lblTotalObjects.Name = "lblTotalObjects"
        Me.lblTotalObjects.Size = New System.Drawing.Size(65, 16)
        Me.lblTotalObjects.TabIndex = 11
        Me.lblTotalObjects.Text = "0"
        Me.lblTotalObjects.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtnAddObject
        '
        Me.BtnAddObject.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnAddObject.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAddObject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAddObject.Image = CType(resources.GetObject("BtnAddObject.Image"), System.Drawing.Image)
        Me.BtnAddObject.Location = New System.Drawing.Point(11, 6)
        Me.BtnAddObject.Name = "BtnAddObject"
        Me.BtnAddObject.Size = New System.Drawing.Size(55, 60)
        Me.BtnAddObject.TabIndex = 0
        Me.BtnAddObject.UseVisualStyleBackColor = True
        '
        'labelEliminar
        '
        Me.labelEliminar.AutoSize = True
        Me.labelEliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelEliminar.ForeColor = System.Drawing.Color.White
        Me.labelEliminar.Location = New System.Drawing.Point(17, 157)
        Me.labelEliminar.Name = "labelEliminar"
        Me.labelEliminar.Size = New System.Drawing.Size(51, 13)
        Me.labelEliminar.TabIndex = 7
        Me.labelEliminar.Text = "Eliminar"
        '
        'labelNew
        '
        Me.labelNew.AutoSize = True
        Me.labelNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelNew.ForeColor = System.Drawing.Color.White
        Me.labelNew.Location = New System.Drawing.Point(18, 69)
        Me.labelNew.Name = "labelNew"
        Me.labelNew.Size = New System.Drawing.Size(44, 13)
        Me.labelNew.TabIndex = 5
        Me.labelNew.Text = "Nuevo"
        '
        'BtnDeleteObject
        '
        Me.BtnDeleteObject.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDeleteObject.Image = CType(resources.GetObject("BtnDeleteObject.Image"), System.Drawing.Image)
        Me.BtnDeleteObject.Location = New System.Drawing.Point(11, 93)
        Me.BtnDeleteObject.Name = "BtnDeleteObject"
        Me.BtnDeleteObject.Size = New System.Drawing.Size(55, 60)
        Me.BtnDeleteObject.TabIndex = 3
        Me.BtnDeleteObject.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.AxAcroPDF1)
        Me.GroupBox1.Location = New System.Drawing.Point(501, 17)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(562, 492)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        '
        'AxAcroPDF1
        '
        Me.AxAcroPDF1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxAcroPDF1.Enabled = True
        Me.AxAcroPDF1.Location = New System.Drawing.Point(0, 0)
        Me.AxAcroPDF1.Name = "AxAcroPDF1"
        Me.AxAcroPDF1.OcxState = CType(resources.GetObject("AxAcroPDF1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxAcroPDF1.Size = New System.Drawing.Size(557, 487)
        Me.AxAcroPDF1.TabIndex = 0
        '
        'FrmBiblio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1074, 532)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.GroupBoxGlosario)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmBiblio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Biblioteca"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBoxGlosario.ResumeLayout(False)
        Me.GroupBoxGlosario.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataGridViewPDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxGlosario As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewPDF As System.Windows.Forms.DataGridView
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Public WithEvents lblNumberObjects As System.Windows.Forms.Label
    Private WithEvents lblTotalObjects As System.Windows.Forms.Label
    Private WithEvents BtnAddObject As System.Windows.Forms.Button
    Public WithEvents labelEliminar As System.Windows.Forms.Label
    Public WithEvents labelNew As System.Windows.Forms.Label
    Private WithEvents BtnDeleteObject As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextYacimiento As System.Windows.Forms.TextBox
    Friend WithEvents TextIdYac As Windows.Forms.TextBox
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Panel2 As Windows.Forms.Panel
    Friend WithEvents Label15 As Windows.Forms.Label
    Friend WithEvents TextPDF As Windows.Forms.TextBox
    Friend WithEvents TextId As Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents AxAcroPDF1 As AxAcroPDFLib.AxAcroPDF
End Class

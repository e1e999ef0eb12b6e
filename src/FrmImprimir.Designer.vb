<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImprimir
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImprimir))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonCancel2 = New System.Windows.Forms.Button()
        Me.lblNumberObjects = New System.Windows.Forms.Label()
        Me.lblTotalObjects = New System.Windows.Forms.Label()
        Me.Cara2 = New System.Windows.Forms.CheckBox()
        Me.Cara1 = New System.Windows.Forms.CheckBox()
        Me.ButtonImprimir = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckFecha = New System.Windows.Forms.CheckBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(28, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(823, 416)
        Me.DataGridView1.TabIndex = 15
        '
        'ButtonCancel2
        '
        Me.ButtonCancel2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonCancel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel2.ForeColor = System.Drawing.Color.DarkRed
        Me.ButtonCancel2.Image = CType(resources.GetObject("ButtonCancel2.Image"), System.Drawing.Image)
        Me.ButtonCancel2.Location = New System.Drawing.Point(735, 575)
        Me.ButtonCancel2.Name = "ButtonCancel2"
        Me.ButtonCancel2.Size = New System.Drawing.Size(116, 47)
        Me.ButtonCancel2.TabIndex = 75
        Me.ButtonCancel2.Text = "Salir"
        Me.ButtonCancel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonCancel2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ButtonCancel2.UseVisualStyleBackColor = True
        '
        'lblNumberObjects
        '
        Me.lblNumberObjects.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblNumberObjects.BackColor = System.Drawing.Color.Black
        Me.lblNumberObjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberObjects.ForeColor = System.Drawing.Color.White
        Me.lblNumberObjects.Location = New System.Drawing.Point(270, 575)
        Me.lblNumberObjects.Name = "lblNumberObjects"
        Me.lblNumberObjects.Size = New System.Drawing.Size(67, 32)
        Me.lblNumberObjects.TabIndex = 79
        Me.lblNumberObjects.Text = "Número de etiquetas:"
        Me.lblNumberObjects.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalObjects
        '
        Me.lblTotalObjects.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTotalObjects.BackColor = System.Drawing.Color.AliceBlue
        Me.lblTotalObjects.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalObjects.ForeColor = System.Drawing.Color.Red
        Me.lblTotalObjects.Location = New System.Drawing.Point(271, 609)
        Me.lblTotalObjects.Name = "lblTotalObjects"
        Me.lblTotalObjects.Size = New System.Drawing.Size(65, 16)
        Me.lblTotalObjects.TabIndex = 78
        Me.lblTotalObjects.Text = "0"
        Me.lblTotalObjects.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Cara2
        '
        Me.Cara2.AutoSize = True
        Me.Cara2.ForeColor = System.Drawing.Color.White
        Me.Cara2.Location = New System.Drawing.Point(249, 547)
        Me.Cara2.Name = "Cara2"
        Me.Cara2.Size = New System.Drawing.Size(66, 17)
        Me.Cara2.TabIndex = 3
        Me.Cara2.Text = "Reverso"
        Me.Cara2.UseVisualStyleBackColor = True
        '
        'Cara1
        '
        Me.Cara1.AutoSize = True
        Me.Cara1.Checked = True
        Me.Cara1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Cara1.ForeColor = System.Drawing.Color.White
        Me.Cara1.Location = New System.Drawing.Point(249, 524)
        Me.Cara1.Name = "Cara1"
        Me.Cara1.Size = New System.Drawing.Size(65, 17)
        Me.Cara1.TabIndex = 2
        Me.Cara1.Text = "Anverso"
        Me.Cara1.UseVisualStyleBackColor = True
        '
        'ButtonImprimir
        '
        Me.ButtonImprimir.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonImprimir.ForeColor = System.Drawing.Color.DarkRed
        Me.ButtonImprimir.Image = CType(resources.GetObject("ButtonImprimir.Image"), System.Drawing.Image)
        Me.ButtonImprimir.Location = New System.Drawing.Point(735, 508)
        Me.ButtonImprimir.Name = "ButtonImprimir"
        Me.ButtonImprimir.Size = New System.Drawing.Size(116, 47)
        Me.ButtonImprimir.TabIndex = 89
        Me.ButtonImprimir.Text = "Imprimir"
        Me.ButtonImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ButtonImprimir.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToOrderColumns = True
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(28, 12)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(823, 416)
        Me.DataGridView2.TabIndex = 90
        Me.DataGridView2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(25, 436)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(391, 15)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "* Por defecto se seleccionan los registros provisionales no bloqueados"
        '
        'ReportViewer1
        '
        Me.ReportViewer1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportViewer1.Location = New System.Drawing.Point(392, 458)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.ShowBackButton = False
        Me.ReportViewer1.ShowContextMenu = False
        Me.ReportViewer1.ShowCredentialPrompts = False
        Me.ReportViewer1.ShowDocumentMapButton = False
        Me.ReportViewer1.ShowExportButton = False
        Me.ReportViewer1.ShowFindControls = False
        Me.ReportViewer1.ShowPageNavigationControls = False
        Me.ReportViewer1.ShowParameterPrompts = False
        Me.ReportViewer1.ShowPrintButton = False
        Me.ReportViewer1.ShowProgress = False
        Me.ReportViewer1.ShowPromptAreaButton = False
        Me.ReportViewer1.ShowRefreshButton = False
        Me.ReportViewer1.ShowStopButton = False
        Me.ReportViewer1.ShowToolBar = False
        Me.ReportViewer1.ShowZoomControl = False
        Me.ReportViewer1.Size = New System.Drawing.Size(296, 187)
        Me.ReportViewer1.TabIndex = 92
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
        Me.ReportViewer1.ZoomPercent = 200
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.DarkBlue
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(46, 524)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(183, 24)
        Me.ComboBox1.TabIndex = 93
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(43, 505)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 17)
        Me.Label2.TabIndex = 94
        Me.Label2.Text = "Tamaño de etiqueta:"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(88, 466)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(203, 25)
        Me.Button1.TabIndex = 95
        Me.Button1.Text = "Seleccionar todos los registros"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckFecha
        '
        Me.CheckFecha.AutoSize = True
        Me.CheckFecha.Checked = True
        Me.CheckFecha.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckFecha.ForeColor = System.Drawing.Color.White
        Me.CheckFecha.Location = New System.Drawing.Point(28, 611)
        Me.CheckFecha.Name = "CheckFecha"
        Me.CheckFecha.Size = New System.Drawing.Size(225, 17)
        Me.CheckFecha.TabIndex = 96
        Me.CheckFecha.Text = "Poner la fecha de adquisión en la etiqueta"
        Me.CheckFecha.UseVisualStyleBackColor = True
        '
        'FrmImprimir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(873, 657)
        Me.Controls.Add(Me.CheckFecha)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.Cara2)
        Me.Controls.Add(Me.ButtonImprimir)
        Me.Controls.Add(Me.Cara1)
        Me.Controls.Add(Me.lblNumberObjects)
        Me.Controls.Add(Me.lblTotalObjects)
        Me.Controls.Add(Me.ButtonCancel2)
        Me.Controls.Add(Me.DataGridView1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmImprimir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imprimir Etiquetas"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents ButtonCancel2 As Button
    Private WithEvents lblNumberObjects As Label
    Private WithEvents lblTotalObjects As Label
    Friend WithEvents Cara2 As CheckBox
    Friend WithEvents Cara1 As CheckBox
    Friend WithEvents ButtonImprimir As Button
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents CheckFecha As CheckBox
End Class

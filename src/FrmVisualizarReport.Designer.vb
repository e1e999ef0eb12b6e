<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVisualizarReport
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVisualizarReport))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Coleccion_de_mineralesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Coleccion_MINERALESDataSet = New AgMiner.Coleccion_MINERALESDataSet()
        Me.ConfiguracionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Coleccion_de_mineralesTableAdapter = New AgMiner.Coleccion_MINERALESDataSetTableAdapters.Coleccion_de_mineralesTableAdapter()
        Me.ConfiguracionTableAdapter = New AgMiner.Coleccion_MINERALESDataSetTableAdapters.ConfiguracionTableAdapter()
        CType(Me.Coleccion_de_mineralesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Coleccion_MINERALESDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfiguracionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.AutoSize = True
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "AgMiner.Etiquetas.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(850, 360)
        Me.ReportViewer1.TabIndex = 0
        Me.ReportViewer1.TabStop = False
        '
        'Coleccion_de_mineralesBindingSource
        '
        Me.Coleccion_de_mineralesBindingSource.DataMember = "Coleccion de minerales"
        Me.Coleccion_de_mineralesBindingSource.DataSource = Me.Coleccion_MINERALESDataSet
        '
        'Coleccion_MINERALESDataSet
        '
        Me.Coleccion_MINERALESDataSet.DataSetName = "Coleccion_MINERALESDataSet"
        Me.Coleccion_MINERALESDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ConfiguracionBindingSource
        '
        Me.ConfiguracionBindingSource.DataMember = "Configuracion"
        Me.ConfiguracionBindingSource.DataSource = Me.Coleccion_MINERALESDataSet
        '
        'Coleccion_de_mineralesTableAdapter
        '
        Me.Coleccion_de_mineralesTableAdapter.ClearBeforeFill = True
        '
        'ConfiguracionTableAdapter
        '
        Me.ConfiguracionTableAdapter.ClearBeforeFill = True
        '
        'FrmVisualizarReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(850, 360)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmVisualizarReport"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imprimir Etiquetas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Coleccion_de_mineralesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Coleccion_MINERALESDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfiguracionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Coleccion_de_mineralesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Coleccion_MINERALESDataSet As AgMiner.Coleccion_MINERALESDataSet
    Friend WithEvents ConfiguracionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Coleccion_de_mineralesTableAdapter As AgMiner.Coleccion_MINERALESDataSetTableAdapters.Coleccion_de_mineralesTableAdapter
    Friend WithEvents ConfiguracionTableAdapter As AgMiner.Coleccion_MINERALESDataSetTableAdapters.ConfiguracionTableAdapter
End Class

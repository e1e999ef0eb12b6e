<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOpciones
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
        Me.TextBoxUsuario = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxFotoInicio = New System.Windows.Forms.TextBox()
        Me.ButtonFotoInicio = New System.Windows.Forms.Button()
        Me.CheckBoxColorInicio = New System.Windows.Forms.CheckBox()
        Me.ButtonColorInicio = New System.Windows.Forms.Button()
        Me.CheckBoxColorVentana = New System.Windows.Forms.CheckBox()
        Me.ButtonColorVentana = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxFuente = New System.Windows.Forms.TextBox()
        Me.ButtonFuente = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxEstilo = New System.Windows.Forms.ComboBox()
        Me.CheckBoxPeso = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTasacion = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLocTipo = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxMoneda = New System.Windows.Forms.TextBox()
        Me.CheckBoxOrdenDES = New System.Windows.Forms.CheckBox()
        Me.CheckBoxImprimeFecha = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxRutaBD = New System.Windows.Forms.TextBox()
        Me.ButtonRutaBD = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxRutaFOTOS = New System.Windows.Forms.TextBox()
        Me.ButtonRutaFOTOS = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxRutaYAC = New System.Windows.Forms.TextBox()
        Me.ButtonRutaYAC = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxRutaSAL = New System.Windows.Forms.TextBox()
        Me.ButtonRutaSAL = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxRutaPDF = New System.Windows.Forms.TextBox()
        Me.ButtonRutaPDF = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxTag1 = New System.Windows.Forms.TextBox()
        Me.ButtonTag1 = New System.Windows.Forms.Button()
        Me.TextBoxTag2 = New System.Windows.Forms.TextBox()
        Me.ButtonTag2 = New System.Windows.Forms.Button()
        Me.TextBoxTag3 = New System.Windows.Forms.TextBox()
        Me.ButtonTag3 = New System.Windows.Forms.Button()
        Me.TextBoxTag4 = New System.Windows.Forms.TextBox()
        Me.ButtonTag4 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NumericFilas = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NumericCols = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NumericSeparacion = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumericAltoTexto = New System.Windows.Forms.NumericUpDown()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        CType(Me.NumericFilas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericCols, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericSeparacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericAltoTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Coleccionista:"
        '
        'TextBoxUsuario
        '
        Me.TextBoxUsuario.Location = New System.Drawing.Point(170, 12)
        Me.TextBoxUsuario.Name = "TextBoxUsuario"
        Me.TextBoxUsuario.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxUsuario.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Foto de inicio:"
        '
        'TextBoxFotoInicio
        '
        Me.TextBoxFotoInicio.Location = New System.Drawing.Point(170, 40)
        Me.TextBoxFotoInicio.Name = "TextBoxFotoInicio"
        Me.TextBoxFotoInicio.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxFotoInicio.TabIndex = 3
        '
        'ButtonFotoInicio
        '
        Me.ButtonFotoInicio.Location = New System.Drawing.Point(556, 39)
        Me.ButtonFotoInicio.Name = "ButtonFotoInicio"
        Me.ButtonFotoInicio.Size = New System.Drawing.Size(32, 23)
        Me.ButtonFotoInicio.TabIndex = 4
        Me.ButtonFotoInicio.Text = "..."
        Me.ButtonFotoInicio.UseVisualStyleBackColor = True
        '
        'CheckBoxColorInicio
        '
        Me.CheckBoxColorInicio.Location = New System.Drawing.Point(12, 68)
        Me.CheckBoxColorInicio.Name = "CheckBoxColorInicio"
        Me.CheckBoxColorInicio.Size = New System.Drawing.Size(200, 20)
        Me.CheckBoxColorInicio.TabIndex = 5
        Me.CheckBoxColorInicio.Text = "Color de fondo de inicio"
        '
        'ButtonColorInicio
        '
        Me.ButtonColorInicio.Location = New System.Drawing.Point(220, 67)
        Me.ButtonColorInicio.Name = "ButtonColorInicio"
        Me.ButtonColorInicio.Size = New System.Drawing.Size(60, 23)
        Me.ButtonColorInicio.TabIndex = 6
        '
        'CheckBoxColorVentana
        '
        Me.CheckBoxColorVentana.Location = New System.Drawing.Point(12, 96)
        Me.CheckBoxColorVentana.Name = "CheckBoxColorVentana"
        Me.CheckBoxColorVentana.Size = New System.Drawing.Size(200, 20)
        Me.CheckBoxColorVentana.TabIndex = 7
        Me.CheckBoxColorVentana.Text = "Color de fondo de ventanas"
        '
        'ButtonColorVentana
        '
        Me.ButtonColorVentana.Location = New System.Drawing.Point(220, 95)
        Me.ButtonColorVentana.Name = "ButtonColorVentana"
        Me.ButtonColorVentana.Size = New System.Drawing.Size(60, 23)
        Me.ButtonColorVentana.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Fuente de inicio:"
        '
        'TextBoxFuente
        '
        Me.TextBoxFuente.ReadOnly = True
        Me.TextBoxFuente.Location = New System.Drawing.Point(170, 124)
        Me.TextBoxFuente.Name = "TextBoxFuente"
        Me.TextBoxFuente.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxFuente.TabIndex = 10
        '
        'ButtonFuente
        '
        Me.ButtonFuente.Location = New System.Drawing.Point(556, 123)
        Me.ButtonFuente.Name = "ButtonFuente"
        Me.ButtonFuente.Size = New System.Drawing.Size(32, 23)
        Me.ButtonFuente.TabIndex = 11
        Me.ButtonFuente.Text = "..."
        Me.ButtonFuente.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Estilo de la fuente:"
        '
        'ComboBoxEstilo
        '
        Me.ComboBoxEstilo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEstilo.Items.AddRange(New Object() {"Regular", "Bold", "Italic"})
        Me.ComboBoxEstilo.Location = New System.Drawing.Point(170, 152)
        Me.ComboBoxEstilo.Name = "ComboBoxEstilo"
        Me.ComboBoxEstilo.Size = New System.Drawing.Size(120, 21)
        Me.ComboBoxEstilo.TabIndex = 13
        '
        'CheckBoxPeso
        '
        Me.CheckBoxPeso.Location = New System.Drawing.Point(12, 180)
        Me.CheckBoxPeso.Name = "CheckBoxPeso"
        Me.CheckBoxPeso.Size = New System.Drawing.Size(180, 20)
        Me.CheckBoxPeso.TabIndex = 14
        Me.CheckBoxPeso.Text = "Mostrar peso"
        '
        'CheckBoxTasacion
        '
        Me.CheckBoxTasacion.Location = New System.Drawing.Point(200, 180)
        Me.CheckBoxTasacion.Name = "CheckBoxTasacion"
        Me.CheckBoxTasacion.Size = New System.Drawing.Size(180, 20)
        Me.CheckBoxTasacion.TabIndex = 15
        Me.CheckBoxTasacion.Text = "Mostrar tasación"
        '
        'CheckBoxLocTipo
        '
        Me.CheckBoxLocTipo.Location = New System.Drawing.Point(390, 180)
        Me.CheckBoxLocTipo.Name = "CheckBoxLocTipo"
        Me.CheckBoxLocTipo.Size = New System.Drawing.Size(200, 20)
        Me.CheckBoxLocTipo.TabIndex = 16
        Me.CheckBoxLocTipo.Text = "Mostrar localidad tipo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 211)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Moneda:"
        '
        'TextBoxMoneda
        '
        Me.TextBoxMoneda.Location = New System.Drawing.Point(170, 208)
        Me.TextBoxMoneda.Name = "TextBoxMoneda"
        Me.TextBoxMoneda.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxMoneda.TabIndex = 18
        '
        'CheckBoxOrdenDES
        '
        Me.CheckBoxOrdenDES.Location = New System.Drawing.Point(250, 208)
        Me.CheckBoxOrdenDES.Name = "CheckBoxOrdenDES"
        Me.CheckBoxOrdenDES.Size = New System.Drawing.Size(160, 20)
        Me.CheckBoxOrdenDES.TabIndex = 19
        Me.CheckBoxOrdenDES.Text = "Orden descendente"
        '
        'CheckBoxImprimeFecha
        '
        Me.CheckBoxImprimeFecha.Location = New System.Drawing.Point(420, 208)
        Me.CheckBoxImprimeFecha.Name = "CheckBoxImprimeFecha"
        Me.CheckBoxImprimeFecha.Size = New System.Drawing.Size(170, 20)
        Me.CheckBoxImprimeFecha.TabIndex = 20
        Me.CheckBoxImprimeFecha.Text = "Fecha en etiquetas"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 239)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Base de datos:"
        '
        'TextBoxRutaBD
        '
        Me.TextBoxRutaBD.Location = New System.Drawing.Point(170, 236)
        Me.TextBoxRutaBD.Name = "TextBoxRutaBD"
        Me.TextBoxRutaBD.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxRutaBD.TabIndex = 22
        '
        'ButtonRutaBD
        '
        Me.ButtonRutaBD.Location = New System.Drawing.Point(556, 235)
        Me.ButtonRutaBD.Name = "ButtonRutaBD"
        Me.ButtonRutaBD.Size = New System.Drawing.Size(32, 23)
        Me.ButtonRutaBD.TabIndex = 23
        Me.ButtonRutaBD.Text = "..."
        Me.ButtonRutaBD.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 267)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Fotos de minerales:"
        '
        'TextBoxRutaFOTOS
        '
        Me.TextBoxRutaFOTOS.Location = New System.Drawing.Point(170, 264)
        Me.TextBoxRutaFOTOS.Name = "TextBoxRutaFOTOS"
        Me.TextBoxRutaFOTOS.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxRutaFOTOS.TabIndex = 25
        '
        'ButtonRutaFOTOS
        '
        Me.ButtonRutaFOTOS.Location = New System.Drawing.Point(556, 263)
        Me.ButtonRutaFOTOS.Name = "ButtonRutaFOTOS"
        Me.ButtonRutaFOTOS.Size = New System.Drawing.Size(32, 23)
        Me.ButtonRutaFOTOS.TabIndex = 26
        Me.ButtonRutaFOTOS.Text = "..."
        Me.ButtonRutaFOTOS.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 295)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Fotos de yacimientos:"
        '
        'TextBoxRutaYAC
        '
        Me.TextBoxRutaYAC.Location = New System.Drawing.Point(170, 292)
        Me.TextBoxRutaYAC.Name = "TextBoxRutaYAC"
        Me.TextBoxRutaYAC.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxRutaYAC.TabIndex = 28
        '
        'ButtonRutaYAC
        '
        Me.ButtonRutaYAC.Location = New System.Drawing.Point(556, 291)
        Me.ButtonRutaYAC.Name = "ButtonRutaYAC"
        Me.ButtonRutaYAC.Size = New System.Drawing.Size(32, 23)
        Me.ButtonRutaYAC.TabIndex = 29
        Me.ButtonRutaYAC.Text = "..."
        Me.ButtonRutaYAC.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 323)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Fotos de salidas:"
        '
        'TextBoxRutaSAL
        '
        Me.TextBoxRutaSAL.Location = New System.Drawing.Point(170, 320)
        Me.TextBoxRutaSAL.Name = "TextBoxRutaSAL"
        Me.TextBoxRutaSAL.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxRutaSAL.TabIndex = 31
        '
        'ButtonRutaSAL
        '
        Me.ButtonRutaSAL.Location = New System.Drawing.Point(556, 319)
        Me.ButtonRutaSAL.Name = "ButtonRutaSAL"
        Me.ButtonRutaSAL.Size = New System.Drawing.Size(32, 23)
        Me.ButtonRutaSAL.TabIndex = 32
        Me.ButtonRutaSAL.Text = "..."
        Me.ButtonRutaSAL.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 351)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Bibliografía (PDF):"
        '
        'TextBoxRutaPDF
        '
        Me.TextBoxRutaPDF.Location = New System.Drawing.Point(170, 348)
        Me.TextBoxRutaPDF.Name = "TextBoxRutaPDF"
        Me.TextBoxRutaPDF.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxRutaPDF.TabIndex = 34
        '
        'ButtonRutaPDF
        '
        Me.ButtonRutaPDF.Location = New System.Drawing.Point(556, 347)
        Me.ButtonRutaPDF.Name = "ButtonRutaPDF"
        Me.ButtonRutaPDF.Size = New System.Drawing.Size(32, 23)
        Me.ButtonRutaPDF.TabIndex = 35
        Me.ButtonRutaPDF.Text = "..."
        Me.ButtonRutaPDF.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 379)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Etiquetas:"
        '
        'TextBoxTag1
        '
        Me.TextBoxTag1.Location = New System.Drawing.Point(170, 376)
        Me.TextBoxTag1.Name = "TextBoxTag1"
        Me.TextBoxTag1.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxTag1.TabIndex = 37
        '
        'ButtonTag1
        '
        Me.ButtonTag1.Location = New System.Drawing.Point(556, 375)
        Me.ButtonTag1.Name = "ButtonTag1"
        Me.ButtonTag1.Size = New System.Drawing.Size(32, 23)
        Me.ButtonTag1.TabIndex = 38
        Me.ButtonTag1.Text = "..."
        Me.ButtonTag1.UseVisualStyleBackColor = True
        '
        'TextBoxTag2
        '
        Me.TextBoxTag2.Location = New System.Drawing.Point(170, 404)
        Me.TextBoxTag2.Name = "TextBoxTag2"
        Me.TextBoxTag2.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxTag2.TabIndex = 39
        '
        'ButtonTag2
        '
        Me.ButtonTag2.Location = New System.Drawing.Point(556, 403)
        Me.ButtonTag2.Name = "ButtonTag2"
        Me.ButtonTag2.Size = New System.Drawing.Size(32, 23)
        Me.ButtonTag2.TabIndex = 40
        Me.ButtonTag2.Text = "..."
        Me.ButtonTag2.UseVisualStyleBackColor = True
        '
        'TextBoxTag3
        '
        Me.TextBoxTag3.Location = New System.Drawing.Point(170, 432)
        Me.TextBoxTag3.Name = "TextBoxTag3"
        Me.TextBoxTag3.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxTag3.TabIndex = 41
        '
        'ButtonTag3
        '
        Me.ButtonTag3.Location = New System.Drawing.Point(556, 431)
        Me.ButtonTag3.Name = "ButtonTag3"
        Me.ButtonTag3.Size = New System.Drawing.Size(32, 23)
        Me.ButtonTag3.TabIndex = 42
        Me.ButtonTag3.Text = "..."
        Me.ButtonTag3.UseVisualStyleBackColor = True
        '
        'TextBoxTag4
        '
        Me.TextBoxTag4.Location = New System.Drawing.Point(170, 460)
        Me.TextBoxTag4.Name = "TextBoxTag4"
        Me.TextBoxTag4.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxTag4.TabIndex = 43
        '
        'ButtonTag4
        '
        Me.ButtonTag4.Location = New System.Drawing.Point(556, 459)
        Me.ButtonTag4.Name = "ButtonTag4"
        Me.ButtonTag4.Size = New System.Drawing.Size(32, 23)
        Me.ButtonTag4.TabIndex = 44
        Me.ButtonTag4.Text = "..."
        Me.ButtonTag4.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 491)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Filas:"
        '
        'NumericFilas
        '
        Me.NumericFilas.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericFilas.Location = New System.Drawing.Point(170, 488)
        Me.NumericFilas.Name = "NumericFilas"
        Me.NumericFilas.Size = New System.Drawing.Size(60, 20)
        Me.NumericFilas.TabIndex = 46
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(250, 491)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "Columnas:"
        '
        'NumericCols
        '
        Me.NumericCols.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericCols.Location = New System.Drawing.Point(380, 488)
        Me.NumericCols.Name = "NumericCols"
        Me.NumericCols.Size = New System.Drawing.Size(60, 20)
        Me.NumericCols.TabIndex = 48
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 519)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "Separación:"
        '
        'NumericSeparacion
        '
        Me.NumericSeparacion.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericSeparacion.Location = New System.Drawing.Point(170, 516)
        Me.NumericSeparacion.Name = "NumericSeparacion"
        Me.NumericSeparacion.Size = New System.Drawing.Size(60, 20)
        Me.NumericSeparacion.TabIndex = 50
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(250, 519)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 51
        Me.Label15.Text = "Alto del texto:"
        '
        'NumericAltoTexto
        '
        Me.NumericAltoTexto.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericAltoTexto.Location = New System.Drawing.Point(380, 516)
        Me.NumericAltoTexto.Name = "NumericAltoTexto"
        Me.NumericAltoTexto.Size = New System.Drawing.Size(60, 20)
        Me.NumericAltoTexto.TabIndex = 52
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(380, 543)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(100, 23)
        Me.ButtonOK.TabIndex = 53
        Me.ButtonOK.Text = "Aceptar"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(488, 543)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(100, 23)
        Me.ButtonCancel.TabIndex = 54
        Me.ButtonCancel.Text = "Cancelar"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'FrmOpciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(600, 580)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.NumericAltoTexto)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.NumericSeparacion)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.NumericCols)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.NumericFilas)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ButtonTag4)
        Me.Controls.Add(Me.TextBoxTag4)
        Me.Controls.Add(Me.ButtonTag3)
        Me.Controls.Add(Me.TextBoxTag3)
        Me.Controls.Add(Me.ButtonTag2)
        Me.Controls.Add(Me.TextBoxTag2)
        Me.Controls.Add(Me.ButtonTag1)
        Me.Controls.Add(Me.TextBoxTag1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ButtonRutaPDF)
        Me.Controls.Add(Me.TextBoxRutaPDF)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ButtonRutaSAL)
        Me.Controls.Add(Me.TextBoxRutaSAL)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ButtonRutaYAC)
        Me.Controls.Add(Me.TextBoxRutaYAC)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ButtonRutaFOTOS)
        Me.Controls.Add(Me.TextBoxRutaFOTOS)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ButtonRutaBD)
        Me.Controls.Add(Me.TextBoxRutaBD)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CheckBoxImprimeFecha)
        Me.Controls.Add(Me.CheckBoxOrdenDES)
        Me.Controls.Add(Me.TextBoxMoneda)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CheckBoxLocTipo)
        Me.Controls.Add(Me.CheckBoxTasacion)
        Me.Controls.Add(Me.CheckBoxPeso)
        Me.Controls.Add(Me.ComboBoxEstilo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ButtonFuente)
        Me.Controls.Add(Me.TextBoxFuente)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonColorVentana)
        Me.Controls.Add(Me.CheckBoxColorVentana)
        Me.Controls.Add(Me.ButtonColorInicio)
        Me.Controls.Add(Me.CheckBoxColorInicio)
        Me.Controls.Add(Me.ButtonFotoInicio)
        Me.Controls.Add(Me.TextBoxFotoInicio)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxUsuario)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOpciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opciones"
        CType(Me.NumericFilas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericCols, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericSeparacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericAltoTexto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFotoInicio As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFotoInicio As System.Windows.Forms.Button
    Friend WithEvents CheckBoxColorInicio As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonColorInicio As System.Windows.Forms.Button
    Friend WithEvents CheckBoxColorVentana As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonColorVentana As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFuente As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFuente As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEstilo As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxPeso As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTasacion As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLocTipo As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMoneda As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxOrdenDES As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxImprimeFecha As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRutaBD As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRutaBD As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRutaFOTOS As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRutaFOTOS As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRutaYAC As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRutaYAC As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRutaSAL As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRutaSAL As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRutaPDF As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRutaPDF As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTag1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonTag1 As System.Windows.Forms.Button
    Friend WithEvents TextBoxTag2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonTag2 As System.Windows.Forms.Button
    Friend WithEvents TextBoxTag3 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonTag3 As System.Windows.Forms.Button
    Friend WithEvents TextBoxTag4 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonTag4 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NumericFilas As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NumericCols As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NumericSeparacion As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NumericAltoTexto As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
End Class

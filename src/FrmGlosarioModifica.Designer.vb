<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGlosarioModifica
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
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextEspecie = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextSpecie = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextVariedad = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextFormula = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextDescrip = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextHistoria = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextEtimologia = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextYacTipo = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextClasSN = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextClase = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextSubclase = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextFamilia = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextSupergrupo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextGrupo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextSubgrupo = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextSistema = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextHabito = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextClaseSis = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextNotHM = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextElSim = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(12, 12)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Ficha Técnica"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Especie:"
        '
        'TextEspecie
        '
        Me.TextEspecie.Location = New System.Drawing.Point(247, 36)
        Me.TextEspecie.Name = "TextEspecie"
        Me.TextEspecie.Size = New System.Drawing.Size(350, 20)
        Me.TextEspecie.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Especie (inglés):"
        '
        'TextSpecie
        '
        Me.TextSpecie.Location = New System.Drawing.Point(247, 62)
        Me.TextSpecie.Name = "TextSpecie"
        Me.TextSpecie.Size = New System.Drawing.Size(350, 20)
        Me.TextSpecie.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Variedad"
        '
        'TextVariedad
        '
        Me.TextVariedad.Location = New System.Drawing.Point(247, 88)
        Me.TextVariedad.Name = "TextVariedad"
        Me.TextVariedad.Size = New System.Drawing.Size(350, 20)
        Me.TextVariedad.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Fórmula:"
        '
        'TextFormula
        '
        Me.TextFormula.Location = New System.Drawing.Point(247, 114)
        Me.TextFormula.Name = "TextFormula"
        Me.TextFormula.Size = New System.Drawing.Size(350, 20)
        Me.TextFormula.TabIndex = 8
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 143)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "Descripción química:"
        '
        'TextDescrip
        '
        Me.TextDescrip.Location = New System.Drawing.Point(247, 140)
        Me.TextDescrip.Name = "TextDescrip"
        Me.TextDescrip.Size = New System.Drawing.Size(350, 20)
        Me.TextDescrip.TabIndex = 10
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 169)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "Descrito por:"
        '
        'TextHistoria
        '
        Me.TextHistoria.Location = New System.Drawing.Point(247, 166)
        Me.TextHistoria.Name = "TextHistoria"
        Me.TextHistoria.Size = New System.Drawing.Size(350, 20)
        Me.TextHistoria.TabIndex = 12
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 195)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "Etimología:"
        '
        'TextEtimologia
        '
        Me.TextEtimologia.Location = New System.Drawing.Point(247, 192)
        Me.TextEtimologia.Name = "TextEtimologia"
        Me.TextEtimologia.Size = New System.Drawing.Size(350, 20)
        Me.TextEtimologia.TabIndex = 14
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 221)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "Yacimiento tipo:"
        '
        'TextYacTipo
        '
        Me.TextYacTipo.Location = New System.Drawing.Point(247, 218)
        Me.TextYacTipo.Name = "TextYacTipo"
        Me.TextYacTipo.Size = New System.Drawing.Size(350, 20)
        Me.TextYacTipo.TabIndex = 16
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 250)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "Clasificación de la especie"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 277)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Clasificación de  Strunz-Nikel 10ª ed:"
        '
        'TextClasSN
        '
        Me.TextClasSN.Location = New System.Drawing.Point(247, 274)
        Me.TextClasSN.Name = "TextClasSN"
        Me.TextClasSN.Size = New System.Drawing.Size(350, 20)
        Me.TextClasSN.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 303)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Clase:"
        '
        'TextClase
        '
        Me.TextClase.Location = New System.Drawing.Point(247, 300)
        Me.TextClase.Name = "TextClase"
        Me.TextClase.Size = New System.Drawing.Size(350, 20)
        Me.TextClase.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 329)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Subclase:"
        '
        'TextSubclase
        '
        Me.TextSubclase.Location = New System.Drawing.Point(247, 326)
        Me.TextSubclase.Name = "TextSubclase"
        Me.TextSubclase.Size = New System.Drawing.Size(350, 20)
        Me.TextSubclase.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 355)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Familia:"
        '
        'TextFamilia
        '
        Me.TextFamilia.Location = New System.Drawing.Point(247, 352)
        Me.TextFamilia.Name = "TextFamilia"
        Me.TextFamilia.Size = New System.Drawing.Size(350, 20)
        Me.TextFamilia.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 381)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Supergrupo:"
        '
        'TextSupergrupo
        '
        Me.TextSupergrupo.Location = New System.Drawing.Point(247, 378)
        Me.TextSupergrupo.Name = "TextSupergrupo"
        Me.TextSupergrupo.Size = New System.Drawing.Size(350, 20)
        Me.TextSupergrupo.TabIndex = 27
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 407)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Grupo:"
        '
        'TextGrupo
        '
        Me.TextGrupo.Location = New System.Drawing.Point(247, 404)
        Me.TextGrupo.Name = "TextGrupo"
        Me.TextGrupo.Size = New System.Drawing.Size(350, 20)
        Me.TextGrupo.TabIndex = 29
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 433)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Subgrupo:"
        '
        'TextSubgrupo
        '
        Me.TextSubgrupo.Location = New System.Drawing.Point(247, 430)
        Me.TextSubgrupo.Name = "TextSubgrupo"
        Me.TextSubgrupo.Size = New System.Drawing.Size(350, 20)
        Me.TextSubgrupo.TabIndex = 31
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(12, 462)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "Cristalografía básica"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 489)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Sistema cristalino:"
        '
        'TextSistema
        '
        Me.TextSistema.Location = New System.Drawing.Point(247, 486)
        Me.TextSistema.Name = "TextSistema"
        Me.TextSistema.Size = New System.Drawing.Size(350, 20)
        Me.TextSistema.TabIndex = 34
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 515)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Hábito:"
        '
        'TextHabito
        '
        Me.TextHabito.Location = New System.Drawing.Point(247, 512)
        Me.TextHabito.Name = "TextHabito"
        Me.TextHabito.Size = New System.Drawing.Size(350, 20)
        Me.TextHabito.TabIndex = 36
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 541)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "Clase del sistema:"
        '
        'TextClaseSis
        '
        Me.TextClaseSis.Location = New System.Drawing.Point(247, 538)
        Me.TextClaseSis.Name = "TextClaseSis"
        Me.TextClaseSis.Size = New System.Drawing.Size(350, 20)
        Me.TextClaseSis.TabIndex = 38
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 567)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Notación de Hermann-Mauguin:"
        '
        'TextNotHM
        '
        Me.TextNotHM.Location = New System.Drawing.Point(247, 564)
        Me.TextNotHM.Name = "TextNotHM"
        Me.TextNotHM.Size = New System.Drawing.Size(350, 20)
        Me.TextNotHM.TabIndex = 40
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 593)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "Elementos de simetría:"
        '
        'TextElSim
        '
        Me.TextElSim.Location = New System.Drawing.Point(247, 590)
        Me.TextElSim.Name = "TextElSim"
        Me.TextElSim.Size = New System.Drawing.Size(350, 20)
        Me.TextElSim.TabIndex = 42
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(247, 626)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(100, 30)
        Me.ButtonOK.TabIndex = 43
        Me.ButtonOK.Text = "Guardar"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel2
        '
        Me.ButtonCancel2.Location = New System.Drawing.Point(497, 626)
        Me.ButtonCancel2.Name = "ButtonCancel2"
        Me.ButtonCancel2.Size = New System.Drawing.Size(100, 30)
        Me.ButtonCancel2.TabIndex = 44
        Me.ButtonCancel2.Text = "Salir"
        Me.ButtonCancel2.UseVisualStyleBackColor = True
        '
        'FrmGlosarioModifica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 668)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextEspecie)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextSpecie)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextVariedad)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextFormula)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextDescrip)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextHistoria)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextEtimologia)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextYacTipo)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextClasSN)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextClase)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextSubclase)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextFamilia)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextSupergrupo)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextGrupo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextSubgrupo)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextSistema)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextHabito)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextClaseSis)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextNotHM)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextElSim)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCancel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmGlosarioModifica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modificar Glosario"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextEspecie As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextSpecie As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextVariedad As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextFormula As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextDescrip As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextHistoria As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextEtimologia As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextYacTipo As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextClasSN As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextClase As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextSubclase As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextFamilia As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextSupergrupo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextGrupo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextSubgrupo As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextSistema As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextHabito As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextClaseSis As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextNotHM As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextElSim As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel2 As System.Windows.Forms.Button
End Class

''' <summary>
''' Options dialog. It shows the user settings (all but Lenguaje) and the collector's row of
''' Configuracion (Id 1). Aceptar writes both, updates the globals of the Principal module and
''' refreshes FrmInicio; Cancelar closes without changing anything.
''' </summary>
Public Class FrmOpciones

    ''' <summary>
    ''' Texts are set by language first; then each control is filled from the current globals,
    ''' except CheckBoxImprimeFecha, which reads My.Settings directly because it has no global here.
    ''' </summary>
    Private Sub FrmOpciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ColorVentana holds an ARGB integer as a string (ButtonOK stores it with CStr(ToArgb())),
        ' so CInt followed by FromArgb restores the same colour.
        If TrueColorVentana Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        ' Idioma_es and Idioma_en have no block for this form: its texts are set here.
        Select Case My.Settings.Lenguaje
            ' Lenguaje 1 is Spanish and 2 is English; any other value leaves the designer texts in
            ' place.
            Case 1
                Me.Text = "Opciones"
                Label1.Text = "Coleccionista:"
                Label2.Text = "Foto de inicio:"
                CheckBoxColorInicio.Text = "Color de fondo de inicio"
                CheckBoxColorVentana.Text = "Color de fondo de ventanas"
                Label3.Text = "Fuente de inicio:"
                Label4.Text = "Estilo de la fuente:"
                CheckBoxPeso.Text = "Mostrar peso"
                CheckBoxTasacion.Text = "Mostrar tasación"
                CheckBoxLocTipo.Text = "Mostrar localidad tipo"
                Label5.Text = "Moneda:"
                CheckBoxOrdenDES.Text = "Orden descendente"
                CheckBoxImprimeFecha.Text = "Fecha en etiquetas"
                Label6.Text = "Base de datos:"
                Label7.Text = "Fotos de minerales:"
                Label8.Text = "Fotos de yacimientos:"
                Label9.Text = "Fotos de salidas:"
                Label10.Text = "Bibliografía (PDF):"
                Label11.Text = "Etiquetas:"
                Label12.Text = "Filas:"
                Label13.Text = "Columnas:"
                Label14.Text = "Separación:"
                Label15.Text = "Alto del texto:"
                ButtonOK.Text = "Aceptar"
                ButtonCancel.Text = "Cancelar"
            Case 2
                Me.Text = "Options"
                Label1.Text = "Collector:"
                Label2.Text = "Start picture:"
                CheckBoxColorInicio.Text = "Start background colour"
                CheckBoxColorVentana.Text = "Windows background colour"
                Label3.Text = "Start font:"
                Label4.Text = "Font style:"
                CheckBoxPeso.Text = "Show weight"
                CheckBoxTasacion.Text = "Show appraisal"
                CheckBoxLocTipo.Text = "Show type locality"
                Label5.Text = "Currency:"
                CheckBoxOrdenDES.Text = "Descending order"
                CheckBoxImprimeFecha.Text = "Date on labels"
                Label6.Text = "Database:"
                Label7.Text = "Mineral photos:"
                Label8.Text = "Localities photos:"
                Label9.Text = "Trips photos:"
                Label10.Text = "Bibliography (PDF):"
                Label11.Text = "Labels:"
                Label12.Text = "Rows:"
                Label13.Text = "Columns:"
                Label14.Text = "Spacing:"
                Label15.Text = "Text height:"
                ButtonOK.Text = "OK"
                ButtonCancel.Text = "Cancel"
        End Select

        TextBoxUsuario.Text = Coleccionista
        TextBoxFotoInicio.Text = RutaFotoInicio
        CheckBoxColorInicio.Checked = TrueColorInicio
        ' The two colour buttons keep the chosen colours in their BackColor until ButtonOK reads
        ' them back with ToArgb.
        ButtonColorInicio.BackColor = Color.FromArgb(CInt(ColorInicio))
        CheckBoxColorVentana.Checked = TrueColorVentana
        ButtonColorVentana.BackColor = Color.FromArgb(CInt(ColorVentana))
        TextBoxFuente.Text = FuenteUsuario
        ComboBoxEstilo.Text = UserFontStyle
        CheckBoxPeso.Checked = TruePeso
        CheckBoxTasacion.Checked = TrueTasacion
        CheckBoxLocTipo.Checked = TrueLocTipo
        TextBoxMoneda.Text = Moneda
        CheckBoxOrdenDES.Checked = OrdenDES
        CheckBoxImprimeFecha.Checked = My.Settings.CfgImprimeFecha
        TextBoxRutaBD.Text = RutaBD
        TextBoxRutaFOTOS.Text = RutaFOTOS
        TextBoxRutaYAC.Text = RutaYAC
        TextBoxRutaSAL.Text = RutaSAL
        TextBoxRutaPDF.Text = RutaPDF
        TextBoxTag1.Text = CfgTag1
        TextBoxTag2.Text = CfgTag2
        TextBoxTag3.Text = CfgTag3
        TextBoxTag4.Text = CfgTag4
        ' Setting a NumericUpDown.Value outside that control's Minimum and Maximum throws an
        ' ArgumentOutOfRangeException, so stored values must lie in the designer ranges.
        NumericFilas.Value = numfilas
        NumericCols.Value = numcols
        NumericSeparacion.Value = separacion
        NumericAltoTexto.Value = AltoTexto
    End Sub

    '   Each button "ButtonX" fills the box "TextBoxX"
    Private Function CajaDe(Boton As Button) As TextBox
        ' Mid is 1-based, so Mid(Name, 7) drops the six letters of "Button". For example,
        ' ButtonRutaBD becomes "TextBoxRutaBD", and ButtonTag3 becomes "TextBoxTag3".
        Return Me.Controls("TextBox" & Mid(Boton.Name, 7))
    End Function

    ''' <summary>
    ''' One handler serves every button that picks a file; cancelling the dialog leaves the box
    ''' unchanged.
    ''' </summary>
    Private Sub ButtonArchivo_Click(sender As Object, e As EventArgs) Handles ButtonFotoInicio.Click, ButtonRutaBD.Click, ButtonTag1.Click, ButtonTag2.Click, ButtonTag3.Click, ButtonTag4.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then CajaDe(sender).Text = OpenFileDialog1.FileName
    End Sub

    Private Sub ButtonCarpeta_Click(sender As Object, e As EventArgs) Handles ButtonRutaFOTOS.Click, ButtonRutaYAC.Click, ButtonRutaSAL.Click, ButtonRutaPDF.Click
        ' The dialog starts at the path already in the box, so choosing again begins from the
        ' current folder.
        FolderBrowserDialog1.SelectedPath = CajaDe(sender).Text
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then CajaDe(sender).Text = FolderBrowserDialog1.SelectedPath
    End Sub

    '   The chosen colour is shown and kept as the button's own background colour
    Private Sub ButtonColor_Click(sender As Object, e As EventArgs) Handles ButtonColorInicio.Click, ButtonColorVentana.Click
        ' sender is Object, so BackColor is read and written through late binding; cancelling
        ' keeps the old colour.
        ColorDialog1.Color = sender.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then sender.BackColor = ColorDialog1.Color
    End Sub

    '   The font is kept as the text of Font.ToString() that GetFontByString reads; the style is kept separately
    Private Sub ButtonFuente_Click(sender As Object, e As EventArgs) Handles ButtonFuente.Click
        ' The current font is parsed back into the dialog as its starting font; with an empty box
        ' the dialog keeps its own default.
        If TextBoxFuente.Text <> "" Then FontDialog1.Font = GetFontByString(TextBoxFuente.Text)
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            TextBoxFuente.Text = FontDialog1.Font.ToString()
            ' Bold is tested before Italic, so a bold italic font is stored with the style "Bold".
            ComboBoxEstilo.Text = If(FontDialog1.Font.Bold, "Bold", If(FontDialog1.Font.Italic, "Italic", "Regular"))
        End If
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' Row Id 1 of Configuracion is written to the database in use; if that fails nothing changes.
        Try
            ' The ? parameters are positional and must follow the SET list: the font text fills
            ' [Contraseña], and both colours go in as ARGB strings.
            Ejecuta("UPDATE Configuracion SET [Usuario] = ?, [Contraseña] = ?, [Fotoinicio] = ?, [Colorfondoinicio] = ?, [Colorfondoventanas] = ?, [Boolcolorfondoinicio] = ?, [Boolcolorfondoventanas] = ?, [BoolPeso] = ?, [BoolTasacion] = ?, [BoolLocTipo] = ? WHERE [Id] = 1",
                    TextBoxUsuario.Text, TextBoxFuente.Text, TextBoxFotoInicio.Text, CStr(ButtonColorInicio.BackColor.ToArgb()), CStr(ButtonColorVentana.BackColor.ToArgb()),
                    CheckBoxColorInicio.Checked, CheckBoxColorVentana.Checked, CheckBoxPeso.Checked, CheckBoxTasacion.Checked, CheckBoxLocTipo.Checked)
        Catch ex As Exception
            ' The error box is shown and the sub exits before any global or setting is touched, so
            ' a failed write keeps every edit in the dialog.
            MessageBox.Show(ex.Message, "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' The globals change only after the database write has succeeded, and from here on the
        ' rest of the program reads the new values.
        Coleccionista = TextBoxUsuario.Text
        FuenteUsuario = TextBoxFuente.Text
        RutaFotoInicio = TextBoxFotoInicio.Text
        ColorInicio = CStr(ButtonColorInicio.BackColor.ToArgb())
        ColorVentana = CStr(ButtonColorVentana.BackColor.ToArgb())
        TrueColorInicio = CheckBoxColorInicio.Checked
        TrueColorVentana = CheckBoxColorVentana.Checked
        TruePeso = CheckBoxPeso.Checked
        TrueTasacion = CheckBoxTasacion.Checked
        TrueLocTipo = CheckBoxLocTipo.Checked
        UserFontStyle = ComboBoxEstilo.Text
        Moneda = TextBoxMoneda.Text
        OrdenDES = CheckBoxOrdenDES.Checked
        RutaBD = TextBoxRutaBD.Text
        RutaFOTOS = TextBoxRutaFOTOS.Text
        RutaYAC = TextBoxRutaYAC.Text
        RutaSAL = TextBoxRutaSAL.Text
        RutaPDF = TextBoxRutaPDF.Text
        CfgTag1 = TextBoxTag1.Text
        CfgTag2 = TextBoxTag2.Text
        CfgTag3 = TextBoxTag3.Text
        CfgTag4 = TextBoxTag4.Text
        ' Rows, columns, spacing and text height come from NumericUpDown controls and are kept in
        ' both the globals and My.Settings.
        numfilas = NumericFilas.Value
        numcols = NumericCols.Value
        separacion = NumericSeparacion.Value
        AltoTexto = NumericAltoTexto.Value

        ' Only this second group goes to My.Settings, and Save writes it to the user settings
        ' file; collector, colours, font text and the Show flags live in the Configuracion row
        ' instead.
        My.Settings.CfgUserFontStyle = UserFontStyle
        My.Settings.CfgMoneda = Moneda
        My.Settings.CfgOrdenDES = OrdenDES
        ' The date-on-labels choice has no global and is saved only here.
        My.Settings.CfgImprimeFecha = CheckBoxImprimeFecha.Checked
        My.Settings.CfgRutaBD = RutaBD
        My.Settings.CfgRutaFOTOS = RutaFOTOS
        My.Settings.CfgRutaYAC = RutaYAC
        My.Settings.CfgRutaSAL = RutaSAL
        My.Settings.CfgRutaPDF = RutaPDF
        My.Settings.CfgTag1 = CfgTag1
        My.Settings.CfgTag2 = CfgTag2
        My.Settings.CfgTag3 = CfgTag3
        My.Settings.CfgTag4 = CfgTag4
        My.Settings.Cfgnumfilas = numfilas
        My.Settings.Cfgnumcols = numcols
        My.Settings.Cfgseparacion = separacion
        My.Settings.CfgAltoTexto = AltoTexto
        My.Settings.Save()

        ' FrmInicio is refreshed after the globals and settings are set, so it sees the new
        ' values.
        FrmInicio.Inicia()
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ' Closing here writes nothing; only ButtonOK stores changes.
        Me.Close()
    End Sub

End Class

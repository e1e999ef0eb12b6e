''' <summary>
''' Holds the program-wide settings and helpers that the forms share. Public fields keep language,
''' currency, font, colour, path, column-visibility and SQL filter values that forms read and write
''' between each other. Idioma_en and Idioma_es push English or Spanish captions onto the main MDI
''' window and the start form. They touch any other form only when CheckSiFormAbierto finds it open,
''' taking text from the Ingles and Español resources or from literals. GenerarNumero builds four
''' digits from 1 to 9 that add up to 20, the same rule ChequeoNumero tests, and GenerarClave joins
''' two four-character pieces of its input with such a number. The remaining functions are
''' standalone: random letter strings, rebuilding a Font from its ToString text, filtering numeric
''' text, checking photo extensions and undoing EXIF rotation.
''' </summary>
Module Principal
    'Esta variable será =1 si el idioma del programa es Español =2 sy es Inglés
    Public Idioma As Integer
    ''' <summary>
    ''' Currency symbol that the language routines concatenate into captions
    ''' (FrmMineralNuevo.Label11, FrmEstadisticas.RadioButton4), so a new value appears there only
    ''' after Idioma_en or Idioma_es runs again.
    ''' </summary>
    Public Moneda As String = "€"

    '   Control del tipo de letra a utilizar en el programa
    Public FuenteUsuario As String
    ''' <summary>
    ''' Read by GetFontByString to choose the style: "Bold", "Italic" and "Regular" are matched
    ''' exactly, and any other value, including Nothing, leaves the style Regular.
    ''' </summary>
    Public UserFontStyle As String
    '   Control de las imágenes de fondo del programa
    Public RutaFotoInicio As String
    '   Control del color de los formularios del programa
    Public ColorVentana As String
    Public ColorInicio As String
    Public TrueColorVentana As Boolean
    Public TrueColorInicio As Boolean

    '   Control de las columnas visibles en los formularios del programa
    Public TrueTasacion As Boolean
    Public TruePeso As Boolean
    Public TrueLocTipo As Boolean
    '   Control de las copias de seguridad
    Public CopiaSeguridad As String
    '   Variable usada para informar si la ficha que nos disponemos a crear es de menerales nuevos o de coleccionista
    Public NuevoMineralCole As Boolean
    '   Título a mostrar en la cabecera del informe de Catálogo (imprimir) y en el visualizador
    Public Coleccionista As String
    '   Variable que llevarán los strings SQL de Filtro de búsqueda en los formularios
    Public SQLFiltroMinerales As String
    Public SQLFiltroGlosario As String
    Public SQLFiltroYacimiento As String
    Public RutaBD As String

    '   Variable usada para controlar si estamos creando un nuevo yacimiento
    Public NuevoYacimiento As Boolean

    ' Rutas
    Public RutaFOTOS As String
    Public RutaYAC As String
    Public RutaSAL As String
    Public RutaPDF As String

    '   Variable usada para controlar si estamos creando una nueva salida
    Public NuevaSalida As Boolean

    '   -----   Importación desde el GPS   -----
    Public IdYacGPS As Integer  ' Almacena el ID del yacimiento donde se va a grabar la foto
    ' Variables:
    Public numfilas, numcols, separacion As Integer
    Public AltoTexto As Double


    ' Control Visualizador Minerales
    Public BuscarLocTipo As Boolean  ' Si = true entonces buscar por localidad tipo
    Public OrdenDES As Boolean ' si = False entonces es ordenar ascendente, si = True entonces descendente

    Public REVERSO As Integer

    ' Control de los campos varios.
    Public CfgTag1, CfgTag2, CfgTag3, CfgTag4 As String

    ''' <summary>
    ''' Returns True only for numeric text whose digits add up to exactly 20, the same rule
    ''' GenerarNumero uses when it builds its digits; text that IsNumeric rejects returns False
    ''' without any arithmetic.
    ''' </summary>
    Public Function ChequeoNumero(ByVal Numero As String) As Boolean
        ChequeoNumero = False
        If IsNumeric(Numero) = True Then
            ' Numero is a String, so the division relies on VB's implicit conversion to a number.
            ' Fix truncates after each division, and values of 10000 or more keep all their higher
            ' digits in numero1: 12345 gives 12, 3, 4, 5 and a sum of 24.
            Dim numero1 As Integer = CInt(Fix(Numero / 1000))
            Dim numero2 As Integer = CInt(Fix((Numero - numero1 * 1000) / 100))
            Dim numero3 As Integer = CInt(Fix((Numero - numero1 * 1000 - numero2 * 100) / 10))
            ' What remains after removing thousands, hundreds and tens is truncated too, so a
            ' fractional part is dropped: "5267.9" still yields 7 here.
            Dim numero4 As Integer = CInt(Fix(Numero - numero1 * 1000 - numero2 * 100 - numero3 * 10))
            ' Trace for "5267": numero1 = Fix(5.267) = 5, numero2 = Fix(267 / 100) = 2, numero3 =
            ' Fix(67 / 10) = 6, numero4 = 7, so numero5 = 20.
            Dim numero5 As Integer = numero1 + numero2 + numero3 + numero4
            ' Only the exact sum passes: "5555" (20) returns True, while "1234" (10) and "9999"
            ' (36) return False.
            If numero5 = 20 Then
                ChequeoNumero = True
            Else
                ChequeoNumero = False
            End If
        End If
        Return ChequeoNumero
    End Function

    ''' <summary>
    ''' Builds a string of numeroCaracteres random letters drawn from a 52-slot table of upper- and
    ''' lower-case A–Z. A count of zero or less returns an empty string because the second loop
    ''' never runs.
    ''' </summary>
    Public Function GenerarCadena(ByVal numeroCaracteres As Integer) As String
        ' Defino las variables
        Dim Letra(51) As String
        Dim ContadorLetras As Integer
        Dim ContadorLetrasMayusculas As Integer
        Dim Cadena As String
        Dim Random As System.Random

        ' Asigno valor a las letras A-Z en la matriz Letra y ese mismo valor en minúsculas en la posición siguiente
        For ContadorLetrasMayusculas = 65 To 90
            Letra(ContadorLetras) = Chr(ContadorLetrasMayusculas)
            Letra(ContadorLetras + 1) = Letra(ContadorLetras).ToLower()
            ContadorLetras = ContadorLetras + 2
        Next

        ' Asigno valor vacío a mi cadena aleatoria
        Cadena = String.Empty

        ' Defino Random
        Random = New Random(System.DateTime.Now.Millisecond)

        ' Voy concatenando letras aleatorias hasta llegar a la longitud deseada
        For ContadorLetras = 0 To numeroCaracteres - 1
            ' Each position is drawn independently, so letters may repeat and both cases can
            ' appear side by side.
            Dim ValorAleatorio As Integer = Random.Next(0, 51)
            Cadena = Cadena + Letra(ValorAleatorio)
        Next

        ' Devuelvo el valor del método
        Return Cadena
    End Function
    '   Funcion usada en la clave de los programas
    Public Function GenerarNumero() As String
        Dim n1 As Integer
        Dim n2 As Integer
        Dim n3 As Integer
        Dim n4 As Integer
        Dim total As Integer
        ' Draws whole groups of four digits and retries until their sum is exactly 20, so the
        ' returned text always passes ChequeoNumero. Rnd() * 9 + 1 lies in [1, 10), and Int turns
        ' it into a digit from 1 to 9, never 0.
        Do
            n1 = Int((Rnd() * 9) + 1)
            n2 = Int((Rnd() * 9) + 1)
            n3 = Int((Rnd() * 9) + 1)
            n4 = Int((Rnd() * 9) + 1)
            ' Example: the draws 5, 2, 6, 7 total 20 and end the loop, while 9, 9, 1, 4 total 23
            ' and start another round.
            total = n1 + n2 + n3 + n4
        Loop Until total = 20
        ' The & operator joins the digits as text, so the result is always four characters, such
        ' as "5267".
        Return (n1 & n2 & n3 & n4)
    End Function
    ''' <summary>
    ''' Produces "XXXX - YYYY - NNNN" from characters 1–4 and 6–9 of texto plus a fresh
    ''' GenerarNumero result; the fifth character is skipped. Because the digits are random, the
    ''' same input gives a different tail on each call.
    ''' </summary>
    Public Function GenerarClave(ByVal texto As String) As String
        Dim cadena As String = Microsoft.VisualBasic.Left(texto, 9)
        Dim salu, tiem, salida As String
        ' Mid is 1-based and returns fewer characters, or an empty string, when the text is short:
        ' "ABCD-EF" gives salu "ABCD" and tiem "EF".
        salu = Mid(cadena, 1, 4)
        tiem = Mid(cadena, 6, 4)
        ' Example: texto "ABCD-EFGHIJ" is cut to "ABCD-EFGH" and becomes "ABCD - EFGH - 5267" when
        ' GenerarNumero returns "5267".
        salida = salu & " - " & tiem & " - " & GenerarNumero()
        Return (salida)
    End Function

    ''' <summary>
    ''' Rebuilds a Font from text laid out like Font.ToString, for example "[Font: Name=Arial,
    ''' Size=10, Units=3, GdiCharSet=0, GdiVerticalFont=False]". Size, unit, character set and
    ''' vertical flag are read from the text.
    ''' </summary>
    Public Function GetFontByString(ByVal sFont As String) As Font
        ' Drops the first and last characters, which are the square brackets in the ToString
        ' layout. The input must be at least two characters long, or Substring throws.
        sFont = sFont.Substring(1, sFont.Length - 2)

        ' For the sample this leaves " Name=Arial, Size=10, Units=3, GdiCharSet=0,
        ' GdiVerticalFont=False"; the leading spaces are removed per part by Trim below.
        sFont = Replace(sFont, "Font:", vbNullString)

        Dim sFontParts() As String = Split(sFont, ",")

        Dim tmpParts As String()

        ' Defaults used for any key the text lacks: Arial, size 10, Point units, character set 0
        ' and horizontal text.
        Dim sName As String = "Arial"
        Dim iSize As Single = 10
        Dim fFlags As FontStyle = FontStyle.Regular
        ' Font.ToString text carries no style, so the style comes only from the UserFontStyle
        ' field, never from sFont.
        If UserFontStyle = "Bold" Then
            fFlags = FontStyle.Bold
        ElseIf UserFontStyle = "Italic" Then
            fFlags = FontStyle.Italic
        ElseIf UserFontStyle = "Regular" Then
            fFlags = FontStyle.Regular
        End If
        Dim tUnit As GraphicsUnit = GraphicsUnit.Point
        Dim tGDIChar As Byte
        Dim tGDIVerticalFont As Boolean

        ' Each part is trimmed and split on "=", and a part is read only if it has something after
        ' the sign. Keys must match exactly, so under the default binary comparison "name=Arial"
        ' and any unknown key are ignored.
        For Each Part As String In sFontParts
            tmpParts = Split(Trim(Part), "=")

            If tmpParts.GetUpperBound(0) > 0 Then
                If tmpParts(0) = "Name" Then
                    sName = tmpParts(1)
                ElseIf tmpParts(0) = "Size" Then
                    ' CSng and the other conversions below throw when the value text cannot be
                    ' converted, which aborts the whole call instead of falling back to the
                    ' default.
                    iSize = CSng(tmpParts(1))
                ElseIf tmpParts(0) = "Units" Then
                    ' Units holds the numeric GraphicsUnit value written by Font.ToString, for
                    ' example 3 for Point; it is converted back through Integer.
                    tUnit = CInt(tmpParts(1))
                ElseIf tmpParts(0) = "GdiCharSet" Then
                    tGDIChar = CType(tmpParts(1), Byte)
                ElseIf tmpParts(0) = "GdiVerticalFont" Then
                    tGDIVerticalFont = CType(tmpParts(1), Boolean)
                End If
            End If
        Next
        ' Values found in the text override the defaults; a string holding only "[Font:
        ' Name=Tahoma]" yields Tahoma at 10 points in the UserFontStyle style.
        Return New Font(sName, iSize, fFlags, tUnit, tGDIChar, tGDIVerticalFont)
    End Function

    ''' <summary>
    ''' Switches visible captions to English. The main window's menus and tooltips and the FrmInicio
    ''' captions are set unconditionally. Every other form is updated only when CheckSiFormAbierto
    ''' finds it open, because naming a VB default form instance creates it if it does not exist.
    ''' The blocks mirror Idioma_es one for one, so a caption added here needs its counterpart
    ''' there.
    ''' </summary>
    Public Sub Idioma_en()
        ' Most menu captions come from the Ingles resource under a key equal to the control's
        ' name, so a renamed menu item needs a matching resource entry.
        FrmMDIPrincipal.FileMenu.Text = My.Resources.Ingles.FileMenu
        FrmMDIPrincipal.ExitToolStripMenuItem.Text = My.Resources.Ingles.ExitToolStripMenuItem
        FrmMDIPrincipal.ToolsMenu.Text = My.Resources.Ingles.ToolsMenu
        FrmMDIPrincipal.OptionsToolStripMenuItem.Text = My.Resources.Ingles.OptionsToolStripMenuItem
        FrmMDIPrincipal.MToolStripMenuItem.Text = My.Resources.Ingles.MToolStripMenuItem
        FrmMDIPrincipal.ColecciónDeMineralesToolStripMenuItem.Text = My.Resources.Ingles.ColecciónDeMineralesToolStripMenuItem
        FrmMDIPrincipal.VisualizadorDeFotosDeMineralesToolStripMenuItem.Text = My.Resources.Ingles.VisualizadorDeFotosDeMineralesToolStripMenuItem
        FrmMDIPrincipal.GlosarioToolStripMenuItem.Text = My.Resources.Ingles.GlosarioToolStripMenuItem
        FrmMDIPrincipal.EstadísticasToolStripMenuItem.Text = My.Resources.Ingles.EstadísticasToolStripMenuItem
        FrmMDIPrincipal.YacimientosToolStripMenuItem.Text = My.Resources.Ingles.YacimientosToolStripMenuItem
        FrmMDIPrincipal.GeolocalizadorToolStripMenuItem.Text = My.Resources.Ingles.GeolocalizadorToolStripMenuItem
        FrmMDIPrincipal.SalidasToolStripMenuItem.Text = My.Resources.Ingles.SalidasToolStripMenuItem
        FrmMDIPrincipal.HerramientasToolStripMenuItem.Text = My.Resources.Ingles.HerramientasToolStripMenuItem

        FrmMDIPrincipal.CompactarBDToolStripMenuItem.Text = My.Resources.Ingles.CompactarBDToolStripMenuItem
        FrmMDIPrincipal.CopiaSeguridadBDToolStripMenuItem.Text = My.Resources.Ingles.CopiaSeguridadBDToolStripMenuItem
        FrmMDIPrincipal.ChequeoDeFotosToolStripMenuItem.Text = My.Resources.Ingles.ChequeoDeFotosToolStripMenuItem

        FrmMDIPrincipal.YacimientosToolStripMenuItem.Text = My.Resources.Ingles.YacimientosToolStripMenuItem

        ' This caption is a literal English string, while Idioma_es reads the same item from the
        ' Español resource.
        FrmMDIPrincipal.ImportarDatosDeVersiónAnteriorToolStripMenuItem.Text = "Import data from Excel files"
        FrmMDIPrincipal.ToolBarToolStripMenuItem.Text = My.Resources.Ingles.ToolBarToolStripMenuItem
        FrmMDIPrincipal.StatusBarToolStripMenuItem.Text = My.Resources.Ingles.StatusBarToolStripMenuItem
        FrmMDIPrincipal.WindowsMenu.Text = My.Resources.Ingles.WindowsMenu
        FrmMDIPrincipal.ViewMenu.Text = My.Resources.Ingles.ViewMenu
        FrmMDIPrincipal.BibliotecaToolStripMenuItem.Text = My.Resources.Ingles.BibliotecaToolStripMenuItem
        FrmMDIPrincipal.CascadeToolStripMenuItem.Text = My.Resources.Ingles.CascadeToolStripMenuItem
        FrmMDIPrincipal.TileVerticalToolStripMenuItem.Text = My.Resources.Ingles.TileVerticalToolStripMenuItem
        FrmMDIPrincipal.TileHorizontalToolStripMenuItem.Text = My.Resources.Ingles.TileHorizontalToolStripMenuItem
        FrmMDIPrincipal.CloseAllToolStripMenuItem.Text = My.Resources.Ingles.CloseAllToolStripMenuItem
        FrmMDIPrincipal.HelpMenu.Text = My.Resources.Ingles.HelpMenu
        FrmMDIPrincipal.IdiomaToolStripMenuItem.Text = My.Resources.Ingles.IdiomaToolStripMenuItem
        FrmMDIPrincipal.AyudaToolStripMenuItem.Text = My.Resources.Ingles.AyudaToolStripMenuItem
        FrmMDIPrincipal.AboutToolStripMenuItem.Text = My.Resources.Ingles.AboutToolStripMenuItem

        ' The toolbar buttons only receive tooltips here; their Text is left as it is.
        FrmMDIPrincipal.ToolStripButton1.ToolTipText = My.Resources.Ingles.ToolStripButton1
        FrmMDIPrincipal.ToolStripButton2.ToolTipText = My.Resources.Ingles.ToolStripButton2
        FrmMDIPrincipal.ToolStripButton3.ToolTipText = My.Resources.Ingles.ToolStripButton3
        FrmMDIPrincipal.ToolStripButton4.ToolTipText = My.Resources.Ingles.ToolStripButton4
        FrmMDIPrincipal.ToolStripButton5.ToolTipText = My.Resources.Ingles.ToolStripButton5
        FrmMDIPrincipal.ToolStripButton6.ToolTipText = My.Resources.Ingles.ToolStripButton6
        FrmMDIPrincipal.ToolStripButton7.ToolTipText = My.Resources.Ingles.ToolStripButton7
        FrmMDIPrincipal.ToolStripButton8.ToolTipText = My.Resources.Ingles.ToolStripButton8

        'Inicio
        FrmInicio.Text = "Start"
        ' PictureBox1 on the start form is hidden in English and shown again by Idioma_es.
        ' FrmInicio is used without an open-form check, so its default instance is created if it
        ' does not exist yet.
        FrmInicio.PictureBox1.Visible = False
        FrmInicio.LabelColeccionMinerales.Text = My.Resources.Ingles.LabelColeccionMinerales
        'Minerales
        If CheckSiFormAbierto("FrmMinerales") = True Then
            ' Runs only when a form whose Name is "FrmMinerales" is open; the check uses the
            ' form's Name, not the caption being changed here.
            FrmMinerales.Text = "Minerals Collection"
            FrmMinerales.labelNew.Text = My.Resources.Ingles.labelNew
            FrmMinerales.labelEditar.Text = My.Resources.Ingles.labelEditar
            FrmMinerales.labelEliminar.Text = My.Resources.Ingles.labelEliminar
            FrmMinerales.CheckBoxFilter.Text = My.Resources.Ingles.CheckBoxFilter
            FrmMinerales.labelBuscar.Text = My.Resources.Ingles.labelBuscar
            FrmMinerales.LabelImprimir.Text = My.Resources.Ingles.LabelImprimir
            FrmMinerales.LabelPic.Text = My.Resources.Ingles.LabelPic
            FrmMinerales.LabelPicNotas.Text = My.Resources.Ingles.LabelPicNotas
            FrmMinerales.LabelFichaMineral.Text = My.Resources.Ingles.LabelFichaMineral
            FrmMinerales.LabelNum.Text = My.Resources.Ingles.LabelNum
            FrmMinerales.CheckBoxLocTipo.Text = My.Resources.Ingles.CheckBoxLocTipo
            FrmMinerales.LabelMinasociados.Text = My.Resources.Ingles.LabelMinasociados
            FrmMinerales.LabelDimensiones.Text = My.Resources.Ingles.LabelDimensiones
            FrmMinerales.LabelCristal.Text = My.Resources.Ingles.LabelCristal
            FrmMinerales.LabelPeso.Text = My.Resources.Ingles.LabelPeso
            FrmMinerales.LabelPrecio.Text = My.Resources.Ingles.LabelPrecio
            FrmMinerales.LabelNotas.Text = My.Resources.Ingles.LabelNotas
            FrmMinerales.LabelTasacion.Text = My.Resources.Ingles.LabelTasacion

            ' Only the fixed caption of lblNumberObjects is set; no count is written by this
            ' routine.
            FrmMinerales.lblNumberObjects.Text = My.Resources.Ingles.lblNumberObjects
            FrmMinerales.labelProteger.Text = My.Resources.Ingles.labelProteger

            FrmMinerales.LabelInfo.Text = "Additional Information"

            ' The two languages use separate radio buttons: English shows 4 to 6 and hides 1 to 3,
            ' and Idioma_es does the reverse. The captions of these buttons are not assigned in
            ' either routine.
            FrmMinerales.RadioButton3.Visible = False
            FrmMinerales.RadioButton2.Visible = False
            FrmMinerales.RadioButton1.Visible = False

            FrmMinerales.RadioButton4.Visible = True
            FrmMinerales.RadioButton5.Visible = True
            FrmMinerales.RadioButton6.Visible = True

            ' Crystallography and classification captions are literal strings in both routines,
            ' not resource entries.
            FrmMinerales.Label26.Text = "Crystal system:"
            FrmMinerales.Label33.Text = "Comment:"
            FrmMinerales.Label32.Text = "Crystal Class:"
            FrmMinerales.Label30.Text = "Hermann–Mauguin notation:"
            FrmMinerales.Label31.Text = "Elements of symmetry:"
            FrmMinerales.Label29.Text = "Described by:"
            FrmMinerales.Label28.Text = "Etymology:"
            FrmMinerales.Label27.Text = "Type Locality:"
            FrmMinerales.Label16.Text = "Nickel–Strunz classification 10th:"
            FrmMinerales.Label20.Text = "Class:"
            FrmMinerales.Label22.Text = "Subclass:"
            FrmMinerales.Label25.Text = "Family:"
            FrmMinerales.Label24.Text = "Supergroup:"
            FrmMinerales.Label21.Text = "Group:"
            FrmMinerales.Label17.Text = "Subgroup:"

        End If
        ' Minerales Nuevo
        If CheckSiFormAbierto("FrmMineralNuevo") Then
            ' FrmMineralNuevo keeps its window caption in both languages; only its controls are
            ' relabelled.
            FrmMineralNuevo.CheckBoxProtegido.Text = My.Resources.Ingles.CheckBoxProtegido
            FrmMineralNuevo.LabelMinasociados.Text = My.Resources.Ingles.LabelMinasociados
            FrmMineralNuevo.LabelDimensiones.Text = My.Resources.Ingles.LabelDimensiones
            FrmMineralNuevo.LabelCristal.Text = My.Resources.Ingles.LabelCristal
            FrmMineralNuevo.LabelPeso.Text = My.Resources.Ingles.LabelPeso
            FrmMineralNuevo.LabelPrecio.Text = My.Resources.Ingles.LabelPrecio
            FrmMineralNuevo.LabelNotas.Text = My.Resources.Ingles.LabelNotas
            FrmMineralNuevo.Label1.Text = "About Mineral"
            FrmMineralNuevo.LabelVariedad.Text = "Variety"
            FrmMineralNuevo.LabelFechaAdq.Text = "Acquisition date"
            FrmMineralNuevo.GroupBox1.Text = "Origin:"
            FrmMineralNuevo.LabelLoc.Text = "Locality:"
            FrmMineralNuevo.LabelPais.Text = "Country"
            FrmMineralNuevo.CheckBoxLocTipo.Text = "Type Locality"
            FrmMineralNuevo.GroupBox2.Text = "Description:"
            FrmMineralNuevo.GroupBox3.Text = "Additional Information:"
            FrmMineralNuevo.GroupBox4.Text = "Value"
            FrmMineralNuevo.Label20.Text = "Appraised Value"
            ' Moneda is read at this moment, giving "€ at" with the default symbol.
            FrmMineralNuevo.Label11.Text = Moneda + " at"
            FrmMineralNuevo.Label14.Text = "by"
            FrmMineralNuevo.ButtonNuevo.Text = "New"
            FrmMineralNuevo.ButtonOK.Text = "Save"
            FrmMineralNuevo.Label42.Text = "Photos / videos associated with the item"
            FrmMineralNuevo.Label22.Text = "Notes"
            FrmMineralNuevo.ButtonGuardarFoto.Text = "Save          File  "
            FrmMineralNuevo.ButtonEliminarFoto.Text = "Delete       File   "
            FrmMineralNuevo.ButtonCancel.Text = "Exit"
        End If
        'Glosario
        If CheckSiFormAbierto("FrmGlosario") = True Then
            FrmGlosario.Text = "Glossary of Mineral Species"
            FrmGlosario.Label27.Text = "Mineral data"
            FrmGlosario.Label25.Text = "Classification"
            FrmGlosario.Label26.Text = "Crystallography"
            FrmGlosario.Label28.Text = "Varieties"
            FrmGlosario.labelEditar.Text = My.Resources.Ingles.labelEditar
            FrmGlosario.labelEliminar.Text = My.Resources.Ingles.labelEliminar
            FrmGlosario.CheckBoxFilter.Text = My.Resources.Ingles.CheckBoxFilter
            FrmGlosario.labelBuscar.Text = My.Resources.Ingles.labelBuscar

            FrmGlosario.lblNumberObjects.Text = "Species number:"
            FrmGlosario.Label29.Text = "Varieties number:"

            FrmGlosario.Label14.Text = "Specie:"
            FrmGlosario.Label12.Text = "Specie (english):"
            FrmGlosario.Label2.Text = "Formula:"
            FrmGlosario.Label20.Text = "Chemical description:"
            FrmGlosario.Label21.Text = "Described by:"
            FrmGlosario.Label22.Text = "Etymology:"
            FrmGlosario.Label23.Text = "Type Locality:"
            FrmGlosario.Label15.Text = "Nickel–Strunz classification 10th:"
            FrmGlosario.Label6.Text = "Class:"
            FrmGlosario.Label7.Text = "Subclass:"
            FrmGlosario.Label8.Text = "Family:"
            FrmGlosario.Label9.Text = "Supergroup:"
            FrmGlosario.Label10.Text = "Group:"
            FrmGlosario.Label11.Text = "Subgroup:"
            FrmGlosario.Label1.Text = "Crystal system:"
            FrmGlosario.Label19.Text = "Comment:"
            FrmGlosario.Label17.Text = "Crystal Class:"
            FrmGlosario.Label18.Text = "Hermann–Mauguin notation:"
            FrmGlosario.Label16.Text = "Elements of symmetry:"

        End If
        ' Modificar Glosario
        If CheckSiFormAbierto("FrmGlosarioModifica") = True Then
            ' Uses the same field captions as FrmGlosario, so an open edit window and the list
            ' window show matching wording.
            FrmGlosarioModifica.Text = "Modify Glossary"
            FrmGlosarioModifica.Label27.Text = "Mineral data"
            FrmGlosarioModifica.Label25.Text = "Classification"
            FrmGlosarioModifica.Label26.Text = "Crystallography"
            FrmGlosarioModifica.Label3.Text = "Variety"

            FrmGlosarioModifica.Label14.Text = "Specie:"
            FrmGlosarioModifica.Label12.Text = "Specie (english):"
            FrmGlosarioModifica.Label2.Text = "Formula:"
            FrmGlosarioModifica.Label20.Text = "Chemical description:"
            FrmGlosarioModifica.Label21.Text = "Described by:"
            FrmGlosarioModifica.Label22.Text = "Etymology:"
            FrmGlosarioModifica.Label23.Text = "Type Locality:"
            FrmGlosarioModifica.Label15.Text = "Nickel–Strunz classification 10th:"
            FrmGlosarioModifica.Label6.Text = "Class:"
            FrmGlosarioModifica.Label7.Text = "Subclass:"
            FrmGlosarioModifica.Label8.Text = "Family:"
            FrmGlosarioModifica.Label9.Text = "Supergroup:"
            FrmGlosarioModifica.Label10.Text = "Group:"
            FrmGlosarioModifica.Label11.Text = "Subgroup:"
            FrmGlosarioModifica.Label1.Text = "Crystal system:"
            FrmGlosarioModifica.Label19.Text = "Comment:"
            FrmGlosarioModifica.Label17.Text = "Crystal Class:"
            FrmGlosarioModifica.Label18.Text = "Hermann–Mauguin notation:"
            FrmGlosarioModifica.Label16.Text = "Elements of symmetry:"
            FrmGlosarioModifica.ButtonOK.Text = "Save"
            FrmGlosarioModifica.ButtonCancel2.Text = "Exit"
        End If
        'Buscar Glosario
        If CheckSiFormAbierto("FrmBuscarGlosario") = True Then
            FrmBuscarGlosario.Text = "Search specie"
            FrmBuscarGlosario.Label1.Text = "Filter by :"
            FrmBuscarGlosario.CheckBoxEspecie.Text = "Specie"
            FrmBuscarGlosario.CheckBoxFormula.Text = "Formula"
            FrmBuscarGlosario.CheckBoxSistema.Text = "Crystal system:"
            FrmBuscarGlosario.CheckBoxClase.Text = "Class"
            FrmBuscarGlosario.CheckBoxSubclase.Text = "Subclass"
            FrmBuscarGlosario.lblNumberObjects.Text = "Species number:"
            FrmBuscarGlosario.ButtonFiltro.Text = "Filter"
            FrmBuscarGlosario.Button1.Text = "Apply"
            FrmBuscarGlosario.ButtonCancel2.Text = "Cancel"
        End If
        'Estadisticas
        If CheckSiFormAbierto("FrmEstadisticas") = True Then
            FrmEstadisticas.Text = "Statistics Module"
            FrmEstadisticas.LabelFichaMineral.Text = "Statistics by:"
            FrmEstadisticas.GroupBox2.Text = "     X axis     "
            FrmEstadisticas.GroupBox3.Text = "     Y axis     "
            FrmEstadisticas.RadioButton1.Text = "Years"
            FrmEstadisticas.RadioButton2.Text = "Countries"
            FrmEstadisticas.RadioButton3.Text = "Items number"
            ' The radio button shows only the currency symbol, "€" with the default, in both
            ' languages.
            FrmEstadisticas.RadioButton4.Text = Moneda
            FrmEstadisticas.CheckBox1.Text = "Set time limit"
            FrmEstadisticas.Label1.Text = "< Period <"
            FrmEstadisticas.Label2.Text = "* Double click to see records"
        End If
        ' Yacimientos
        If CheckSiFormAbierto("FrmYacimientos") = True Then
            FrmYacimientos.Text = "Localities"
            ' The list forms share the resource keys labelNew, labelEditar, labelEliminar,
            ' CheckBoxFilter and labelBuscar with FrmMinerales, so editing one of those resource
            ' strings changes every form that uses it.
            FrmYacimientos.labelNew.Text = My.Resources.Ingles.labelNew
            FrmYacimientos.labelEditar.Text = My.Resources.Ingles.labelEditar
            FrmYacimientos.labelEliminar.Text = My.Resources.Ingles.labelEliminar
            FrmYacimientos.CheckBoxFilter.Text = My.Resources.Ingles.CheckBoxFilter
            FrmYacimientos.labelBuscar.Text = My.Resources.Ingles.labelBuscar
            FrmYacimientos.lblNumberObjects.Text = "Number of localities:"
            FrmYacimientos.Label30.Text = "Export Localities"
            FrmYacimientos.Label27.Text = "Information associated with the deposit"
            FrmYacimientos.Label10.Text = "Mineralogy"
            FrmYacimientos.Label11.Text = "Notes"
            FrmYacimientos.Label16.Text = "Latitude / Longitude:"
            FrmYacimientos.Label13.Text = "Associated Pdf files:"

            FrmYacimientos.Label1.Text = "Locality"
            FrmYacimientos.Label15.Text = "No."
            FrmYacimientos.Label7.Text = "Mine"
            FrmYacimientos.Label6.Text = "Nearest town"
            FrmYacimientos.Label8.Text = "County"
            FrmYacimientos.Label9.Text = "Province"
            FrmYacimientos.Label12.Text = "Region"
            FrmYacimientos.Label14.Text = "Country"
            FrmYacimientos.Label19.Text = "Photo"
            FrmYacimientos.Label18.Text = "Notes"


        End If
        ' Yacimientos Nuevo
        If CheckSiFormAbierto("FrmYacimientoNuevo") = True Then
            FrmYacimientoNuevo.Text = "Edit Locality"
            FrmYacimientoNuevo.Label1.Text = "Locality"
            FrmYacimientoNuevo.Label7.Text = "Mine"
            FrmYacimientoNuevo.Label6.Text = "Nearest town"
            FrmYacimientoNuevo.Label8.Text = "County"
            FrmYacimientoNuevo.Label9.Text = "Province"
            FrmYacimientoNuevo.Label12.Text = "Region"
            FrmYacimientoNuevo.Label2.Text = "Country"
            FrmYacimientoNuevo.Label4.Text = "Locality"
            FrmYacimientoNuevo.Label10.Text = "Mineralogy"
            FrmYacimientoNuevo.Label11.Text = "Notes"
            FrmYacimientoNuevo.Label16.Text = "GPS coordinates:"
            FrmYacimientoNuevo.Label1.Text = "About Locality"
            FrmYacimientoNuevo.Label42.Text = "Associated photos"
            FrmYacimientoNuevo.Label3.Text = "Photo"
            FrmYacimientoNuevo.Label22.Text = "Notes"
            FrmYacimientoNuevo.ButtonAgregarFoto.Text = "Add Photo / Video"
            FrmYacimientoNuevo.ButtonEliminarFoto.Text = "Delete file"
            FrmYacimientoNuevo.ButtonGuardarFoto.Text = "Save file"
            FrmYacimientoNuevo.ButtonNuevo.Text = "New"
            FrmYacimientoNuevo.ButtonOK.Text = "Save"
            FrmYacimientoNuevo.ButtonCancel.Text = "Exit"
        End If
        'Buscar Yacimiento
        If CheckSiFormAbierto("FrmBuscarYacimiento") = True Then
            FrmBuscarYacimiento.Text = "Search Locality"
            FrmBuscarYacimiento.Label1.Text = "Filter by :"
            FrmBuscarYacimiento.CheckBoxMina.Text = "Mine"
            FrmBuscarYacimiento.CheckBoxLocalidad.Text = "Nearest town"
            FrmBuscarYacimiento.CheckBoxMunicipio.Text = "County"
            FrmBuscarYacimiento.CheckBoxRegion.Text = "Region"
            FrmBuscarYacimiento.CheckBoxPais.Text = "Country"
            FrmBuscarYacimiento.CheckBoxYacimiento.Text = "Locality"
            FrmBuscarYacimiento.ButtonFiltro.Text = "Filter"
            FrmBuscarYacimiento.Button1.Text = "Apply"
            FrmBuscarYacimiento.ButtonCancel2.Text = "Cancel"
            FrmBuscarYacimiento.lblNumberObjects.Text = "Number of localities:"

        End If
        ' Verificar fotos
        If CheckSiFormAbierto("FrmComprobarFotos") = True Then
            ' The labels come in three pairs for minerals, localities and trips. Each pair
            ' captions one list of database photos missing from the folder and one of folder
            ' photos missing from the database.
            FrmComprobarFotos.Text = "Checking of stored photos"
            FrmComprobarFotos.Label1.Text = "Stored photos in the database and that they are not in the storage folder:"
            FrmComprobarFotos.Label2.Text = "Stored photos in the storage folder and that they are not in the database"
            FrmComprobarFotos.Label3.Text = "Photos of Minerals"
            FrmComprobarFotos.Label8.Text = "Stored photos in the database and that they are not in the storage folder:"
            FrmComprobarFotos.Label7.Text = "Stored photos in the storage folder and that they are not in the database"
            FrmComprobarFotos.Label4.Text = "Photos of Localities"
            FrmComprobarFotos.Label13.Text = "Stored photos in the database and that they are not in the storage folder:"
            FrmComprobarFotos.Label12.Text = "Stored photos in the storage folder and that they are not in the database"
            FrmComprobarFotos.Label9.Text = "Photos of Mineralogical trips"
            FrmComprobarFotos.ButtonCalcular.Text = "Check    Photos"
            FrmComprobarFotos.ButtonCancel.Text = "Exit"
        End If
        'Google
        If CheckSiFormAbierto("FrmGoogle") = True Then
            FrmGoogle.Text = "Geo Map"
            FrmGoogle.LabelFicha.Text = "Filter by:"
            FrmGoogle.CheckBoxPais.Text = "Country:"
            FrmGoogle.CheckBoxRegion.Text = "Region"
            FrmGoogle.lblNumberObjects.Text = "No. of Localities:"
            FrmGoogle.Label1.Text = "All"

        End If
        ' Salidas
        If CheckSiFormAbierto("FrmSalidas") = True Then
            FrmSalidas.Text = "Mineralogical trips"
            ' FrmSalidas takes only its new, edit and delete labels from the resource; all its
            ' field captions are literals.
            FrmSalidas.labelNew.Text = My.Resources.Ingles.labelNew
            FrmSalidas.labelEditar.Text = My.Resources.Ingles.labelEditar
            FrmSalidas.labelEliminar.Text = My.Resources.Ingles.labelEliminar
            FrmSalidas.lblNumberObjects.Text = "Number of trips:"
            FrmSalidas.Label1.Text = "Mineralogical trip"
            FrmSalidas.Label15.Text = "No."
            FrmSalidas.Label7.Text = "Date"
            FrmSalidas.Label12.Text = "Trip"
            FrmSalidas.Label14.Text = "Friends"
            FrmSalidas.Label6.Text = "Minerals"
            FrmSalidas.Label10.Text = "Notes I"
            FrmSalidas.Label11.Text = "Notes II"
            FrmSalidas.Label18.Text = "Notes"

        End If
        ' Salidas Nueva
        If CheckSiFormAbierto("FrmSalidaNueva") = True Then
            FrmSalidaNueva.Text = "Modify / Add Mineralogical trip"
            FrmSalidaNueva.Label1.Text = "Mineralogical trip"
            FrmSalidaNueva.Label7.Text = "Date"
            FrmSalidaNueva.Label12.Text = "Trip"
            FrmSalidaNueva.Label14.Text = "Friends"
            FrmSalidaNueva.Label6.Text = "Minerals"
            FrmSalidaNueva.Label10.Text = "Friends"
            FrmSalidaNueva.Label10.Text = "Notes I"
            FrmSalidaNueva.Label11.Text = "Notes II"
            FrmSalidaNueva.Label22.Text = "Notes"
            FrmSalidaNueva.Label42.Text = "Associated Photos and Videos"
            FrmSalidaNueva.ButtonOK.Text = "Save"
            FrmSalidaNueva.ButtonCancel.Text = "Exit"
            FrmSalidaNueva.ButtonGuardarFoto.Text = "Save Photo"
            FrmSalidaNueva.ButtonEliminarFoto.Text = "Delete Photo"

        End If
        ' Salidas mineralogicas / Biblio
        If CheckSiFormAbierto("FrmBiblio") = True Then
            FrmBiblio.Text = "Library"
            ' FrmBiblio gets only new and delete labels from the resource; no edit, filter or
            ' search label is set for it.
            FrmBiblio.labelNew.Text = My.Resources.Ingles.labelNew
            FrmBiblio.labelEliminar.Text = My.Resources.Ingles.labelEliminar
            FrmBiblio.lblNumberObjects.Text = "Number of files:"
            FrmBiblio.Label27.Text = "Library pdf files"
            FrmBiblio.Label2.Text = "Associated deposit:"
        End If
        ' Visualizar Foto(ampliada)
        If CheckSiFormAbierto("FrmVerFoto") = True Then

            FrmVerFoto.Text = "Photo Viewer"
            ' On this form the control named ButtonCancel carries the delete caption and Button1
            ' carries the exit caption.
            FrmVerFoto.ButtonCancel.Text = "Delete File"
            FrmVerFoto.Button1.Text = "Exit"

        End If
        ' Visualizador Minerales
        If CheckSiFormAbierto("FrmMineralesVisualizador") = True Then

            FrmMineralesVisualizador.ToolStripLabel1.Text = "Filter By:"
            FrmMineralesVisualizador.ToolStripLabel2.Text = "Order by:"
            ' The word order depends on the language: with Coleccionista "MUSEUM" this gives
            ' "MUSEUM COLLECTION", while Idioma_es gives "COLECCIÓN MUSEUM".
            FrmMineralesVisualizador.Labeltitulo.Text = Coleccionista + " COLLECTION"
            ' The viewer reuses the FrmMinerales resource keys for its field labels, so both forms
            ' show identical captions.
            FrmMineralesVisualizador.Label1.Text = My.Resources.Ingles.LabelFichaMineral
            FrmMineralesVisualizador.Label15.Text = My.Resources.Ingles.LabelNum
            FrmMineralesVisualizador.Label12.Text = My.Resources.Ingles.LabelMinasociados
            FrmMineralesVisualizador.Label7.Text = My.Resources.Ingles.LabelDimensiones
            FrmMineralesVisualizador.Label8.Text = My.Resources.Ingles.LabelCristal
            FrmMineralesVisualizador.Label9.Text = My.Resources.Ingles.LabelPeso
            FrmMineralesVisualizador.Label13.Text = My.Resources.Ingles.LabelPrecio
            FrmMineralesVisualizador.Label10.Text = My.Resources.Ingles.LabelNotas
            FrmMineralesVisualizador.Label11.Text = "Additional Information:"
            FrmMineralesVisualizador.Label14.Text = "Photo:"

            ' CargaOrdenarlistbox is called after the viewer's labels are set; it is the only form
            ' method either language routine calls.
            FrmMineralesVisualizador.CargaOrdenarlistbox()

        End If

    End Sub
    ''' <summary>
    ''' Spanish counterpart of Idioma_en, with the same open-form checks and the same controls.
    ''' FrmBiblio is handled last here and before the viewer in the English routine, which changes
    ''' nothing because the blocks are independent.
    ''' </summary>
    Public Sub Idioma_es()
        FrmMDIPrincipal.FileMenu.Text = My.Resources.Español.FileMenu
        FrmMDIPrincipal.ExitToolStripMenuItem.Text = My.Resources.Español.ExitToolStripMenuItem
        FrmMDIPrincipal.ToolsMenu.Text = My.Resources.Español.ToolsMenu
        FrmMDIPrincipal.OptionsToolStripMenuItem.Text = My.Resources.Español.OptionsToolStripMenuItem
        FrmMDIPrincipal.MToolStripMenuItem.Text = My.Resources.Español.MToolStripMenuItem
        FrmMDIPrincipal.ColecciónDeMineralesToolStripMenuItem.Text = My.Resources.Español.ColecciónDeMineralesToolStripMenuItem
        FrmMDIPrincipal.VisualizadorDeFotosDeMineralesToolStripMenuItem.Text = My.Resources.Español.VisualizadorDeFotosDeMineralesToolStripMenuItem
        FrmMDIPrincipal.GlosarioToolStripMenuItem.Text = My.Resources.Español.GlosarioToolStripMenuItem
        FrmMDIPrincipal.EstadísticasToolStripMenuItem.Text = My.Resources.Español.EstadísticasToolStripMenuItem
        FrmMDIPrincipal.YacimientosToolStripMenuItem.Text = My.Resources.Español.YacimientosToolStripMenuItem
        FrmMDIPrincipal.GeolocalizadorToolStripMenuItem.Text = My.Resources.Español.GeolocalizadorToolStripMenuItem
        FrmMDIPrincipal.SalidasToolStripMenuItem.Text = My.Resources.Español.SalidasToolStripMenuItem
        FrmMDIPrincipal.HerramientasToolStripMenuItem.Text = My.Resources.Español.HerramientasToolStripMenuItem

        FrmMDIPrincipal.CompactarBDToolStripMenuItem.Text = My.Resources.Español.CompactarBDToolStripMenuItem
        FrmMDIPrincipal.CopiaSeguridadBDToolStripMenuItem.Text = My.Resources.Español.CopiaSeguridadBDToolStripMenuItem
        FrmMDIPrincipal.ChequeoDeFotosToolStripMenuItem.Text = My.Resources.Español.ChequeoDeFotosToolStripMenuItem

        FrmMDIPrincipal.YacimientosToolStripMenuItem.Text = My.Resources.Español.YacimientosToolStripMenuItem

        ' Unlike the English routine, this caption comes from the resource file.
        FrmMDIPrincipal.ImportarDatosDeVersiónAnteriorToolStripMenuItem.Text = My.Resources.Español.ImportarDatosDeVersiónAnteriorToolStripMenuItem
        FrmMDIPrincipal.ToolBarToolStripMenuItem.Text = My.Resources.Español.ToolBarToolStripMenuItem
        FrmMDIPrincipal.StatusBarToolStripMenuItem.Text = My.Resources.Español.StatusBarToolStripMenuItem
        FrmMDIPrincipal.WindowsMenu.Text = My.Resources.Español.WindowsMenu
        FrmMDIPrincipal.ViewMenu.Text = My.Resources.Español.ViewMenu
        FrmMDIPrincipal.BibliotecaToolStripMenuItem.Text = My.Resources.Español.BibliotecaToolStripMenuItem
        FrmMDIPrincipal.CascadeToolStripMenuItem.Text = My.Resources.Español.CascadeToolStripMenuItem
        FrmMDIPrincipal.TileVerticalToolStripMenuItem.Text = My.Resources.Español.TileVerticalToolStripMenuItem
        FrmMDIPrincipal.TileHorizontalToolStripMenuItem.Text = My.Resources.Español.TileHorizontalToolStripMenuItem
        FrmMDIPrincipal.CloseAllToolStripMenuItem.Text = My.Resources.Español.CloseAllToolStripMenuItem
        FrmMDIPrincipal.HelpMenu.Text = My.Resources.Español.HelpMenu
        FrmMDIPrincipal.IdiomaToolStripMenuItem.Text = My.Resources.Español.IdiomaToolStripMenuItem
        FrmMDIPrincipal.AyudaToolStripMenuItem.Text = My.Resources.Español.AyudaToolStripMenuItem
        FrmMDIPrincipal.AboutToolStripMenuItem.Text = My.Resources.Español.AboutToolStripMenuItem

        FrmMDIPrincipal.ToolStripButton1.ToolTipText = My.Resources.Español.ToolStripButton1
        FrmMDIPrincipal.ToolStripButton2.ToolTipText = My.Resources.Español.ToolStripButton2
        FrmMDIPrincipal.ToolStripButton3.ToolTipText = My.Resources.Español.ToolStripButton3
        FrmMDIPrincipal.ToolStripButton4.ToolTipText = My.Resources.Español.ToolStripButton4
        FrmMDIPrincipal.ToolStripButton5.ToolTipText = My.Resources.Español.ToolStripButton5
        FrmMDIPrincipal.ToolStripButton6.ToolTipText = My.Resources.Español.ToolStripButton6
        FrmMDIPrincipal.ToolStripButton7.ToolTipText = My.Resources.Español.ToolStripButton7
        FrmMDIPrincipal.ToolStripButton8.ToolTipText = My.Resources.Español.ToolStripButton8

        FrmInicio.Text = "Inicio"
        ' Shows the start picture that Idioma_en hides.
        FrmInicio.PictureBox1.Visible = True
        FrmInicio.LabelColeccionMinerales.Text = My.Resources.Español.LabelColeccionMinerales
        'Minerales
        If CheckSiFormAbierto("FrmMinerales") = True Then
            FrmMinerales.Text = "Colección de Minerales"
            FrmMinerales.labelNew.Text = My.Resources.Español.labelNew
            FrmMinerales.labelEditar.Text = My.Resources.Español.labelEditar
            FrmMinerales.labelEliminar.Text = My.Resources.Español.labelEliminar
            FrmMinerales.CheckBoxFilter.Text = My.Resources.Español.CheckBoxFilter
            FrmMinerales.labelBuscar.Text = My.Resources.Español.labelBuscar
            FrmMinerales.LabelImprimir.Text = My.Resources.Español.LabelImprimir
            FrmMinerales.LabelPic.Text = My.Resources.Español.LabelPic
            FrmMinerales.LabelPicNotas.Text = My.Resources.Español.LabelPicNotas
            FrmMinerales.LabelFichaMineral.Text = My.Resources.Español.LabelFichaMineral
            FrmMinerales.LabelNum.Text = My.Resources.Español.LabelNum
            FrmMinerales.CheckBoxLocTipo.Text = My.Resources.Español.CheckBoxLocTipo
            FrmMinerales.LabelMinasociados.Text = My.Resources.Español.LabelMinasociados
            FrmMinerales.LabelDimensiones.Text = My.Resources.Español.LabelDimensiones
            FrmMinerales.LabelCristal.Text = My.Resources.Español.LabelCristal
            FrmMinerales.LabelPeso.Text = My.Resources.Español.LabelPeso
            FrmMinerales.LabelPrecio.Text = My.Resources.Español.LabelPrecio
            FrmMinerales.LabelNotas.Text = My.Resources.Español.LabelNotas
            FrmMinerales.LabelInfo.Text = "Información adicional"
            FrmMinerales.LabelTasacion.Text = My.Resources.Español.LabelTasacion

            FrmMinerales.lblNumberObjects.Text = My.Resources.Español.lblNumberObjects
            FrmMinerales.labelProteger.Text = My.Resources.Español.labelProteger

            ' Spanish shows radio buttons 1 to 3 and hides 4 to 6, the reverse of Idioma_en.
            FrmMinerales.RadioButton3.Visible = True
            FrmMinerales.RadioButton2.Visible = True
            FrmMinerales.RadioButton1.Visible = True

            FrmMinerales.RadioButton4.Visible = False
            FrmMinerales.RadioButton5.Visible = False
            FrmMinerales.RadioButton6.Visible = False

            FrmMinerales.Label26.Text = "Sistema cristalino:"
            FrmMinerales.Label33.Text = "Hábito:"
            FrmMinerales.Label32.Text = "Clase del sistema:"
            FrmMinerales.Label30.Text = "Notación de Hermann-Mauguin:"
            FrmMinerales.Label31.Text = "Elementos de simetría:"
            FrmMinerales.Label29.Text = "Descrito por:"
            FrmMinerales.Label28.Text = "Etimología:"
            FrmMinerales.Label27.Text = "Yacimiento tipo:"
            FrmMinerales.Label16.Text = "Clasificación de  Strunz-Nikel 10ª ed:"
            FrmMinerales.Label20.Text = "Clase:"
            FrmMinerales.Label22.Text = "Subclase:"
            FrmMinerales.Label25.Text = "Familia:"
            FrmMinerales.Label24.Text = "Supergrupo:"
            FrmMinerales.Label21.Text = "Grupo:"
            FrmMinerales.Label17.Text = "Subdivisión:"

        End If
        ' Minerales Nuevo
        If CheckSiFormAbierto("FrmMineralNuevo") Then
            FrmMineralNuevo.CheckBoxProtegido.Text = My.Resources.Español.CheckBoxProtegido
            FrmMineralNuevo.LabelMinasociados.Text = My.Resources.Español.LabelMinasociados
            FrmMineralNuevo.LabelDimensiones.Text = My.Resources.Español.LabelDimensiones
            FrmMineralNuevo.LabelCristal.Text = My.Resources.Español.LabelCristal
            FrmMineralNuevo.LabelPeso.Text = My.Resources.Español.LabelPeso
            FrmMineralNuevo.LabelPrecio.Text = My.Resources.Español.LabelPrecio
            FrmMineralNuevo.LabelNotas.Text = My.Resources.Español.LabelNotas
            FrmMineralNuevo.Label1.Text = "Ficha Mineral"
            FrmMineralNuevo.LabelVariedad.Text = "Variedad"
            FrmMineralNuevo.LabelFechaAdq.Text = "Fecha de adquisición"
            FrmMineralNuevo.GroupBox1.Text = "Procedencia:"
            FrmMineralNuevo.LabelLoc.Text = "Localidad:"
            FrmMineralNuevo.LabelPais.Text = "País"
            FrmMineralNuevo.CheckBoxLocTipo.Text = "Localidad tipo"
            FrmMineralNuevo.GroupBox2.Text = "Descripción:"
            FrmMineralNuevo.GroupBox3.Text = "Información adicional:"
            FrmMineralNuevo.GroupBox4.Text = "Tasación"
            FrmMineralNuevo.Label20.Text = "Valor estimado"
            ' Moneda is read at call time, giving "€ a fecha" with the default symbol.
            FrmMineralNuevo.Label11.Text = Moneda + " a fecha"
            FrmMineralNuevo.Label14.Text = "por"
            FrmMineralNuevo.ButtonNuevo.Text = "Nuevo"
            FrmMineralNuevo.ButtonOK.Text = "Guardar"
            FrmMineralNuevo.Label42.Text = "Fotos / vídeos asociados al ejemplar"
            FrmMineralNuevo.Label22.Text = "Notas"
            FrmMineralNuevo.ButtonGuardarFoto.Text = "Guardar      Archivo  "
            FrmMineralNuevo.ButtonEliminarFoto.Text = "Eliminar      Archivo   "
            FrmMineralNuevo.ButtonCancel.Text = "Salir"
        End If
        'Glosario
        If CheckSiFormAbierto("FrmGlosario") = True Then
            FrmGlosario.Text = "Glosario de Minerales"
            FrmGlosario.Label27.Text = "Ficha Técnica"
            FrmGlosario.Label25.Text = "Clasificación de la especie"
            FrmGlosario.Label26.Text = "Cristalografía básica"
            FrmGlosario.Label28.Text = "Variedades"
            FrmGlosario.labelEditar.Text = My.Resources.Español.labelEditar
            FrmGlosario.labelEliminar.Text = My.Resources.Español.labelEliminar
            FrmGlosario.CheckBoxFilter.Text = My.Resources.Español.CheckBoxFilter
            FrmGlosario.labelBuscar.Text = My.Resources.Español.labelBuscar
            FrmGlosario.lblNumberObjects.Text = "Número de especies:"
            FrmGlosario.Label29.Text = "Número de variedades:"

            FrmGlosario.Label14.Text = "Especie:"
            FrmGlosario.Label12.Text = "Especie (inglés):"
            FrmGlosario.Label2.Text = "Fórmula:"
            FrmGlosario.Label20.Text = "Descripción química:"
            FrmGlosario.Label21.Text = "Descrito por:"
            FrmGlosario.Label22.Text = "Etimología:"
            FrmGlosario.Label23.Text = "Yacimiento tipo:"
            FrmGlosario.Label15.Text = "Clasificación de  Strunz-Nikel 10ª ed:"
            FrmGlosario.Label6.Text = "Clase:"
            FrmGlosario.Label7.Text = "Subclase:"
            FrmGlosario.Label8.Text = "Familia:"
            FrmGlosario.Label9.Text = "Supergrupo:"
            FrmGlosario.Label10.Text = "Grupo:"
            FrmGlosario.Label11.Text = "Subgrupo:"
            FrmGlosario.Label1.Text = "Sistema cristalino:"
            FrmGlosario.Label19.Text = "Hábito:"
            FrmGlosario.Label17.Text = "Clase del sistema:"
            FrmGlosario.Label18.Text = "Notación de Hermann-Mauguin:"
            FrmGlosario.Label16.Text = "Elementos de simetría:"

        End If
        ' Modificar Glosario
        If CheckSiFormAbierto("FrmGlosarioModifica") Then
            FrmGlosarioModifica.Text = "Modificar Glosario"
            FrmGlosarioModifica.Label27.Text = "Ficha Técnica"
            FrmGlosarioModifica.Label25.Text = "Clasificación de la especie"
            FrmGlosarioModifica.Label26.Text = "Cristalografía básica"
            FrmGlosarioModifica.Label3.Text = "Variedad"

            FrmGlosarioModifica.Label14.Text = "Especie:"
            FrmGlosarioModifica.Label12.Text = "Especie (inglés):"
            FrmGlosarioModifica.Label2.Text = "Fórmula:"
            FrmGlosarioModifica.Label20.Text = "Descripción química:"
            FrmGlosarioModifica.Label21.Text = "Descrito por:"
            FrmGlosarioModifica.Label22.Text = "Etimología:"
            FrmGlosarioModifica.Label23.Text = "Yacimiento tipo:"
            FrmGlosarioModifica.Label15.Text = "Clasificación de  Strunz-Nikel 10ª ed:"
            FrmGlosarioModifica.Label6.Text = "Clase:"
            FrmGlosarioModifica.Label7.Text = "Subclase:"
            FrmGlosarioModifica.Label8.Text = "Familia:"
            FrmGlosarioModifica.Label9.Text = "Supergrupo:"
            FrmGlosarioModifica.Label10.Text = "Grupo:"
            FrmGlosarioModifica.Label11.Text = "Subgrupo:"
            FrmGlosarioModifica.Label1.Text = "Sistema cristalino:"
            FrmGlosarioModifica.Label19.Text = "Hábito:"
            FrmGlosarioModifica.Label17.Text = "Clase del sistema:"
            FrmGlosarioModifica.Label18.Text = "Notación de Hermann-Mauguin:"
            FrmGlosarioModifica.Label16.Text = "Elementos de simetría:"
            FrmGlosarioModifica.ButtonOK.Text = "Guardar"
            FrmGlosarioModifica.ButtonCancel2.Text = "Salir"
        End If
        'Buscar Glosario
        If CheckSiFormAbierto("FrmBuscarGlosario") = True Then
            FrmBuscarGlosario.Text = "Buscar especie"
            FrmBuscarGlosario.Label1.Text = "Filtrar por :"
            FrmBuscarGlosario.CheckBoxEspecie.Text = "Especie"
            FrmBuscarGlosario.CheckBoxFormula.Text = "Fórmula"
            FrmBuscarGlosario.CheckBoxSistema.Text = "Sistema"
            FrmBuscarGlosario.CheckBoxClase.Text = "Clase"
            FrmBuscarGlosario.CheckBoxSubclase.Text = "Subclase"
            FrmBuscarGlosario.lblNumberObjects.Text = "Número de especies:"
            FrmBuscarGlosario.ButtonFiltro.Text = "Filtrar"
            FrmBuscarGlosario.Button1.Text = "Aplicar"
            FrmBuscarGlosario.ButtonCancel2.Text = "Cancelar"
        End If
        'Estadisticas
        If CheckSiFormAbierto("FrmEstadisticas") = True Then
            FrmEstadisticas.Text = "Módulo de Estadísticas"
            FrmEstadisticas.LabelFichaMineral.Text = "Estadísticas por:"
            FrmEstadisticas.GroupBox2.Text = "     Eje X     "
            FrmEstadisticas.GroupBox3.Text = "     Eje Y     "
            FrmEstadisticas.RadioButton1.Text = "Por Años"
            FrmEstadisticas.RadioButton2.Text = "Por Países"
            FrmEstadisticas.RadioButton3.Text = "Nº especies"
            FrmEstadisticas.RadioButton4.Text = Moneda
            FrmEstadisticas.CheckBox1.Text = "Establecer límite por fechas"
            FrmEstadisticas.Label1.Text = "< Período <"
            FrmEstadisticas.Label2.Text = "* Doble clic para ver registros"
        End If
        ' Yacimientos
        If CheckSiFormAbierto("FrmYacimientos") Then
            FrmYacimientos.Text = "Yacimientos"
            FrmYacimientos.labelNew.Text = My.Resources.Español.labelNew
            FrmYacimientos.labelEditar.Text = My.Resources.Español.labelEditar
            FrmYacimientos.labelEliminar.Text = My.Resources.Español.labelEliminar
            FrmYacimientos.CheckBoxFilter.Text = My.Resources.Español.CheckBoxFilter
            FrmYacimientos.labelBuscar.Text = My.Resources.Español.labelBuscar
            FrmYacimientos.lblNumberObjects.Text = "Número de localidades:"
            FrmYacimientos.Label30.Text = "Exportar Yacimientos"
            FrmYacimientos.Label27.Text = "Información asociada al yacimiento"
            FrmYacimientos.Label10.Text = "Mineralogía"
            FrmYacimientos.Label11.Text = "Notas"
            FrmYacimientos.Label16.Text = "Latitud / Longitud:"
            FrmYacimientos.Label13.Text = "Pdf asociados:"

            FrmYacimientos.Label1.Text = "Ficha Yacimiento"
            FrmYacimientos.Label15.Text = "Nº"
            FrmYacimientos.Label7.Text = "Mina"
            FrmYacimientos.Label6.Text = "Localidad"
            FrmYacimientos.Label8.Text = "Municipio"
            FrmYacimientos.Label9.Text = "Provincia"
            FrmYacimientos.Label12.Text = "Región"
            FrmYacimientos.Label14.Text = "País"
            FrmYacimientos.Label19.Text = "Foto"
            FrmYacimientos.Label18.Text = "Notas"

        End If
        ' Yacimientos Nuevo
        If CheckSiFormAbierto("FrmYacimientoNuevo") Then
            FrmYacimientoNuevo.Text = "Editar Yacimiento"
            FrmYacimientoNuevo.Label1.Text = "Ficha Yacimiento"
            FrmYacimientoNuevo.Label7.Text = "Mina"
            FrmYacimientoNuevo.Label6.Text = "Localidad"
            FrmYacimientoNuevo.Label8.Text = "Municipio"
            FrmYacimientoNuevo.Label9.Text = "Provincia"
            FrmYacimientoNuevo.Label12.Text = "Región"
            FrmYacimientoNuevo.Label2.Text = "País"
            FrmYacimientoNuevo.Label4.Text = "Yacimiento"
            FrmYacimientoNuevo.Label10.Text = "Mineralogía"
            FrmYacimientoNuevo.Label11.Text = "Notas"
            FrmYacimientoNuevo.Label16.Text = "Coordenadas GPS:"
            FrmYacimientoNuevo.Label1.Text = "Ficha Yacimiento"
            FrmYacimientoNuevo.Label42.Text = "Fotos asociadas"
            FrmYacimientoNuevo.Label3.Text = "Foto"
            FrmYacimientoNuevo.Label22.Text = "Notas"
            FrmYacimientoNuevo.ButtonAgregarFoto.Text = "Agregar Foto/Vídeo"
            FrmYacimientoNuevo.ButtonEliminarFoto.Text = "Eliminar Foto"
            FrmYacimientoNuevo.ButtonGuardarFoto.Text = "Guardar Foto"
            FrmYacimientoNuevo.ButtonNuevo.Text = "Nuevo"
            FrmYacimientoNuevo.ButtonOK.Text = "Guardar"
            FrmYacimientoNuevo.ButtonCancel.Text = "Salir"
        End If
        'Buscar Yacimiento
        If CheckSiFormAbierto("FrmBuscarYacimiento") Then
            FrmBuscarYacimiento.Text = "Buscar Yacimiento"
            FrmBuscarYacimiento.Label1.Text = "Filtrar por :"
            FrmBuscarYacimiento.CheckBoxMina.Text = "Mina"
            FrmBuscarYacimiento.CheckBoxLocalidad.Text = "Localidad"
            FrmBuscarYacimiento.CheckBoxMunicipio.Text = "Municipio"
            FrmBuscarYacimiento.CheckBoxRegion.Text = "Región"
            FrmBuscarYacimiento.CheckBoxPais.Text = "País"
            FrmBuscarYacimiento.CheckBoxYacimiento.Text = "Yacimiento"
            FrmBuscarYacimiento.ButtonFiltro.Text = "Filtrar"
            FrmBuscarYacimiento.Button1.Text = "Aplicar"
            FrmBuscarYacimiento.ButtonCancel2.Text = "Cancelar"
            FrmBuscarYacimiento.lblNumberObjects.Text = "Número de yacimientos:"
        End If
        ' Verificar fotos
        If CheckSiFormAbierto("FrmComprobarFotos") Then
            FrmComprobarFotos.Text = "Verificación de Fotos almacenadas"
            FrmComprobarFotos.Label1.Text = "Fotos almacenadas en la BD y que no estan en la carpeta de almacenamiento:"
            FrmComprobarFotos.Label2.Text = "Fotos almacenadas en la carpeta de almacenamiento y que no estan en la BD:"
            FrmComprobarFotos.Label3.Text = "Fotos de Minerales"
            FrmComprobarFotos.Label8.Text = "Fotos almacenadas en la BD y que no estan en la carpeta de almacenamiento:"
            FrmComprobarFotos.Label7.Text = "Fotos almacenadas en la carpeta de almacenamiento y que no estan en la BD:"
            FrmComprobarFotos.Label4.Text = "Fotos de Yacimientos"
            FrmComprobarFotos.Label13.Text = "Fotos almacenadas en la BD y que no estan en la carpeta de almacenamiento:"
            FrmComprobarFotos.Label12.Text = "Fotos almacenadas en la carpeta de almacenamiento y que no estan en la BD:"
            FrmComprobarFotos.Label9.Text = "Fotos de Salidas"
            FrmComprobarFotos.ButtonCalcular.Text = "Verificar Fotos"
            FrmComprobarFotos.ButtonCancel.Text = "Salir"
        End If
        'Google
        If CheckSiFormAbierto("FrmGoogle") Then
            FrmGoogle.Text = "Visualizador de Yacimientos"
            FrmGoogle.LabelFicha.Text = "Filtrar por:"
            FrmGoogle.CheckBoxPais.Text = "Pais:"
            FrmGoogle.CheckBoxRegion.Text = "Región"
            FrmGoogle.lblNumberObjects.Text = "Nº de yacimientos:"
            FrmGoogle.Label1.Text = "Todos"

        End If
        ' Salidas
        If CheckSiFormAbierto("FrmSalidas") Then
            FrmSalidas.Text = "Agenda de excursiones"
            FrmSalidas.labelNew.Text = My.Resources.Español.labelNew
            FrmSalidas.labelEditar.Text = My.Resources.Español.labelEditar
            FrmSalidas.labelEliminar.Text = My.Resources.Español.labelEliminar
            FrmSalidas.lblNumberObjects.Text = "Número de salidas:"
            FrmSalidas.Label1.Text = "Ficha Salida"
            FrmSalidas.Label15.Text = "Nº"
            FrmSalidas.Label7.Text = "Fecha"
            FrmSalidas.Label12.Text = "Salida"
            FrmSalidas.Label14.Text = "Compañeros"
            FrmSalidas.Label6.Text = "Minerales"
            FrmSalidas.Label10.Text = "Notas I"
            FrmSalidas.Label11.Text = "Notas II"
            FrmSalidas.Label18.Text = "Notas"

        End If
        ' Salidas Nueva
        If CheckSiFormAbierto("FrmSalidaNueva") Then
            FrmSalidaNueva.Text = "Modificar/Añadir Salida"
            FrmSalidaNueva.Label1.Text = "Ficha Salida"
            FrmSalidaNueva.Label7.Text = "Fecha"
            FrmSalidaNueva.Label12.Text = "Salida"
            FrmSalidaNueva.Label14.Text = "Compañeros"
            FrmSalidaNueva.Label6.Text = "Minerales"
            FrmSalidaNueva.Label10.Text = "Notas I"
            FrmSalidaNueva.Label11.Text = "Notas II"
            FrmSalidaNueva.Label22.Text = "Notas"
            FrmSalidaNueva.Label42.Text = "Fotos y vídeos asociados"
            FrmSalidaNueva.ButtonOK.Text = "Guardar"
            FrmSalidaNueva.ButtonCancel.Text = "Salir"
            FrmSalidaNueva.ButtonGuardarFoto.Text = "Guardar Foto"
            FrmSalidaNueva.ButtonEliminarFoto.Text = "Eliminar Foto"

        End If
        ' Visualizar Foto(ampliada)
        If CheckSiFormAbierto("FrmVerFoto") Then

            FrmVerFoto.Text = "Visualizador de Fotos"
            FrmVerFoto.ButtonCancel.Text = "Eliminar Archivo"
            FrmVerFoto.Button1.Text = "Salir"

        End If
        ' Visualizador Minerales
        If CheckSiFormAbierto("FrmMineralesVisualizador") Then

            FrmMineralesVisualizador.ToolStripLabel1.Text = "Filtrar por:"
            FrmMineralesVisualizador.ToolStripLabel2.Text = "Ordenar por:"
            ' Puts the collector name after "COLECCIÓN ", the reverse of the English order.
            FrmMineralesVisualizador.Labeltitulo.Text = "COLECCIÓN " + Coleccionista
            FrmMineralesVisualizador.Label1.Text = My.Resources.Español.LabelFichaMineral
            FrmMineralesVisualizador.Label15.Text = My.Resources.Español.LabelNum
            FrmMineralesVisualizador.Label12.Text = My.Resources.Español.LabelMinasociados
            FrmMineralesVisualizador.Label7.Text = My.Resources.Español.LabelDimensiones
            FrmMineralesVisualizador.Label8.Text = My.Resources.Español.LabelCristal
            FrmMineralesVisualizador.Label9.Text = My.Resources.Español.LabelPeso
            FrmMineralesVisualizador.Label13.Text = My.Resources.Español.LabelPrecio
            FrmMineralesVisualizador.Label10.Text = My.Resources.Español.LabelNotas
            FrmMineralesVisualizador.Label11.Text = "Info:"
            FrmMineralesVisualizador.Label14.Text = "Foto:"

            ' Called after the labels, in the same position as in Idioma_en.
            FrmMineralesVisualizador.CargaOrdenarlistbox()

        End If

        ' BIBLIOTECA
        ' Salidas mineralogicas / Biblio
        If CheckSiFormAbierto("FrmBiblio") = True Then
            FrmBiblio.Text = "Biblioteca"
            FrmBiblio.labelNew.Text = My.Resources.Español.labelNew
            FrmBiblio.labelEliminar.Text = My.Resources.Español.labelEliminar
            FrmBiblio.lblNumberObjects.Text = "Número de archivos:"
            FrmBiblio.Label27.Text = "Archivos pdf de la Biblioteca"
            FrmBiblio.Label2.Text = "Yacimiento asociado:"
        End If

    End Sub
    ''' <summary>
    ''' Returns Texto unchanged when every character is a digit or a period, and an empty string
    ''' otherwise. Only the character set is checked: "12.50" and "1.2.3" come back as they are,
    ''' while "12,50" and "-5" return "" because of the comma or the sign. An empty input is
    ''' returned as is.
    ''' </summary>
    Public Function PegarNumeroenTextbox(ByVal Texto As String) As String
        Dim sDecimal As String = "01234567890."

        For Each c As Char In Texto
            ' InStr is 1-based and gives 0 when the character is absent, so the first disallowed
            ' character ends the scan with an empty result.
            If InStr(1, sDecimal, c) = 0 Then
                Return ""
            End If
        Next
        Return Texto
    End Function
    'Serrvirá para ver si una foto es válida y no dará error al insertarla en una base de datos de access
    Public Function ComprobarFoto(ByVal ArchivoFOTO As String) As Boolean
        ' Decides from the last three characters of the path only; the file is never opened. With
        ' the default binary comparison, "jpg" and "JPG" pass but "foto.Png" and "foto.BMP" return
        ' False. The ending "peg" lets ".jpeg" through, and a path shorter than three characters
        ' is compared whole.
        If Microsoft.VisualBasic.Right(ArchivoFOTO, 3) = "jpg" Or Microsoft.VisualBasic.Right(ArchivoFOTO, 3) = "JPG" Or Microsoft.VisualBasic.Right(ArchivoFOTO, 3) = "bmp" Or Microsoft.VisualBasic.Right(ArchivoFOTO, 3) = "gif" Or Microsoft.VisualBasic.Right(ArchivoFOTO, 3) = "png" Or Microsoft.VisualBasic.Right(ArchivoFOTO, 3) = "tif" Or Microsoft.VisualBasic.Right(ArchivoFOTO, 3) = "peg" Or Microsoft.VisualBasic.Right(ArchivoFOTO, 3) = "wmf" Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Scans Application.OpenForms and returns True at the first form whose Name equals the
    ''' argument, or False when none matches. Name is the designer name such as "FrmMinerales", not
    ''' the caption, so the match still works after the language routines change Text.
    ''' </summary>
    Public Function CheckSiFormAbierto(ByVal Formularioachequear As String) As Boolean
        For Each frm As Form In Application.OpenForms()
            If frm.Name = Formularioachequear Then
                Return True
            End If
        Next frm
        Return False
    End Function
    'Funcion que corrige la orientación de una foto
    Function CorrectOrientation(ByVal img As Image) As Image
        ' 0x112 is the EXIF Orientation tag; images without it are returned untouched.
        If img.PropertyIdList.Contains(&H112) Then
            ' Takes the first byte of the tag's value as the orientation code. Codes 6, 3 and 8
            ' are the plain rotations; 1 and the mirrored codes 2, 4, 5 and 7 fall through without
            ' any transform.
            Dim rotationValue As Integer = img.GetPropertyItem(&H112).Value(0)
            Select Case rotationValue
                Case 6
                    'rotate 90 degrees: 6 = 0x0006
                    img.RotateFlip(RotateFlipType.Rotate90FlipNone)
                Case 3
                    'rotate 180 degrees: 3 = 0x0003
                    img.RotateFlip(RotateFlipType.Rotate180FlipNone)
                Case 8
                    'rotate 270 degrees: 8 = 0x0008
                    img.RotateFlip(RotateFlipType.Rotate270FlipNone)
            End Select
            ' The tag is removed after rotating, and also for codes that were not rotated, so a
            ' later pass or an EXIF-aware viewer does not turn the image again; calling this twice
            ' on the same image rotates it only once.
            img.RemovePropertyItem(&H112)
        End If

        ' RotateFlip works in place, so the returned object is the same instance that was passed
        ' in, now changed.
        Return img
    End Function
End Module

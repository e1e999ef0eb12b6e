' Runs the main MDI window of a mineral collection program. On load it resolves file and folder
' paths from user settings, falling back to folders beside the executable, then reads the
' configuration row from the Access database at the resolved path. Menu items and toolbar buttons
' open each child form once, reactivating it when EstaAbierto finds it already open. The backup
' copy and compaction commands first close child forms through CerrarFormularios, and the backup
' writes its date back through GrabaCopiaSeg. My.Settings.Lenguaje holds the language: 1 selects
' Spanish texts and 2 English texts.
Imports System.Data.OleDb

Public Class FrmMDIPrincipal

    ''' <summary>
    ''' Copies paths and display options from My.Settings, then checks in two passes. The first pass
    ''' swaps any missing path for a default under the application folder. The second pass warns, in
    ''' the current language, about anything still missing after that swap. Replacement paths are
    ''' only kept in the variables; they are not written back to My.Settings. Example: if
    ''' CfgRutaFOTOS names a deleted folder, RutaFOTOS becomes the application folder plus "\MIN",
    ''' and a warning appears only if that folder is also absent.
    ''' </summary>
    Private Sub Iniciarecogerdatos()
        ' Any runtime error in this method, such as an unreadable setting, is skipped and
        ' execution continues with the next statement. A failed assignment therefore leaves the
        ' variable at its previous value instead of stopping the load.
        On Error Resume Next

        RutaBD = My.Settings.CfgRutaBD
        RutaFOTOS = My.Settings.CfgRutaFOTOS
        RutaYAC = My.Settings.CfgRutaYAC
        RutaSAL = My.Settings.CfgRutaSAL
        RutaPDF = My.Settings.CfgRutaPDF
        OrdenDES = My.Settings.CfgOrdenDES
        Moneda = My.Settings.CfgMoneda
        numfilas = My.Settings.Cfgnumfilas
        numcols = My.Settings.Cfgnumcols
        separacion = My.Settings.Cfgseparacion
        AltoTexto = My.Settings.CfgAltoTexto
        UserFontStyle = My.Settings.CfgUserFontStyle
        CfgTag1 = My.Settings.CfgTag1
        CfgTag2 = My.Settings.CfgTag2
        CfgTag3 = My.Settings.CfgTag3
        CfgTag4 = My.Settings.CfgTag4

        ' The database is a file while the photo, locality, trip and PDF locations are folders,
        ' which is why FileExists and DirectoryExists are mixed here.
        If Not My.Computer.FileSystem.FileExists(RutaBD) Then
            RutaBD = My.Application.Info.DirectoryPath & "\BD\Coleccion MINERALES.accdb"
        End If
        If Not My.Computer.FileSystem.DirectoryExists(RutaFOTOS) Then
            RutaFOTOS = My.Application.Info.DirectoryPath & "\MIN"
        End If
        If Not My.Computer.FileSystem.DirectoryExists(RutaYAC) Then
            RutaYAC = My.Application.Info.DirectoryPath & "\YAC"
        End If
        If Not My.Computer.FileSystem.DirectoryExists(RutaSAL) Then
            RutaSAL = My.Application.Info.DirectoryPath & "\SAL"
        End If
        If Not My.Computer.FileSystem.DirectoryExists(RutaPDF) Then
            RutaPDF = My.Application.Info.DirectoryPath & "\PDF"
        End If
        ' For a tag image, a missing default triggers a Spanish-only error right away. The
        ' language-aware check further down reports the same file again, so a missing tag image
        ' produces two message boxes.
        If Not My.Computer.FileSystem.FileExists(CfgTag1) Then
            CfgTag1 = My.Application.Info.DirectoryPath & "\TAGS\etiqueta 70X55.png"
            If Not My.Computer.FileSystem.FileExists(CfgTag1) Then
                MessageBox.Show("¡Error en la imagen de la etiqueta 70X55", "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        If Not My.Computer.FileSystem.FileExists(CfgTag2) Then
            CfgTag2 = My.Application.Info.DirectoryPath & "\TAGS\etiqueta 55X35.png"
            If Not My.Computer.FileSystem.FileExists(CfgTag2) Then
                MessageBox.Show("¡Error en la imagen de la etiqueta 55X35", "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        If Not My.Computer.FileSystem.FileExists(CfgTag3) Then
            CfgTag3 = My.Application.Info.DirectoryPath & "\TAGS\etiqueta 50X30.png"
            If Not My.Computer.FileSystem.FileExists(CfgTag3) Then
                MessageBox.Show("¡Error en la imagen de la etiqueta 50X30", "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        If Not My.Computer.FileSystem.FileExists(CfgTag4) Then
            CfgTag4 = My.Application.Info.DirectoryPath & "\TAGS\etiqueta 40x30.png"
            If Not My.Computer.FileSystem.FileExists(CfgTag4) Then
                MessageBox.Show("¡Error en la imagen de la etiqueta 40x30", "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' Second pass: every path is checked again after the fallbacks. If Lenguaje is neither 1
        ' nor 2, each Select Case matches nothing and no warning is shown.
        If Not My.Computer.FileSystem.FileExists(RutaBD) Then
            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("¡Base de datos " & RutaBD & " no encontrada!" & vbCrLf &
                   "¡Por favor, introduzca una ruta de base de datos válida!",
                   "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 2 'ingles
                    MessageBox.Show("The database " & RutaBD & " was not found!" & vbCrLf &
                   "Please enter a valid database path!",
                   "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        End If
        If Not My.Computer.FileSystem.FileExists(CfgTag1) Then
            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("¡La imagen " & CfgTag1 & " no se ha encontrado!" & vbCrLf &
                   "¡Por favor, introduzca una imagen nueva válida!",
                   "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 2 'ingles
                    MessageBox.Show("The background image " & CfgTag1 & " was not found!" & vbCrLf &
                                   "Please enter a valid image path!",
                                   "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        End If
        If Not My.Computer.FileSystem.FileExists(CfgTag2) Then
            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("¡La imagen " & CfgTag2 & " no se ha encontrado!" & vbCrLf &
                   "¡Por favor, introduzca una imagen nueva válida!",
                   "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 2 'ingles
                    MessageBox.Show("The background image " & CfgTag2 & " was not found!" & vbCrLf &
                                   "Please enter a valid image path!",
                                   "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        End If
        If Not My.Computer.FileSystem.FileExists(CfgTag3) Then
            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("¡La imagen " & CfgTag3 & " no se ha encontrado!" & vbCrLf &
                   "¡Por favor, introduzca una imagen nueva válida!",
                   "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 2 'ingles
                    MessageBox.Show("The background image " & CfgTag3 & " was not found!" & vbCrLf &
                                   "Please enter a valid image path!",
                                   "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        End If
        If Not My.Computer.FileSystem.FileExists(CfgTag4) Then
            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("¡La imagen " & CfgTag4 & " no se ha encontrado!" & vbCrLf &
                   "¡Por favor, introduzca una imagen nueva válida!",
                   "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 2 'ingles
                    MessageBox.Show("The background image " & CfgTag4 & " was not found!" & vbCrLf &
                                   "Please enter a valid image path!",
                                   "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        End If
        ' A missing folder only gets an exclamation warning, unlike the database and the tag
        ' images, which get error icons.
        If Not My.Computer.FileSystem.DirectoryExists(RutaFOTOS) Then
            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("¡La carpeta de fotos de minerales no existe!.",
                                    "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 2 'ingles
                    MessageBox.Show("The mineral photos folder does not exist!",
                                    "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
        End If
        If Not My.Computer.FileSystem.DirectoryExists(RutaYAC) Then
            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("¡La carpeta de fotos de yacimientos no existe!.",
                                                "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 2 'ingles
                    MessageBox.Show("The localities photos folder does not exist!",
                                    "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
        End If
        If Not My.Computer.FileSystem.DirectoryExists(RutaSAL) Then
            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("¡La carpeta de fotos de excursiones no existe!.",
                                                "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 2 'ingles
                    MessageBox.Show("The mineralogical trips folder does not exist!",
                                                "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
        End If
        If Not My.Computer.FileSystem.DirectoryExists(RutaPDF) Then
            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("¡La carpeta de bibliografía no existe!.",
                                    "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 2 'ingles
                    MessageBox.Show("The bibliography folder does not exist!",
                                    "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Reads the Configuracion table into a DataSet and copies the first row's columns into
    ''' collector, colour, flag, backup-date and start-photo variables. It must run after
    ''' Iniciarecogerdatos, since its connection string is built from RutaBD. Any failure, including
    ''' an empty table where Rows(0) does not exist, shows the exception text and returns, leaving
    ''' those variables unchanged.
    ''' </summary>
    Private Sub Cargaconfiguracion()

        Dim sTable As String
        Dim sSQL1 As String
        Dim sCnn2 As String
        Dim ds1 As DataSet
        Dim cn2 As OleDbConnection

        ' The same bracketed string is both the SQL table name and the DataTable name passed to
        ' Fill, so Tables(sTable) finds the filled table under exactly this key.
        sTable = "[Configuracion]"
        sSQL1 = "SELECT * from " & sTable

        ' The connection uses RutaBD as already resolved by Iniciarecogerdatos, including its
        ' fallback path.
        'Proveedor Base Acces 2013
        sCnn2 = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"

        ds1 = New DataSet

        cn2 = New OleDbConnection(sCnn2)
        Try
            cn2.Open()

            Dim cm1 As New OleDbCommand(sSQL1, cn2)
            Dim da1 As New OleDbDataAdapter(cm1)
            da1.Fill(ds1, sTable)

            ' Only the first row is read, whatever its Id. GrabaCopiaSeg later updates the row
            ' whose Id is 1.
            Coleccionista = ds1.Tables(sTable).Rows(0).Item("Usuario").ToString()
            FuenteUsuario = ds1.Tables(sTable).Rows(0).Item("Contraseña").ToString()
            ColorVentana = ds1.Tables(sTable).Rows(0).Item("Colorfondoventanas").ToString()
            ColorInicio = ds1.Tables(sTable).Rows(0).Item("Colorfondoinicio").ToString()
            ' CBool throws on values it cannot convert, such as DBNull. The exception is then
            ' handled by the Catch below, so later columns stay unread.
            TrueColorVentana = CBool(ds1.Tables(sTable).Rows(0).Item("Boolcolorfondoventanas"))
            TrueColorInicio = CBool(ds1.Tables(sTable).Rows(0).Item("Boolcolorfondoinicio"))
            TrueTasacion = CBool(ds1.Tables(sTable).Rows(0).Item("BoolTasacion"))
            TruePeso = CBool(ds1.Tables(sTable).Rows(0).Item("BoolPeso"))
            CopiaSeguridad = ds1.Tables(sTable).Rows(0).Item("CopiaSeg").ToString()
            RutaFotoInicio = ds1.Tables(sTable).Rows(0).Item("Fotoinicio").ToString()
            ' Going through ToString lets CBool accept the text forms "True" and "False" as well
            ' as a Boolean column value.
            TrueLocTipo = CBool(ds1.Tables(sTable).Rows(0).Item("BoolLocTipo").ToString())
            ' An empty start-photo path is kept as empty, and an existing file is kept as is. Only
            ' a non-empty path to a missing file is replaced by the image shipped beside the
            ' executable.
            If RutaFotoInicio = "" Or My.Computer.FileSystem.FileExists(RutaFotoInicio) Then
            Else
                RutaFotoInicio = My.Application.Info.DirectoryPath & "/AGMiner.jpg"
            End If
            cn2.Close()

        Catch ex As Exception
            ' The caption is always the English word, whatever Lenguaje is set to.
            MessageBox.Show(ex.Message,
                            "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn2.Close()
            Exit Sub
        End Try

    End Sub
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object,
            ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object,
            ByVal e As System.EventArgs)
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object,
            ByVal e As System.EventArgs)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object,
            ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The status strip's visibility simply mirrors the menu item's Checked state after the click.
    ''' </summary>
    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object,
            ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object,
            ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object,
            ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object,
            ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    ''' <summary>
    ''' Closes every MDI child, FrmInicio included, unlike CerrarFormularios, which leaves FrmInicio
    ''' open.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object,
            ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Dim ChildForm As Form
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Here the open check is done by form name through CheckSiFormAbierto, while the other buttons
    ''' use EstaAbierto with the form instance.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        If CheckSiFormAbierto("FrmMinerales") Then
            FrmMinerales.Activate()
        Else
            FrmMinerales.MdiParent = Me
            FrmMinerales.Show()
        End If
    End Sub

    ''' <summary>
    ''' Single-instance pattern shared by the form-opening handlers: if a form with the same Name is
    ''' already open, it is brought to front; otherwise the form is parented to this MDI window and
    ''' shown.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        If EstaAbierto(FrmGlosario) = True Then
            FrmGlosario.Activate()
        Else
            FrmGlosario.MdiParent = Me
            FrmGlosario.Show()
        End If
    End Sub

    ''' <summary>
    ''' Options open as a modal dialog, so the main window is blocked until it is closed.
    ''' </summary>
    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object,
            ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        FrmOpciones.ShowDialog()
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        If EstaAbierto(FrmYacimientos) = True Then
            FrmYacimientos.Activate()
        Else
            FrmYacimientos.MdiParent = Me
            FrmYacimientos.Show()
        End If
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        If EstaAbierto(FrmGoogle) = True Then
            FrmGoogle.Activate()
        Else
            FrmGoogle.MdiParent = Me
            FrmGoogle.Show()
        End If

    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        If EstaAbierto(FrmSalidas) = True Then
            FrmSalidas.Activate()
        Else
            FrmSalidas.MdiParent = Me
            FrmSalidas.Show()
        End If
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        If EstaAbierto(FrmEstadisticas) = True Then
            FrmEstadisticas.Activate()
        Else
            FrmEstadisticas.MdiParent = Me
            FrmEstadisticas.Show()
        End If
    End Sub

    ''' <summary>
    ''' Shown without setting MdiParent, so this form opens as a separate top-level window; no check
    ''' for an existing instance is made.
    ''' </summary>
    Private Sub ChequeoDeFotosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChequeoDeFotosToolStripMenuItem.Click
        FrmComprobarFotos.Show()
    End Sub

    ''' <summary>
    ''' Same action as ToolStripButton5; the menu and the toolbar give two entry points to the same
    ''' form.
    ''' </summary>
    Private Sub GeolocalizadorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GeolocalizadorToolStripMenuItem.Click
        If EstaAbierto(FrmGoogle) = True Then
            FrmGoogle.Activate()
        Else
            FrmGoogle.MdiParent = Me
            FrmGoogle.Show()
        End If
    End Sub

    Private Sub YacimientosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YacimientosToolStripMenuItem.Click
        If EstaAbierto(FrmYacimientos) = True Then
            FrmYacimientos.Activate()
        Else
            FrmYacimientos.MdiParent = Me
            FrmYacimientos.Show()
        End If
    End Sub

    Private Sub EstadísticasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EstadísticasToolStripMenuItem.Click
        If EstaAbierto(FrmEstadisticas) = True Then
            FrmEstadisticas.Activate()
        Else
            FrmEstadisticas.MdiParent = Me
            FrmEstadisticas.Show()
        End If
    End Sub

    Private Sub ColecciónDeMineralesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColecciónDeMineralesToolStripMenuItem.Click
        If EstaAbierto(FrmMinerales) = True Then
            FrmMinerales.Activate()
        Else
            FrmMinerales.MdiParent = Me
            FrmMinerales.Show()
        End If
    End Sub

    Private Sub GlosarioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlosarioToolStripMenuItem.Click
        If EstaAbierto(FrmGlosario) = True Then
            FrmGlosario.Activate()
        Else
            FrmGlosario.MdiParent = Me
            FrmGlosario.Show()
        End If

    End Sub

    Private Sub SalidasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalidasToolStripMenuItem.Click
        If EstaAbierto(FrmSalidas) = True Then
            FrmSalidas.Activate()
        Else
            FrmSalidas.MdiParent = Me
            FrmSalidas.Show()
        End If
    End Sub

    ''' <summary>
    ''' The splash form doubles as the About window and is shown modeless.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        FrmSplashScreen.Show()
    End Sub

    Private Sub ImportarDatosDeVersiónAnteriorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportarDatosDeVersiónAnteriorToolStripMenuItem.Click
        FrmActualizarBD.Show()
    End Sub

    ''' <summary>
    ''' Returns True if any open form in the application has the same Name as the given form,
    ''' comparing trimmed names. The check is by name, not by reference, so any open form whose Name
    ''' matches counts. Every open form is scanned with no early exit. No return type is declared,
    ''' so the Boolean comes back as Object, and callers compare it with True.
    ''' </summary>
    Public Function EstaAbierto(ByVal Myform As Form)
        Dim Resultado As Boolean = False
        Resultado = False
        For Each OpenForm As Form In My.Application.OpenForms
            If Trim(OpenForm.Name) = Trim(Myform.Name) Then
                Resultado = True
            End If
        Next
        Return Resultado
    End Function

    ''' <summary>
    ''' Copies the database file next to itself, with a day_month_year stamp placed directly in
    ''' front of the file name. It then stores today's date as the last backup date in the database.
    ''' Two backups on the same day target the same file name.
    ''' </summary>
    Private Sub CopiaSeguridadBDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiaSeguridadBDToolStripMenuItem.Click
        Dim NombreArchivoBD As String
        NombreArchivoBD = IO.Path.GetFileName(RutaBD)
        Dim FileDest As String
        ' Child forms other than FrmInicio are closed before the file is copied, so none of them
        ' is open during the copy.
        CerrarFormularios()
        Try
            ' The stamp uses the pattern dd_MM_yyyy with no separator before the name, so a
            ' database called X.accdb is copied as a file whose name is that stamp followed
            ' directly by X.accdb.
            FileDest = IO.Path.GetDirectoryName(RutaBD) & "\" & DateTime.Now.ToString("dd_MM_yyyy") & NombreArchivoBD
            FileCopy(RutaBD, FileDest)
            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("Se ha creado una copia de seguridad: " & FileDest & "!",
                       "Copia de seguridad", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 2 'ingles
                    MessageBox.Show("A backup has been created: " & FileDest & "!",
                       "Backup", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
            ' The date is recorded only after the copy succeeded. A failing FileCopy jumps to the
            ' Catch before this line, so the stored backup date keeps its old value.
            CopiaSeguridad = Date.Now.Date
            GrabaCopiaSeg()
        Catch ex As Exception
            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("No se ha podido crear la copia de seguridad!",
                       "Copia de seguridad", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 2 'ingles
                    MessageBox.Show("Could not create the backup!",
                       "Backup", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
        End Try
    End Sub

    ''' <summary>
    ''' Writes the in-memory configuration values back to the Configuracion row with Id 1, including
    ''' the refreshed backup date. Errors show the raw exception message and return.
    ''' </summary>
    Private Sub GrabaCopiaSeg()
        Dim sSQL1 As String
        Dim sCnn2 As String
        Dim cn2 As OleDbConnection

        ' OleDb binds "?" placeholders by position, not by name, so the parameters below must be
        ' added in exactly this column order. The "@" names are only labels.
        sSQL1 = "Update Configuracion Set Configuracion.[Usuario] = ?, Configuracion.[Fotoinicio] = ?, Configuracion.[Colorfondoinicio] = ?, Configuracion.[Colorfondoventanas] = ?, Configuracion.[Boolcolorfondoinicio] = ?, Configuracion.[Boolcolorfondoventanas] = ?, Configuracion.[BoolPeso] = ?, Configuracion.[BoolTasacion] = ?, Configuracion.[CopiaSeg] = ? WHERE(((Configuracion.[Id]) = 1))"

        'Proveedor Base Acces 2013
        sCnn2 = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"

        cn2 = New OleDbConnection(sCnn2)
        Try
            cn2.Open()

            Dim cmd As New OleDbCommand(sSQL1, cn2)
            ' If(x, "") passes an empty string instead of Nothing when the variable was never set,
            ' so AddWithValue always receives a value.
            cmd.Parameters.AddWithValue("@Usuario", If(Coleccionista, ""))
            cmd.Parameters.AddWithValue("@Fotoinicio", If(RutaFotoInicio, ""))
            cmd.Parameters.AddWithValue("@Colorfondoinicio", If(ColorInicio, ""))
            cmd.Parameters.AddWithValue("@Colorfondoventanas", If(ColorVentana, ""))
            cmd.Parameters.AddWithValue("@Boolcolorfondoinicio", TrueColorInicio)
            cmd.Parameters.AddWithValue("@Boolcolorfondoventanas", TrueColorVentana)
            cmd.Parameters.AddWithValue("@BoolPeso", TruePeso)
            cmd.Parameters.AddWithValue("@BoolTasacion", TrueTasacion)
            cmd.Parameters.AddWithValue("@CopiaSeg", If(CopiaSeguridad, ""))
            cmd.ExecuteNonQuery()

            cn2.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            cn2.Close()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Compacts the database into a temporary file in the same folder with "Compacted" in front of
    ''' the name. It then moves that file over the original, overwriting it. If compaction fails,
    ''' the move is never reached and the original file stays untouched.
    ''' </summary>
    Private Sub CompactarBDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompactarBDToolStripMenuItem.Click
        Dim NombreArchivoBD As String
        NombreArchivoBD = IO.Path.GetFileName(RutaBD)
        CerrarFormularios()
        Try
            Dim MyDatabaseName As String = RutaBD
            Dim MyTempName As String = IO.Path.GetDirectoryName(RutaBD) & "\Compacted" & NombreArchivoBD
            AccessDatabase.CompactDataBase(MyDatabaseName, String.Empty,
                                 MyTempName, String.Empty,
                                 AccessDatabase.AccessDatabaseTypeEnum.dbVersion120)
            ' The overwrite flag True lets the compacted copy replace the existing database file
            ' in one move.
            My.Computer.FileSystem.MoveFile(MyTempName, MyDatabaseName, True)

            Select Case My.Settings.Lenguaje
                Case 1 'espanol
                    MessageBox.Show("Se ha compactado satisfactoriamente la base de datos.",
                    "Copia de seguridad", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 2 'ingles
                    MessageBox.Show("The database has been successfully compacted.",
                       "Backup", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select

        Catch ex As Exception
            ' The inner exception's message is preferred when there is one, since the outer
            ' exception may only wrap the underlying error.
            If ex.InnerException Is Nothing Then
                MessageBox.Show(ex.Message)
            Else
                MessageBox.Show(ex.InnerException.Message)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Closes all MDI children except the one whose Name is "FrmInicio". It is called before the
    ''' database backup and compaction.
    ''' </summary>
    Public Sub CerrarFormularios()
        For Each ChildForm As Form In Me.MdiChildren
            If ChildForm.Name <> "FrmInicio" Then
                ChildForm.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same single-instance pattern as the other form buttons, here for the photo viewer. The menu
    ''' item below duplicates it.
    ''' </summary>
    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        If EstaAbierto(FrmMineralesVisualizador) = True Then
            FrmMineralesVisualizador.Activate()
        Else
            FrmMineralesVisualizador.MdiParent = Me
            FrmMineralesVisualizador.Show()
        End If
    End Sub

    Private Sub VisualizadorDeFotosDeMineralesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VisualizadorDeFotosDeMineralesToolStripMenuItem.Click
        If EstaAbierto(FrmMineralesVisualizador) = True Then
            FrmMineralesVisualizador.Activate()
        Else
            FrmMineralesVisualizador.MdiParent = Me
            FrmMineralesVisualizador.Show()
        End If
    End Sub

    ''' <summary>
    ''' The toolbar's visibility follows the menu item's Checked state, as with the status bar.
    ''' </summary>
    Private Sub ToolBarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolBarToolStripMenuItem.Click
        ToolStrip1.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' Opens the compiled help file expected in the startup folder; the same file is set as
    ''' HelpProvider1's namespace on load.
    ''' </summary>
    Private Sub AyudaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AyudaToolStripMenuItem.Click
        Help.ShowHelp(Me, Application.StartupPath & "\Help.chm")
    End Sub

    ''' <summary>
    ''' Saves the language choice immediately, so the next start picks it up in
    ''' FrmMDIPrincipal_Load. It then applies the Spanish texts and toggles which of the two toolbar
    ''' labels is visible.
    ''' </summary>
    Private Sub EspañolToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EspañolToolStripMenuItem.Click
        Idioma = 1
        My.Settings.Lenguaje = Idioma
        My.Settings.Save()
        Idioma_es()
        ToolStripLabel1.Visible = True
        ToolStripLabel2.Visible = False
        EspañolToolStripMenuItem.Checked = True
        EnglishToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Mirror of the Spanish handler with Idioma set to 2. The check marks are kept mutually
    ''' exclusive by hand.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        Idioma = 2
        My.Settings.Lenguaje = Idioma
        My.Settings.Save()
        Idioma_en()
        ToolStripLabel1.Visible = False
        ToolStripLabel2.Visible = True
        EspañolToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = True
    End Sub

    ''' <summary>
    ''' Load order matters. Paths are resolved first, then the configuration is read from the
    ''' database at RutaBD, and only then are the window colour and the start form applied, since
    ''' they depend on values read by Cargaconfiguracion.
    ''' </summary>
    Private Sub FrmMDIPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        REVERSO = 1
        ToolStripStatusLabel.Text = Date.Now.ToString
        Iniciarecogerdatos()
        Cargaconfiguracion()
        ' ColorVentana holds an ARGB integer as text. For example, "-16777216" converts to the
        ' integer 0xFF000000, which FromArgb turns into opaque black.
        If TrueColorVentana Then
            Me.BackColor = System.Drawing.Color.FromArgb(CInt(ColorVentana))
        End If
        ' FrmInicio becomes a child of this window; CerrarFormularios deliberately leaves it open.
        FrmInicio.MdiParent = Me
        FrmInicio.Show()
        HelpProvider1.HelpNamespace = Application.StartupPath & "\Help.chm"
        HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TableOfContents)
        ' Applies the saved language to the menus and labels. A Lenguaje value other than 1 or 2
        ' leaves the texts and check marks as designed.
        Select Case My.Settings.Lenguaje
            Case 1 'Español
                Idioma_es()
                EspañolToolStripMenuItem.Checked = True
                EnglishToolStripMenuItem.Checked = False
                ToolStripLabel1.Visible = True
                ToolStripLabel2.Visible = False
            Case 2 'English
                Idioma_en()
                EspañolToolStripMenuItem.Checked = False
                EnglishToolStripMenuItem.Checked = True
                ToolStripLabel1.Visible = False
                ToolStripLabel2.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' The toolbar button and BibliotecaToolStripMenuItem below open FrmBiblio with the same
    ''' single-instance check.
    ''' </summary>
    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        If EstaAbierto(FrmBiblio) = True Then
            FrmBiblio.Activate()
        Else
            FrmBiblio.MdiParent = Me
            FrmBiblio.Show()
        End If
    End Sub

    Private Sub BibliotecaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BibliotecaToolStripMenuItem.Click
        If EstaAbierto(FrmBiblio) = True Then
            FrmBiblio.Activate()
        Else
            FrmBiblio.MdiParent = Me
            FrmBiblio.Show()
        End If
    End Sub
End Class

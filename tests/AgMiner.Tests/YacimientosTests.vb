Imports System.Drawing.Imaging

''' <summary>
''' Módulos → Yacimientos (FrmYacimientos, FrmYacimientoNuevo, FrmBuscarYacimiento) and Módulos →
''' Geolocalizador (FrmGoogle), opened from the main window's menu on four localities in two countries:
''' one without coordinates and one whose coordinates can't be read; the first has a photo and a pdf.
''' </summary>
Public Class YacimientosTests

    Private Function Preparar() As FrmMDIPrincipal
        ' Four localities. Locality 1 has coordinates with dot decimals, and locality 2 has comma
        ' decimals split by a semicolon. Locality 3 has none, and locality 4 has text with no
        ' numbers. Only locality 1 has a photo row and a pdf row.
        Sql("INSERT INTO Yacimientos VALUES (1, 'Mina La Unión', 'Mina A', 'La Unión', 'Cartagena', 'Murcia', 'Murcia', 'España', 'Galena', 'Notas', '37.6, -0.9', NULL)," &
            "(2, 'Les Farges', 'Les Farges', 'Ussel', 'Ussel', 'Corrèze', 'Limousin', 'Francia', 'Piromorfita', NULL, '45,55; 2,3', NULL)," &
            "(3, 'Sin coordenadas', 'Mina C', NULL, NULL, NULL, 'Murcia', 'España', NULL, NULL, NULL, NULL)," &
            "(4, 'Coordenadas ilegibles', 'Mina D', NULL, NULL, NULL, 'Andalucía', 'España', NULL, NULL, 'cerca del río', NULL);" &
            "INSERT INTO [Fotos de Yacimientos] VALUES (1, 1, 'union.png', 'Vista general'); INSERT INTO Biblio VALUES (1, 1, 'union.pdf')")
        ' The photo of locality 1, written into the YAC folder under the name its row gives.
        Foto(Path.Combine(Carpeta, "YAC", "union.png"))
        Return Arrancar()
    End Function

    Private Shared Sub Foto(ruta As String)
        Using imagen As New Bitmap(4, 4)
            imagen.Save(ruta, ImageFormat.Png)
        End Using
    End Sub

    Private Shared Sub Seleccionar(rejilla As DataGridView, id As Integer)
        ' Finds the row by the id in its first cell and makes it current, which loads that record
        ' into the form. First throws if no row has that id.
        rejilla.CurrentCell = rejilla.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = id).Cells(0)
    End Sub

    <Fact>
    Public Sub Lista_muestra_la_ficha_sus_fotos_y_sus_pdf()
        Run(Sub()
                Preparar().YacimientosToolStripMenuItem.PerformClick()
                Dim y = Formularios.FrmYacimientos
                Assert.Equal("4", y.lblTotalObjects.Text)
                Seleccionar(y.DataGridView1, 1)
                Assert.Equal({"1", "Mina La Unión", "Mina A", "La Unión", "Cartagena", "Murcia", "Murcia", "España", "Galena", "Notas", "37.6, -0.9"},
                             {y.TextNumero.Text, y.TextYacimiento.Text, y.TextMina.Text, y.TextLocalidad.Text, y.TextMunicipio.Text, y.TextProvincia.Text, y.TextRegion.Text, y.TextPais.Text, y.TextMineralogia.Text, y.TextNotas.Text, y.TextCoordenadas.Text})
                Assert.Equal("union.png", y.TextFotojpg.Text)
                Assert.Equal("Vista general", y.TextFotoNotas.Text)
                Assert.NotNull(y.PictureBoxFoto.Image)
                Assert.Equal("union.pdf", y.DataGridViewPDF.Rows(0).Cells("Pdf").Value)
                Seleccionar(y.DataGridView1, 2)
                ' Locality 2 has no photos, and the picture of locality 1 is cleared rather than
                ' left showing.
                Assert.Equal(0, y.DataGridViewFotos.Rows.Count)
                Assert.Null(y.PictureBoxFoto.Image)
                Assert.Empty(Mensajes)
            End Sub)
    End Sub

    <Fact>
    Public Sub Nuevo_y_editar_guardan_el_yacimiento_y_sus_fotos()
        Run(Sub()
                Preparar().YacimientosToolStripMenuItem.PerformClick()
                Dim y = Formularios.FrmYacimientos
                Dim origen = Path.Combine(Carpeta, "nueva.png")
                Foto(origen)
                ' Drives the modal new-record window. The next id after 4 is 5, and adding a photo
                ' stays disabled until OK has saved the record.
                AlAbrir("FrmYacimientoNuevo", Sub(f)
                                                  Dim n As FrmYacimientoNuevo = f
                                                  Assert.Equal("5", n.TextId.Text)
                                                  Assert.False(n.ButtonAgregarFoto.Enabled)
                                                  n.TextYacimiento.Text = "Mina Nueva"
                                                  n.TextPais.Text = "Portugal"
                                                  n.ButtonOK.PerformClick()
                                                  ' Queues the answer for the file dialog that
                                                  ' ButtonAgregarFoto opens, before the click that
                                                  ' opens it.
                                                  ElegirArchivo(origen)
                                                  n.ButtonAgregarFoto.PerformClick()
                                                  n.RichTextBoxFotoNotas.Text = "Frente"
                                                  n.ButtonGuardarFoto.PerformClick()
                                                  ' Cancel closes the modal window, which lets the
                                                  ' btnAddObject click return to the test.
                                                  n.ButtonCancel.PerformClick()
                                              End Sub)
                y.btnAddObject.PerformClick()
                Assert.Equal("5", y.lblTotalObjects.Text)
                Assert.Equal("Portugal", Consulta("SELECT Pais FROM Yacimientos WHERE Id = 5 AND Yacimiento = 'Mina Nueva'").Rows(0)(0))
                Assert.Equal("Frente", Consulta("SELECT Notas FROM [Fotos de Yacimientos] WHERE IdYac = 5 AND Foto = 'nueva.png'").Rows(0)(0))
                ' The chosen picture is copied into the YAC folder, while the photo row keeps only
                ' its file name.
                Assert.True(File.Exists(Path.Combine(Carpeta, "YAC", "nueva.png")))

                Seleccionar(y.DataGridView1, 1)
                ' Editing opens the same window, filled with locality 1. ButtonEliminarFoto then
                ' removes its only photo row.
                AlAbrir("FrmYacimientoNuevo", Sub(f)
                                                  Dim n As FrmYacimientoNuevo = f
                                                  Assert.Equal("Mina A", n.TextMina.Text)
                                                  n.TextMina.Text = "Mina B"
                                                  n.ButtonOK.PerformClick()
                                                  n.ButtonEliminarFoto.PerformClick()
                                                  n.ButtonCancel.PerformClick()
                                              End Sub)
                y.btnModifyObject.PerformClick()
                Assert.Equal("Mina B", Consulta("SELECT Mina FROM Yacimientos WHERE Id = 1").Rows(0)(0))
                Assert.Equal(0, Consulta("SELECT * FROM [Fotos de Yacimientos] WHERE IdYac = 1").Rows.Count)
                ' The edit adds no row: the four localities plus the new one.
                Assert.Equal(5, Consulta("SELECT * FROM Yacimientos").Rows.Count)
                Assert.Empty(Mensajes)
            End Sub)
    End Sub

    <Fact>
    Public Sub Borrar_pregunta_y_quita_el_yacimiento_y_sus_fotos_con_el_filtro_puesto()
        Run(Sub()
                Preparar().YacimientosToolStripMenuItem.PerformClick()
                Dim y = Formularios.FrmYacimientos
                ' The search applies a country filter of España, which leaves localities 1, 3 and
                ' 4.
                AlAbrir("FrmBuscarYacimiento", Sub(f)
                                                   CType(f, FrmBuscarYacimiento).CheckBoxPais.Checked = True
                                                   CType(f, FrmBuscarYacimiento).ComboBoxPais.Text = "España"
                                                   CType(f, FrmBuscarYacimiento).Button1.PerformClick()
                                               End Sub)
                y.btnFindObject.PerformClick()
                Seleccionar(y.DataGridView1, 1)
                ' The confirmation message box gets Yes, the answer after which the test expects
                ' the row to be gone.
                Respuesta = DialogResult.Yes
                y.btnDeleteObject.PerformClick()
                Assert.Equal("¿Desea realmente eliminar este yacimiento de la base de datos?", Assert.Single(Mensajes))
                ' Two of the three Spanish localities remain, and the filter stays applied after
                ' the delete.
                Assert.Equal("2", y.lblTotalObjects.Text)
                Assert.True(y.CheckBoxFilter.Visible And y.CheckBoxFilter.Checked)
                Assert.Equal(0, Consulta("SELECT * FROM Yacimientos WHERE Id = 1").Rows.Count)
                ' Locality 1 owned the only photo row, so deleting it empties the photo table.
                Assert.Equal(0, Consulta("SELECT * FROM [Fotos de Yacimientos]").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Buscar_filtra_la_lista_hasta_desmarcar_el_filtro()
        Run(Sub()
                Preparar().YacimientosToolStripMenuItem.PerformClick()
                Dim y = Formularios.FrmYacimientos
                AlAbrir("FrmBuscarYacimiento", Sub(f)
                                                   Dim b As FrmBuscarYacimiento = f
                                                   b.CheckBoxPais.Checked = True
                                                   b.ComboBoxPais.Text = "España"
                                                   b.Button1.PerformClick()
                                               End Sub)
                y.btnFindObject.PerformClick()
                ' Localities 1, 3 and 4 are the ones in España.
                Assert.Equal("3", y.lblTotalObjects.Text)
                Assert.True(y.CheckBoxFilter.Visible And y.CheckBoxFilter.Checked)
                ' Another search, filtered but cancelled, and an edit leave the applied filter on.
                AlAbrir("FrmBuscarYacimiento", Sub(f)
                                                   Dim b As FrmBuscarYacimiento = f
                                                   b.CheckBoxPais.Checked = False
                                                   b.ButtonFiltro.PerformClick()
                                                   b.ButtonCancel2.PerformClick()
                                               End Sub)
                y.btnFindObject.PerformClick()
                Seleccionar(y.DataGridView1, 3)
                AlAbrir("FrmYacimientoNuevo", Sub(f)
                                                  CType(f, FrmYacimientoNuevo).TextMina.Text = "Mina E"
                                                  CType(f, FrmYacimientoNuevo).ButtonOK.PerformClick()
                                                  CType(f, FrmYacimientoNuevo).ButtonCancel.PerformClick()
                                              End Sub)
                ' After the edit the list reloads still filtered on España, and locality 3 shows
                ' the new mine name.
                y.btnModifyObject.PerformClick()
                Assert.Equal("3", y.lblTotalObjects.Text)
                Assert.True(y.CheckBoxFilter.Visible And y.CheckBoxFilter.Checked)
                Seleccionar(y.DataGridView1, 3)
                Assert.Equal("Mina E", y.TextMina.Text)
                y.CheckBoxFilter.Checked = False
                ' Unchecking the filter brings back all four and hides the checkbox.
                Assert.Equal("4", y.lblTotalObjects.Text)
                Assert.False(y.CheckBoxFilter.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub El_filtro_se_forma_con_las_casillas_marcadas()
        Run(Sub()
                Preparar()
                Dim b = Formularios.FrmBuscarYacimiento
                ' Shown on its own and not as a modal window, so the test can press ButtonFiltro
                ' and read the count straight from the window.
                b.Show()
                b.CheckBoxMina.Checked = True
                b.TextMina.Text = "mina"
                b.CheckBoxRegion.Checked = True
                b.TextRegion.Text = "MURCIA"
                ' Text in a field whose checkbox is unchecked is left out of the filter.
                b.TextLocalidad.Text = "sin marcar"
                b.ButtonFiltro.PerformClick()
                ' "mina" is found in the mines of 1, 3 and 4, and region Murcia holds 1 and 3, so
                ' 1 and 3 match both. The upper-case MURCIA still matches Murcia.
                Assert.Equal("2", b.lblTotalObjects.Text)
                ' The text of each checked field is wrapped in % wildcards, in checkbox order, and
                ' the unchecked locality field adds nothing.
                Assert.Equal({"%mina%", "%MURCIA%"}, b.ValoresFiltro)
                b.CheckBoxMina.Checked = False
                b.CheckBoxRegion.Checked = False
                b.ButtonFiltro.PerformClick()
                Assert.Equal("4", b.lblTotalObjects.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Exportar_escribe_el_libro_que_la_importacion_lee()
        Run(Sub()
                Dim principal = Preparar()
                principal.YacimientosToolStripMenuItem.PerformClick()
                Dim libro = Path.Combine(Carpeta, "Yacimientos.xlsx")
                ' The save dialog of the export gets the workbook path before the button opens it.
                ElegirArchivo(libro)
                Formularios.FrmYacimientos.BtnExportar.PerformClick()
                ' Notes are read through ifnull in both queries, so a null and an empty text
                ' compare as the same value.
                Dim todos = "SELECT Id, Yacimiento, Mina, Localidad, Municipio, Provincia, Region, Pais, Mineralogia, ifnull(Notas, ''), Coordenadas FROM Yacimientos ORDER BY Id"
                Dim esperado = Consulta(todos)
                ' A new, empty database. The program's own RutaBD is set too, because NuevaBD
                ' points only the settings at it.
                NuevaBD()
                Global.AgMiner.Principal.RutaBD = RutaBD
                principal.ImportarDatosDeVersiónAnteriorToolStripMenuItem.PerformClick()
                Dim a = Formularios.FrmActualizarBD
                a.RadioButton2.PerformClick()
                ElegirArchivo(libro)
                ' Button4 opens the file dialog answered with the workbook. Button3 then asks
                ' before importing, and Yes lets the import go on.
                a.Button4.PerformClick()
                Respuesta = DialogResult.Yes
                a.Button3.PerformClick()
                Assert.Equal("¿Desea importar estos registros?", Assert.Single(Mensajes))
                Dim leido = Consulta(todos)
                ' Rows are compared as their fields joined with "|", in id order, so every field
                ' must come back as it was exported.
                Assert.Equal(esperado.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)),
                             leido.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
            End Sub)
    End Sub

    <Fact>
    Public Sub Los_cuatro_formularios_salen_en_ingles()
        Run(Sub()
                ' Set after Run's Spanish default and before Arrancar, so the windows opened below
                ' start in English.
                Ajustes.Lenguaje = 2
                Dim principal = Preparar()
                principal.YacimientosToolStripMenuItem.PerformClick()
                Dim y = Formularios.FrmYacimientos
                Assert.Equal("Localities", y.Text)
                Assert.Equal("Export Localities", y.Label30.Text)
                AlAbrir("FrmYacimientoNuevo", Sub(f)
                                                  Assert.Equal("Save", CType(f, FrmYacimientoNuevo).ButtonOK.Text)
                                                  CType(f, FrmYacimientoNuevo).ButtonCancel.PerformClick()
                                              End Sub)
                y.btnAddObject.PerformClick()
                AlAbrir("FrmBuscarYacimiento", Sub(f)
                                                   Assert.Equal("Apply", CType(f, FrmBuscarYacimiento).Button1.Text)
                                                   CType(f, FrmBuscarYacimiento).ButtonCancel2.PerformClick()
                                               End Sub)
                y.btnFindObject.PerformClick()
                principal.GeolocalizadorToolStripMenuItem.PerformClick()
                Assert.Equal("Geo Map", Formularios.FrmGoogle.Text)
                Assert.Equal("All", Formularios.FrmGoogle.Label1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Geolocalizador_lista_los_yacimientos_con_coordenadas()
        Run(Sub()
                Preparar().GeolocalizadorToolStripMenuItem.PerformClick()
                Dim g = Formularios.FrmGoogle
                ' Only localities 1 and 2 have coordinates that can be read, so locality 3 (none)
                ' and locality 4 (plain text) are left out.
                Assert.Equal("2", g.lblTotalObjects.Text)
                g.ComboBoxPais.Text = "Francia"
                g.CheckBoxPais.Checked = True
                Assert.Equal("1", g.lblTotalObjects.Text)
                Assert.Equal("Les Farges", g.DataGridView1.Rows(0).Cells("Yacimiento").Value)
                g.ComboBoxRegion.Text = "Murcia"
                g.CheckBoxRegion.Checked = True
                ' Murcia holds only Spanish localities, so with Francia also checked nothing
                ' matches.
                Assert.Equal("0", g.lblTotalObjects.Text)
                ' Label1 has no PerformClick. Clicking it clears both filters, and both localities
                ' return.
                Clic(g.Label1)
                Assert.Equal("2", g.lblTotalObjects.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Geolocalizador_da_al_navegador_la_direccion_del_mapa()
        Run(Sub()
                Preparar().GeolocalizadorToolStripMenuItem.PerformClick()
                ' The two readable localities, 2 then 1, each as latitude,longitude. The comma
                ' decimals of locality 2 become 45.55 and 2.3, and the space in "37.6, -0.9" is
                ' dropped.
                Assert.Equal("https://www.google.com/maps/dir/45.55,2.3/37.6,-0.9", Formularios.FrmGoogle.TextLink.Text)
                Clic(Formularios.FrmGoogle.TextLink)
                ' Clicking the link raises no message box.
                Assert.Empty(Mensajes)
            End Sub)
    End Sub

End Class

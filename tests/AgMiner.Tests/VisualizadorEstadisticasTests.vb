Imports System.Drawing.Imaging
Imports System.Reflection

''' <summary>
''' Módulos → Visualizador de fotos (FrmMineralesVisualizador) and Módulos → Estadísticas
''' (FrmEstadisticas), opened from the main window's menu on four specimens: two from Spain and one
''' from France with dates in 2019 and 2020, one from Spain with no date and no price; the French one
''' is from its type locality and the first one has a photo.
''' </summary>
Public Class VisualizadorEstadisticasTests

    ''' <summary>
    ''' Fills the table with the four specimens and gives specimen 1 two photo rows. It writes both
    ''' files into the photo folder and starts the main window, whose menu each test then uses to
    ''' open a module.
    ''' </summary>
    Private Function Preparar() As FrmMDIPrincipal
        Sql("INSERT INTO [Coleccion de minerales] (IdMin, Mineral, Min_asociado, Yacimiento, Pais, Fecha, Precio, Dimensiones, Cristal, Peso, Notas, Info, LocTipo) VALUES " &
            "(1, 'Cuarzo', 'Calcita', 'Mina A', 'España', '2019-05-10 00:00:00', 10, '50x40', '20', 30, 'Nota 1', 'Info 1', 0)," &
            "(2, 'Galena', NULL, 'Les Farges', 'Francia', '2019-11-02 00:00:00', 20, NULL, NULL, NULL, NULL, NULL, -1)," &
            "(3, 'Azurita', NULL, 'Mina B', 'España', '2020-03-25 00:00:00', 5, NULL, NULL, NULL, NULL, NULL, 0)," &
            "(4, 'Barita', NULL, 'Mina C', 'España', NULL, NULL, NULL, NULL, NULL, NULL, NULL, 0);" &
            "INSERT INTO [Fotos de minerales] VALUES (1, 1, 'video.mp4', NULL), (2, 1, 'cuarzo.png', NULL)")
        ' A text file under a video name, in the first photo row of specimen 1, so the picture the
        ' visualizer shows has to come from the second row.
        File.WriteAllText(Path.Combine(Carpeta, "MIN", "video.mp4"), "no es una imagen")
        Using imagen As New Bitmap(7, 5)
            ' The 7×5 size is what the visualizer test checks, which tells this picture apart from
            ' the 4×4 blank label pictures.
            imagen.Save(Path.Combine(Carpeta, "MIN", "cuarzo.png"), ImageFormat.Png)
        End Using
        ' With this set, the lists are expected in descending order: by number that is 4, 3, 2, 1.
        Ajustes.CfgOrdenDES = True
        ' The photo folder written as the program writes its default one, with a backslash.
        Ajustes.CfgRutaFOTOS = Carpeta & "\MIN"
        Return Arrancar()
    End Function

    ' The series the grid shows, as "X=Y" in its order.
    Private Shared Function Serie(e As FrmEstadisticas) As String()
        ' Cell 0 holds the category (a year or a country) and cell 1 its value, so two specimens
        ' bought in 2019 read as "2019=2".
        Return e.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value & "=" & r.Cells(1).Value)).ToArray()
    End Function

    Private Shared Function Ids(rejilla As DataGridView) As Integer()
        ' The first cell holds the record number in every grid this is used on.
        Return rejilla.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(0).Value)).ToArray()
    End Function

    <Fact>
    Public Sub Visualizador_muestra_la_ficha_y_su_foto_filtra_por_localidad_tipo_y_ordena()
        Run(Sub()
                Preparar().VisualizadorDeFotosDeMineralesToolStripMenuItem.PerformClick()
                Dim v = Formularios.FrmMineralesVisualizador
                Assert.Equal("COLECCIÓN Coleccionista", v.Labeltitulo.Text)
                Assert.Equal({4, 3, 2, 1}, Ids(v.DataGridView1))
                ' Row 3 is specimen 1, the last one in descending order, and making it current
                ' loads its record into the text boxes.
                v.DataGridView1.CurrentCell = v.DataGridView1.Rows(3).Cells(0)
                Assert.Equal({"1", "Cuarzo", "Calcita", "50x40", "20", "30", "10", "Nota 1", "Info 1"},
                             {v.TextNumero.Text, v.TextMineral.Text, v.TextBoxMinaso.Text, v.TextBoxSize.Text, v.TextBoxCristal.Text, v.TextBoxPeso.Text, v.TextBoxPrecio.Text, v.TextBoxNotas.Text, v.TextBoxInfo.Text})
                Assert.Equal(New Size(7, 5), v.PictureBoxFoto.Image.Size)
                ' Index 1 of the filter keeps type-locality specimens. Only Galena has LocTipo -1,
                ' the true value, so one row remains and its record is the one shown.
                v.ToolStripComboBoxFiltro.SelectedIndex = 1
                Assert.True(BuscarLocTipo)
                Assert.Equal({2}, Ids(v.DataGridView1))
                Assert.Equal("Galena", v.TextMineral.Text)
                v.ToolStripComboBoxFiltro.SelectedIndex = 0
                ' The filter goes back to all four, then index 1 of the order sorts by species. By
                ' name the order is Azurita 3, Barita 4, Cuarzo 1, Galena 2, and the descending
                ' setting reverses it into 2, 1, 4, 3.
                v.ToolStripComboBoxOrden.SelectedIndex = 1
                Assert.Equal({2, 1, 4, 3}, Ids(v.DataGridView1))
                Assert.Empty(Mensajes)
            End Sub)
    End Sub

    <Fact>
    Public Sub Estadisticas_por_años_cuenta_y_el_doble_clic_abre_los_registros_en_minerales()
        Run(Sub()
                Preparar().EstadísticasToolStripMenuItem.PerformClick()
                Dim e = Formularios.FrmEstadisticas
                ' Specimens 1 and 2 fall in 2019 and specimen 3 in 2020. Specimen 4 has no date
                ' and counts in no year.
                Assert.Equal({"2019=2", "2020=1"}, Serie(e))
                ' OnCellDoubleClick is protected, so it is called by reflection to raise
                ' CellDoubleClick as a user's double click does. Row 0 of the grid is 2019.
                GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(e.DataGridView1, {New DataGridViewCellEventArgs(0, 0)})
                Dim m = Formularios.FrmMinerales
                Assert.True(m.Visible)
                Assert.True(m.CheckBoxFilter.Checked)
                ' The minerals window opens with its filter on and only the 2019 specimens, in
                ' descending order.
                Assert.Equal({2, 1}, Ids(m.DataGridView1))
            End Sub)
    End Sub

    <Fact>
    Public Sub Estadisticas_por_países_total_en_moneda_y_límite_de_fechas_incluido()
        Run(Sub()
                Preparar().EstadísticasToolStripMenuItem.PerformClick()
                Dim e = Formularios.FrmEstadisticas
                ' By country the counts are España for 1, 3 and 4 and Francia for 2.
                e.RadioButton2.Checked = True
                Assert.Equal({"España=3", "Francia=1"}, Serie(e))
                ' Totals of price: España is 10 + 5 = 15, because the null price of specimen 4
                ' adds nothing; Francia is 20.
                e.RadioButton4.Checked = True
                Assert.Equal({"España=15", "Francia=20"}, Serie(e))
                e.DateTimePicker1.Value = New Date(2019, 6, 1)
                e.DateTimePicker2.Value = New Date(2020, 3, 25)
                ' The limits of 1 June 2019 and 25 March 2020 drop specimen 1 (10 May 2019). They
                ' keep specimen 3, bought on the last day, so España is 5, and Francia keeps 20
                ' from 2 November 2019.
                e.CheckBox1.Checked = True
                Assert.Equal({"España=5", "Francia=20"}, Serie(e))
            End Sub)
    End Sub

    <Fact>
    Public Sub Idiomas_titulan_ambos_y_recargan_las_opciones_de_orden()
        Run(Sub()
                Dim principal = Preparar()
                principal.VisualizadorDeFotosDeMineralesToolStripMenuItem.PerformClick()
                principal.EstadísticasToolStripMenuItem.PerformClick()
                Dim v = Formularios.FrmMineralesVisualizador
                Assert.Equal(Global.AgMiner.My.Resources.Español.LabelNum, v.Label15.Text)
                Assert.Equal("Fecha de adquisición", v.ToolStripComboBoxOrden.Items(4))
                ' Index 3 is chosen before the language changes, to check that the choice survives
                ' the reload of the order items.
                v.ToolStripComboBoxOrden.SelectedIndex = 3
                principal.EnglishToolStripMenuItem.PerformClick()
                ' The English title puts the collector's word first, where the Spanish one puts it
                ' last.
                Assert.Equal("Coleccionista COLLECTION", v.Labeltitulo.Text)
                Assert.Equal(Global.AgMiner.My.Resources.Ingles.LabelNum, v.Label15.Text)
                Assert.Equal({"Number", "Specie", "Locality", "Country", "Acquisition date"}, v.ToolStripComboBoxOrden.Items.Cast(Of String))
                Assert.Equal(3, v.ToolStripComboBoxOrden.SelectedIndex)
                Assert.Equal("Statistics Module", Formularios.FrmEstadisticas.Text)
                principal.EspañolToolStripMenuItem.PerformClick()
                Assert.Equal("Módulo de Estadísticas", Formularios.FrmEstadisticas.Text)
                Assert.Equal("Todos", v.ToolStripComboBoxFiltro.Text)
            End Sub)
    End Sub

End Class

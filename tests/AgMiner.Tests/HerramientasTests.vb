Imports System.Drawing.Imaging

''' <summary>The main window's Herramientas menu: backup, compaction, photo check and Excel import.</summary>
Public Class HerramientasTests

    Private Shared Function Datos(nombre As String) As String
        Dim dir = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the test binary's folder until tests/AgMiner.Tests/Datos holds the file,
        ' so the sample workbooks are found at any output depth. Past the root, dir becomes
        ' Nothing and dir.FullName throws.
        Do Until File.Exists(Path.Combine(dir.FullName, "tests", "AgMiner.Tests", "Datos", nombre))
            dir = dir.Parent
        Loop
        Return Path.Combine(dir.FullName, "tests", "AgMiner.Tests", "Datos", nombre)
    End Function

    ''' <summary>The import window as the menu opens it, on Salidas or else on minerals, with a workbook chosen.</summary>
    Private Shared Function Importar(libro As String, salidas As Boolean) As FrmActualizarBD
        ' Button4 is clicked after the table and the workbook are chosen. The window comes from
        ' Formularios, the instance the menu item showed.
        Arrancar().ImportarDatosDeVersiónAnteriorToolStripMenuItem.PerformClick()
        Dim frm = Formularios.FrmActualizarBD
        ' RadioButton3 selects the Salidas table. Without it the minerals table stays selected.
        If salidas Then frm.RadioButton3.PerformClick()
        ElegirArchivo(Datos(libro))
        frm.Button4.PerformClick()
        Return frm
    End Function

    ''' <summary>The text of a control the form keeps private.</summary>
    Private Shared Function Texto(frm As Form, nombre As String) As String
        ' Find with True also searches nested containers, and the (0) index throws if no control
        ' has that name.
        Return frm.Controls.Find(nombre, True)(0).Text
    End Function

    ''' <summary>
    ''' Writes a real 4×4 JPEG so the photo check meets an actual image file. The subfolder under
    ''' Ui.Carpeta is not created here and must already exist.
    ''' </summary>
    Private Shared Function Foto(carpeta As String, nombre As String) As String
        Dim ruta = Path.Combine(Ui.Carpeta, carpeta, nombre)
        Using b As New Bitmap(4, 4)
            b.Save(ruta, ImageFormat.Jpeg)
        End Using
        Return ruta
    End Function

    <Fact>
    Public Sub CopiaSeguridad_cierra_hijas_copia_con_fecha_y_guarda_la_fecha()
        Run(Sub()
                Dim principal = Arrancar()
                ' Opening the library gives two children, the start window and the library.
                principal.BibliotecaToolStripMenuItem.PerformClick()
                Assert.Equal(2, principal.MdiChildren.Length)
                principal.CopiaSeguridadBDToolStripMenuItem.PerformClick()

                ' The backup closes every child except the start window.
                Assert.Equal({"FrmInicio"}, principal.MdiChildren.Select(Function(f) f.Name))
                ' The copy sits in BD and is named with the day in dd_MM_yyyy form placed before
                ' the database file name.
                Dim copia = Path.Combine(Carpeta, "BD", Date.Now.ToString("dd_MM_yyyy") & "Coleccion MINERALES.accdb")
                Assert.True(File.Exists(copia))
                Assert.Contains(Mensajes, Function(m) m.StartsWith("Se ha creado una copia de seguridad: "))
                ' The backup day is stored in Configuracion row 1, in the string form CStr gives a
                ' date.
                Assert.Equal(CStr(Date.Now.Date), Consulta("SELECT CopiaSeg FROM Configuracion WHERE Id = 1").Rows(0)(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub Compactar_reduce_la_BD_y_conserva_los_datos()
        Run(Sub()
                ' Two hundred rows with 2000-character notes, then all but IdMin 1 deleted, leave
                ' free space in the file for compaction to reclaim.
                For i = 1 To 200
                    Sql("INSERT INTO [Coleccion de minerales] (IdMin, Mineral, Notas) VALUES (?, 'Pirita', ?)", i, New String("x"c, 2000))
                Next
                Sql("DELETE FROM [Coleccion de minerales] WHERE IdMin > 1")
                Dim antes = New FileInfo(RutaBD).Length
                Arrancar().CompactarBDToolStripMenuItem.PerformClick()

                Assert.Contains("Se ha compactado satisfactoriamente la base de datos.", Mensajes)
                ' The file got smaller, and the intermediate Compacted copy in BD no longer exists
                ' afterwards.
                Assert.True(New FileInfo(RutaBD).Length < antes)
                Assert.False(File.Exists(Path.Combine(Carpeta, "BD", "CompactedColeccion MINERALES.accdb")))
                ' The surviving row reads back intact after compaction.
                Assert.Equal("Pirita", Consulta("SELECT Mineral FROM [Coleccion de minerales] WHERE IdMin = 1").Rows(0)(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub Compactar_un_fichero_que_no_es_BD_muestra_el_error_y_lo_deja_igual()
        Run(Sub()
                Dim principal = Arrancar()
                ' The database is overwritten after the main window has started, so compacting
                ' meets a file that is not a database.
                Dim ajeno = Enumerable.Repeat(CByte(7), 4096).ToArray()
                File.WriteAllBytes(RutaBD, ajeno)
                principal.CompactarBDToolStripMenuItem.PerformClick()

                ' The error text is shown and the file is byte-for-byte the same, so a failed
                ' compaction leaves the original in place.
                Assert.Contains(Mensajes, Function(m) m.Contains("not a database"))
                Assert.Equal(ajeno, File.ReadAllBytes(RutaBD))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChequeoDeFotos_dos_veces_lista_lo_mismo_y_borra_registros_y_archivos()
        Run(Sub()
                ' One specimen with two photo records: a.jpg has a file and falta.jpg does not.
                ' suelta.jpg is a file with no record.
                Sql("INSERT INTO [Coleccion de minerales] (IdMin) VALUES (1)")
                Sql("INSERT INTO [Fotos de minerales] (IdFoto, Idminer, Foto) VALUES (1, 1, 'a.jpg'), (2, 1, 'falta.jpg')")
                Foto("MIN", "a.jpg")
                Dim suelta = Foto("MIN", "suelta.jpg")
                Arrancar().ChequeoDeFotosToolStripMenuItem.PerformClick()
                Dim frm = Formularios.FrmComprobarFotos
                ' Clicking Calcular twice checks that a second run replaces the results instead of
                ' adding to them. The counts below are those of a single run.
                frm.ButtonCalcular.PerformClick()
                frm.ButtonCalcular.PerformClick()

                Assert.Equal(2, frm.DataGridView1.ColumnCount)
                ' Only the record whose file is missing is listed, as IdFoto followed by the file
                ' name.
                Assert.Equal({"2 falta.jpg"}, frm.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value))
                Assert.Equal("1 registros", Texto(frm, "lbl1"))
                ' Only the file with no record is listed, and the linked a.jpg is not.
                Assert.Equal({"suelta.jpg"}, frm.ListBox2.Items.Cast(Of String))
                Assert.Equal("1 archivos", Texto(frm, "lbl2"))

                ' With Yes as the answer, Button4 and Button1 between them remove the orphan
                ' record and the loose file. a.jpg and its record stay.
                Respuesta = DialogResult.Yes
                frm.Button4.PerformClick()
                frm.Button1.PerformClick()
                Assert.Equal(1, Consulta("SELECT * FROM [Fotos de minerales]").Rows.Count)
                Assert.False(File.Exists(suelta))
                Assert.True(File.Exists(Path.Combine(Carpeta, "MIN", "a.jpg")))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChequeoDeFotos_halla_una_vez_las_fotos_de_una_salida_que_ya_no_existe_y_Button6_las_borra()
        Run(Sub()
                ' Salida 5 exists and salida 9 does not. IdFoto 2 and 3 belong to 9, one with a
                ' file (h.jpg) and one without. s.jpg belongs to the existing salida.
                Sql("INSERT INTO Salidas (IdSal) VALUES (5)")
                Sql("INSERT INTO [Fotos de salidas] (IdFoto, IdSal, Foto) VALUES (1, 5, 's.jpg'), (2, 9, 'h.jpg'), (3, 9, 'sin archivo.jpg')")
                Foto("SAL", "s.jpg")
                Foto("SAL", "h.jpg")
                Arrancar().ChequeoDeFotosToolStripMenuItem.PerformClick()
                Dim frm = Formularios.FrmComprobarFotos
                frm.ButtonCalcular.PerformClick()

                ' Both records of the missing salida are listed once each, 3 before 2, whether or
                ' not their file exists. s.jpg is absent because its salida exists.
                Assert.Equal({"3 sin archivo.jpg", "2 h.jpg"}, frm.DataGridView3.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value))
                Assert.Equal("2 registros", Texto(frm, "lbl5"))
                Assert.Empty(frm.ListBox6.Items)
                Respuesta = DialogResult.Yes
                ' Button6 deletes those records, which leaves only IdFoto 1. It then empties the
                ' grid and hides itself.
                frm.Button6.PerformClick()
                Assert.Equal({1L}, Consulta("SELECT IdFoto FROM [Fotos de salidas]").Rows.Cast(Of DataRow).Select(Function(f) CLng(f(0))))
                Assert.Equal(0, frm.DataGridView3.RowCount)
                Assert.False(frm.Button6.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub VerFoto_muestra_el_archivo_lo_suelta_y_lo_borra()
        Run(Sub()
                Dim imagen = Foto("YAC", "y.jpg")
                ' Three bytes with an .avi name. The video player is expected for it, while the
                ' .jpg below goes to the picture box.
                Dim video = Path.Combine(Carpeta, "YAC", "v.avi")
                File.WriteAllBytes(video, {1, 2, 3})
                Arrancar().ChequeoDeFotosToolStripMenuItem.PerformClick()
                Dim frm = Formularios.FrmComprobarFotos
                frm.ButtonCalcular.PerformClick()
                ' ListBox has no public way to raise a double-click, so the protected
                ' Control.OnDoubleClick is invoked by reflection. DoEvents then processes pending
                ' messages before the viewer is read.
                Dim dobleClic = Sub(nombre As String)
                                    frm.ListBox4.SelectedItem = nombre
                                    GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.ListBox4, {EventArgs.Empty})
                                    Application.DoEvents()
                                End Sub

                dobleClic("v.avi")
                Dim visor = Formularios.FrmVerFoto
                Assert.True(visor.wmpPLAYER.Visible)
                Assert.EndsWith("v.avi", visor.wmpPLAYER.URL)
                ' Opening with FileShare.None throws if any other handle is still open, so this
                ' checks that the viewer's Button1 lets go of the video.
                Using New FileStream(video, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                End Using
                visor.Button1.PerformClick()

                ' The viewer is fetched again from Formularios because a new instance serves the
                ' image.
                dobleClic("y.jpg")
                visor = Formularios.FrmVerFoto
                Assert.NotNull(visor.PictureBox1.Image)
                Respuesta = DialogResult.Yes
                ' Closing the picture viewer with Yes deletes the image file and drops it from
                ' ListBox4, leaving only the video.
                visor.ButtonCancel.PerformClick()
                Assert.False(File.Exists(imagen))
                Assert.Equal({"v.avi"}, frm.ListBox4.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Public Sub Importar_inserta_las_filas_de_la_hoja_en_la_tabla_elegida()
        Run(Sub()
                ' The headerless workbook on Salidas gives seven columns and two rows read.
                Dim frm = Importar("SalidasSinCabecera.xlsx", True)
                Assert.Equal(7, frm.DataGridView2.ColumnCount)
                Assert.Equal("2", Texto(frm, "lblTotalObjects"))
                Respuesta = DialogResult.Yes
                frm.Button3.PerformClick()

                ' 2 / 2 means both rows read were inserted.
                Assert.Equal("2 / 2", Texto(frm, "lblTotalObjects2"))
                Dim filas = Consulta("SELECT * FROM Salidas ORDER BY IdSal").Rows
                ' The first row lands column by column in Salidas order. Dates are formatted
                ' explicitly so the comparison does not depend on culture.
                Assert.Equal({7L, "2021-02-03 00:00:00", "Navajún", "Ana", "Pirita", "n1", "n2"}, filas(0).ItemArray.Select(Function(v) If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd HH:mm:ss"), v)))
                Assert.Equal({8L, "Ojén", "Luis"}, {filas(1)("IdSal"), filas(1)("Salida"), filas(1)("Compañeros")})
            End Sub)
    End Sub

    <Fact>
    Public Sub Importar_minerales_lleva_cada_celda_a_su_columna()
        Run(Sub()
                ' Minerals table with a matching workbook: every cell goes to its column, and
                ' empty boolean cells become False.
                Dim frm = Importar("Minerales.xlsx", False)
                Respuesta = DialogResult.Yes
                frm.Button3.PerformClick()

                Assert.Equal("2 / 2", Texto(frm, "lblTotalObjects2"))
                Assert.Equal({"Pirita", "nota", "info", False, True}, Consulta("SELECT Mineral, Notas, Info, Bloqueado, LocTipo FROM [Coleccion de minerales] WHERE IdMin = 3").Rows(0).ItemArray)
                ' Empty Bloqueado and LocTipo cells are False.
                Assert.Equal({"Cuarzo", False, False}, Consulta("SELECT Mineral, Bloqueado, LocTipo FROM [Coleccion de minerales] WHERE IdMin = 4").Rows(0).ItemArray)
            End Sub)
    End Sub

    <Fact>
    Public Sub Importar_rechaza_una_hoja_con_otro_numero_de_columnas()
        Run(Sub()
                ' Salidas.xlsx is read for the minerals table. Its column count differs, so the
                ' import is refused and no row is written.
                Dim frm = Importar("Salidas.xlsx", False)
                Respuesta = DialogResult.Yes
                frm.Button3.PerformClick()

                Assert.Contains(Mensajes, Function(m) m.StartsWith("¡Error! El número de columnas del Fichero Excel no coincide"))
                Assert.Equal(0, Consulta("SELECT * FROM [Coleccion de minerales]").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Importar_se_detiene_en_un_numero_que_ya_existe()
        Run(Sub()
                ' IdSal 8 is taken, so the import stops at that row. IdSal 7 (Navajún) is already
                ' in, and the old row 8 keeps its name.
                Sql("INSERT INTO Salidas (IdSal, Salida) VALUES (8, 'Vieja')")
                Dim frm = Importar("SalidasSinCabecera.xlsx", True)
                Respuesta = DialogResult.Yes
                frm.Button3.PerformClick()

                Assert.Contains(Mensajes, Function(m) m.StartsWith("¡El número identificativo IdSal8 de la salida, YA EXISTE."))
                Assert.Equal({"Navajún", "Vieja"}, Consulta("SELECT Salida FROM Salidas ORDER BY IdSal").Rows.Cast(Of DataRow).Select(Function(f) f(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub Importar_fuera_de_minerales_lee_sin_cabecera_y_la_cabecera_es_un_Id_nulo()
        Run(Sub()
                ' Outside the minerals table the sheet is read without a header. Columns are named
                ' F1 to F7, and the header text becomes row 0.
                Dim frm = Importar("Salidas.xlsx", True)
                Assert.Equal({"F1", "F2", "F3", "F4", "F5", "F6", "F7"}, frm.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name))
                Assert.Equal("Salida", frm.DataGridView1.Rows(0).Cells(2).Value)
                Respuesta = DialogResult.Yes
                frm.Button3.PerformClick()

                ' The header row yields a null Id, and the whole import stops before any row is
                ' inserted.
                Assert.Contains(Mensajes, Function(m) m.StartsWith("¡Error! se ha identificado un Id nulo!"))
                Assert.Equal(0, Consulta("SELECT * FROM Salidas").Rows.Count)
            End Sub)
    End Sub

End Class

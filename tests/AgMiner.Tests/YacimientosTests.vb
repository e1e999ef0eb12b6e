Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

' Yacimientos (issue 9) y geolocalizador (issue 10): los formularios se abren desde el menú de la
' ventana principal sobre una base de datos y unas carpetas temporales. Los mensajes que el programa
' muestra se contestan "Sí" y quedan en Mensajes.
Public Class YacimientosTests

    Private F As AgMiner.My.MyProject.MyForms
    Private Carpeta, BD As String
    Private Mensajes As New List(Of String)

    Private Sub Ejecutar(Prueba As Action)
        Dim Fallo As Exception = Nothing
        Dim Hilo As New Thread(Sub()
                                   Try
                                       Preparar()
                                       Prueba()
                                   Catch ex As Exception
                                       Fallo = ex
                                   Finally
                                       F.FrmMDIPrincipal.Dispose()
                                       AgMiner.My.MySettings.Default.Lenguaje = 1
                                   End Try
                               End Sub)
        Hilo.SetApartmentState(ApartmentState.STA)
        Hilo.Start()
        Hilo.Join()
        Directory.Delete(Carpeta, True)
        If Fallo IsNot Nothing Then Throw New Exception(Fallo.ToString())
    End Sub

    Private Shared Function NuevaBD(Ruta As String) As String
        Dim Dir As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(Dir, "src", "schema.sql"))
            Dir = Path.GetDirectoryName(Dir.TrimEnd("/"c))
        End While
        Using Con As New SqliteConnection("Data Source=" & Ruta)
            Con.Open()
            Using Orden As SqliteCommand = Con.CreateCommand()
                Orden.CommandText = File.ReadAllText(Path.Combine(Dir, "src", "schema.sql"))
                Orden.ExecuteNonQuery()
            End Using
        End Using
        Return Ruta
    End Function

    Private Function Valor(SQL As String) As Object
        Using Con As New SqliteConnection("Data Source=" & BD)
            Con.Open()
            Using Orden As SqliteCommand = Con.CreateCommand()
                Orden.CommandText = SQL
                Return Orden.ExecuteScalar()
            End Using
        End Using
    End Function

    ' Cuatro yacimientos en dos países (uno sin coordenadas y otro con coordenadas ilegibles), una foto y
    ' un pdf del primero; la ventana principal abierta con esas rutas.
    Private Sub Preparar()
        F = AgMiner.My.MyProject.Forms
        Carpeta = Path.Combine(Path.GetTempPath(), "yac" & Guid.NewGuid().ToString("N"))
        For Each Sub_ In {"YAC", "MIN", "SAL", "PDF"}
            Directory.CreateDirectory(Path.Combine(Carpeta, Sub_))
        Next
        BD = NuevaBD(Path.Combine(Carpeta, "bd.accdb"))
        Valor("INSERT INTO Yacimientos VALUES (1, 'Mina La Unión', 'Mina A', 'La Unión', 'Cartagena', 'Murcia', 'Murcia', 'España', 'Galena', 'Notas', '37.6, -0.9', NULL)," &
              "(2, 'Les Farges', 'Les Farges', 'Ussel', 'Ussel', 'Corrèze', 'Limousin', 'Francia', 'Piromorfita', NULL, '45,55; 2,3', NULL)," &
              "(3, 'Sin coordenadas', 'Mina C', NULL, NULL, NULL, 'Murcia', 'España', NULL, NULL, NULL, NULL)," &
              "(4, 'Coordenadas ilegibles', 'Mina D', NULL, NULL, NULL, 'Andalucía', 'España', NULL, NULL, 'cerca del río', NULL);" &
              "INSERT INTO [Fotos de Yacimientos] VALUES (1, 1, 'union.png', 'Vista general'); INSERT INTO Biblio VALUES (1, 1, 'union.pdf')")
        Using Foto As New Bitmap(4, 4)
            Foto.Save(Path.Combine(Carpeta, "YAC", "union.png"))
        End Using
        File.WriteAllBytes(Path.Combine(Carpeta, "tag.png"), {0})
        With AgMiner.My.MySettings.Default
            .CfgRutaBD = BD
            .CfgRutaYAC = Path.Combine(Carpeta, "YAC")
            .CfgRutaFOTOS = Path.Combine(Carpeta, "MIN")
            .CfgRutaSAL = Path.Combine(Carpeta, "SAL")
            .CfgRutaPDF = Path.Combine(Carpeta, "PDF")
            .CfgTag1 = Path.Combine(Carpeta, "tag.png")
            .CfgTag2 = .CfgTag1
            .CfgTag3 = .CfgTag1
            .CfgTag4 = .CfgTag1
        End With
        Mensajes.Clear()
        Dim Reloj As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   For Each Ventana As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Ventana.GetType().Name = "MessageBoxForm" Then
                                           Mensajes.Add(Ventana.Text & ": " & CStr(Ventana.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Ventana)))
                                           Ventana.DialogResult = DialogResult.Yes
                                       End If
                                   Next
                               End Sub
        Reloj.Start()
        F.FrmMDIPrincipal.Show()
    End Sub

    ' Lo que hace un clic del usuario en un control sin PerformClick (etiqueta, caja de texto).
    Private Shared Sub Clic(Control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Control, {EventArgs.Empty})
    End Sub

    Private Sub Seleccionar(Rejilla As DataGridView, Id As Integer)
        Rejilla.CurrentCell = Rejilla.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = Id).Cells(0)
    End Sub

    <Fact>
    Public Sub Lista_muestra_ficha_fotos_y_pdf()
        Ejecutar(Sub()
                     F.FrmMDIPrincipal.YacimientosToolStripMenuItem.PerformClick()
                     Dim Y = F.FrmYacimientos
                     Assert.Equal("4", Y.lblTotalObjects.Text)
                     Seleccionar(Y.DataGridView1, 1)
                     Assert.Equal({"1", "Mina La Unión", "Mina A", "La Unión", "Cartagena", "Murcia", "Murcia", "España", "Galena", "Notas", "37.6, -0.9"},
                                  {Y.TextNumero.Text, Y.TextYacimiento.Text, Y.TextMina.Text, Y.TextLocalidad.Text, Y.TextMunicipio.Text, Y.TextProvincia.Text, Y.TextRegion.Text, Y.TextPais.Text, Y.TextMineralogia.Text, Y.TextNotas.Text, Y.TextCoordenadas.Text})
                     Assert.Equal("union.png", Y.TextFotojpg.Text)
                     Assert.Equal("Vista general", Y.TextFotoNotas.Text)
                     Assert.NotNull(Y.PictureBoxFoto.Image)
                     Assert.Equal("union.pdf", Y.DataGridViewPDF.Rows(0).Cells("Pdf").Value)
                     Seleccionar(Y.DataGridView1, 2)
                     Assert.Equal(0, Y.DataGridViewFotos.Rows.Count)
                     Assert.Null(Y.PictureBoxFoto.Image)
                     Assert.Empty(Mensajes)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Nuevo_y_editar_guardan_el_yacimiento_y_sus_fotos()
        Ejecutar(Sub()
                     F.FrmMDIPrincipal.YacimientosToolStripMenuItem.PerformClick()
                     Dim Origen As String = Path.Combine(Carpeta, "nueva.jpg")
                     Using Foto As New Bitmap(4, 4)
                         Foto.Save(Origen, Imaging.ImageFormat.Jpeg)
                     End Using
                     AddHandler F.FrmYacimientoNuevo.Shown, Sub()
                                                                Dim N = F.FrmYacimientoNuevo
                                                                Assert.Equal("5", N.TextId.Text)
                                                                Assert.False(N.ButtonAgregarFoto.Enabled)
                                                                N.TextYacimiento.Text = "Mina Nueva"
                                                                N.TextPais.Text = "Portugal"
                                                                N.ButtonOK.PerformClick()
                                                                N.AgregarFoto(Origen)
                                                                N.RichTextBoxFotoNotas.Text = "Frente"
                                                                N.ButtonGuardarFoto.PerformClick()
                                                                N.ButtonCancel.PerformClick()
                                                            End Sub
                     F.FrmYacimientos.btnAddObject.PerformClick()
                     Assert.Equal("5", F.FrmYacimientos.lblTotalObjects.Text)
                     Assert.Equal("Portugal", Valor("SELECT Pais FROM Yacimientos WHERE Id = 5 AND Yacimiento = 'Mina Nueva'"))
                     Assert.Equal("Frente", Valor("SELECT Notas FROM [Fotos de Yacimientos] WHERE IdYac = 5 AND Foto = 'nueva.jpg'"))
                     Assert.True(File.Exists(Path.Combine(Carpeta, "YAC", "nueva.jpg")))

                     Seleccionar(F.FrmYacimientos.DataGridView1, 1)
                     AddHandler F.FrmYacimientoNuevo.Shown, Sub()
                                                                Dim N = F.FrmYacimientoNuevo
                                                                Assert.Equal("Mina A", N.TextMina.Text)
                                                                N.TextMina.Text = "Mina B"
                                                                N.ButtonOK.PerformClick()
                                                                N.ButtonEliminarFoto.PerformClick()
                                                                N.ButtonCancel.PerformClick()
                                                            End Sub
                     F.FrmYacimientos.btnModifyObject.PerformClick()
                     Assert.Equal("Mina B", Valor("SELECT Mina FROM Yacimientos WHERE Id = 1"))
                     Assert.Equal(0L, Valor("SELECT Count(*) FROM [Fotos de Yacimientos] WHERE IdYac = 1"))
                     Assert.Equal(5L, Valor("SELECT Count(*) FROM Yacimientos"))
                     Assert.Empty(Mensajes)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Borrar_pregunta_y_quita_el_yacimiento_y_sus_fotos()
        Ejecutar(Sub()
                     F.FrmMDIPrincipal.YacimientosToolStripMenuItem.PerformClick()
                     Seleccionar(F.FrmYacimientos.DataGridView1, 1)
                     F.FrmYacimientos.btnDeleteObject.PerformClick()
                     Assert.Contains("eliminar este yacimiento", Assert.Single(Mensajes))
                     Assert.Equal("3", F.FrmYacimientos.lblTotalObjects.Text)
                     Assert.Equal(0L, Valor("SELECT Count(*) FROM Yacimientos WHERE Id = 1"))
                     Assert.Equal(0L, Valor("SELECT Count(*) FROM [Fotos de Yacimientos]"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Buscar_filtra_la_lista_hasta_desmarcar_el_filtro()
        Ejecutar(Sub()
                     F.FrmMDIPrincipal.YacimientosToolStripMenuItem.PerformClick()
                     AddHandler F.FrmBuscarYacimiento.Shown, Sub()
                                                                 F.FrmBuscarYacimiento.CheckBoxPais.Checked = True
                                                                 F.FrmBuscarYacimiento.ComboBoxPais.Text = "España"
                                                                 F.FrmBuscarYacimiento.Button1.PerformClick()
                                                             End Sub
                     F.FrmYacimientos.btnFindObject.PerformClick()
                     Dim Y = F.FrmYacimientos
                     Assert.Equal("3", Y.lblTotalObjects.Text)
                     Assert.True(Y.CheckBoxFilter.Visible And Y.CheckBoxFilter.Checked)
                     Y.CheckBoxFilter.Checked = False
                     Assert.Equal("4", Y.lblTotalObjects.Text)
                     Assert.False(Y.CheckBoxFilter.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub El_filtro_se_forma_con_las_casillas_marcadas()
        Ejecutar(Sub()
                     Dim B = F.FrmBuscarYacimiento
                     B.Show()
                     B.CheckBoxMina.Checked = True
                     B.TextMina.Text = "mina"
                     B.CheckBoxRegion.Checked = True
                     B.TextRegion.Text = "MURCIA"
                     B.TextLocalidad.Text = "sin marcar"
                     B.ButtonFiltro.PerformClick()
                     Assert.Equal("2", B.lblTotalObjects.Text)
                     Assert.Equal({"%mina%", "%MURCIA%"}, B.ValoresFiltro)
                     Assert.DoesNotContain("Localidad", SQLFiltroYacimiento)
                     B.CheckBoxMina.Checked = False
                     B.CheckBoxRegion.Checked = False
                     B.ButtonFiltro.PerformClick()
                     Assert.Equal("4", B.lblTotalObjects.Text)
                     B.ButtonCancel2.PerformClick()
                     Assert.Equal("", SQLFiltroYacimiento)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Exportar_escribe_un_libro_que_la_importacion_lee()
        Ejecutar(Sub()
                     F.FrmMDIPrincipal.YacimientosToolStripMenuItem.PerformClick()
                     Dim Libro As String = Path.Combine(Carpeta, "Yacimientos.xlsx")
                     F.FrmYacimientos.ExportarYacimientos(Libro)
                     Dim Original As String = BD
                     RutaBD = NuevaBD(Path.Combine(Carpeta, "vacia.accdb"))
                     F.FrmMDIPrincipal.ImportarDatosDeVersiónAnteriorToolStripMenuItem.PerformClick()
                     Dim A = F.FrmActualizarBD
                     A.RadioButton2.PerformClick()
                     A.OpenFileDialog1.FileName = Libro
                     GetType(FileDialog).GetMethod("OnFileOk", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(A.OpenFileDialog1, {New ComponentModel.CancelEventArgs()})
                     A.Button3.PerformClick()
                     Assert.Contains("importar estos registros", Assert.Single(Mensajes))
                     Dim Tabla As String = "SELECT group_concat(Id || '|' || ifnull(Yacimiento, '') || '|' || ifnull(Mina, '') || '|' || ifnull(Localidad, '') || '|' || ifnull(Municipio, '') || '|' || ifnull(Provincia, '') || '|' || ifnull(Region, '') || '|' || ifnull(Pais, '') || '|' || ifnull(Mineralogia, '') || '|' || ifnull(Notas, '') || '|' || ifnull(Coordenadas, ''), ';') FROM (SELECT * FROM Yacimientos ORDER BY Id)"
                     BD = RutaBD
                     Dim Importado As Object = Valor(Tabla)
                     BD = Original
                     Assert.Equal(Valor(Tabla), Importado)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Los_formularios_salen_en_ingles()
        Ejecutar(Sub()
                     AgMiner.My.MySettings.Default.Lenguaje = 2
                     F.FrmMDIPrincipal.YacimientosToolStripMenuItem.PerformClick()
                     Assert.Equal("Localities", F.FrmYacimientos.Text)
                     Assert.Equal("Export Localities", F.FrmYacimientos.Label30.Text)
                     AddHandler F.FrmYacimientoNuevo.Shown, Sub()
                                                                Assert.Equal("Save", F.FrmYacimientoNuevo.ButtonOK.Text)
                                                                F.FrmYacimientoNuevo.ButtonCancel.PerformClick()
                                                            End Sub
                     F.FrmYacimientos.btnAddObject.PerformClick()
                     AddHandler F.FrmBuscarYacimiento.Shown, Sub()
                                                                 Assert.Equal("Apply", F.FrmBuscarYacimiento.Button1.Text)
                                                                 F.FrmBuscarYacimiento.ButtonCancel2.PerformClick()
                                                             End Sub
                     F.FrmYacimientos.btnFindObject.PerformClick()
                     F.FrmMDIPrincipal.GeolocalizadorToolStripMenuItem.PerformClick()
                     Assert.Equal("Geo Map", F.FrmGoogle.Text)
                     Assert.Equal("All", F.FrmGoogle.Label1.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Geolocalizador_lista_los_yacimientos_con_coordenadas()
        Ejecutar(Sub()
                     F.FrmMDIPrincipal.GeolocalizadorToolStripMenuItem.PerformClick()
                     Dim G = F.FrmGoogle
                     Assert.Equal("2", G.lblTotalObjects.Text)
                     G.ComboBoxPais.Text = "Francia"
                     G.CheckBoxPais.Checked = True
                     Assert.Equal("1", G.lblTotalObjects.Text)
                     Assert.Equal("Les Farges", G.DataGridView1.Rows(0).Cells("Yacimiento").Value)
                     G.ComboBoxRegion.Text = "Murcia"
                     G.CheckBoxRegion.Checked = True
                     Assert.Equal("0", G.lblTotalObjects.Text)
                     Clic(G.Label1)
                     Assert.Equal("2", G.lblTotalObjects.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Geolocalizador_da_la_direccion_del_mapa_con_las_coordenadas()
        Ejecutar(Sub()
                     F.FrmMDIPrincipal.GeolocalizadorToolStripMenuItem.PerformClick()
                     Assert.Equal("https://www.google.com/maps/dir/45.55,2.3/37.6,-0.9", F.FrmGoogle.TextLink.Text)
                     Clic(F.FrmGoogle.TextLink)
                     Assert.Empty(Mensajes)
                 End Sub)
    End Sub

End Class

''' <summary>The start, the language switch and the window arrangement of the main window.</summary>
Public Class InicioTests

    <Fact>
    Public Sub ArrancaConLaVentanaPrincipalYElColeccionista()
        Ui.Run(Sub()
                   ' A real 8×8 image and a user name are stored in Configuracion row 1, so the
                   ' start window has both to show.
                   Dim foto = Path.Combine(Carpeta, "inicio.png")
                   Using imagen As New Bitmap(8, 8)
                       imagen.Save(foto)
                   End Using
                   Sql("UPDATE Configuracion SET Usuario = ?, Fotoinicio = ? WHERE Id = 1", "Ana Pérez", foto)
                   Dim principal = Arrancar()
                   Assert.True(principal.IsMdiContainer)
                   ' The status bar holds today's date. Parsing it and formatting both sides with
                   ' "d" ignores any time part.
                   Assert.Equal(Date.Now.ToString("d"), CDate(principal.ToolStripStatusLabel.Text).ToString("d"))
                   ' The start window is an MDI child showing the stored name, with the 8-pixel
                   ' image as its background.
                   Dim inicio = principal.MdiChildren.OfType(Of FrmInicio).Single()
                   Assert.Equal("Ana Pérez", inicio.Label2.Text)
                   Assert.Equal(8, inicio.BackgroundImage.Width)
               End Sub)
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub SinBaseDeDatosLoDiceYLosModulosAbrenVacios()
        ' Mono hands an exception thrown in a window's Load to this event instead of to the caller.
        Dim fallos As New List(Of Exception)
        ' The handler is removed in Finally so that later tests do not add to this list.
        Dim anotar As Threading.ThreadExceptionEventHandler = Sub(o, e) fallos.Add(e.Exception)
        AddHandler Application.ThreadException, anotar
        Try
            Ui.Run(Sub()
                       ' Deleting the database before start makes every module open without data.
                       File.Delete(RutaBD)
                       Dim principal = Arrancar()
                       ' The first message says the database was not found.
                       Assert.Contains("no encontrada", Mensajes.First())
                       principal.ColecciónDeMineralesToolStripMenuItem.PerformClick()
                       principal.BibliotecaToolStripMenuItem.PerformClick()
                       principal.ImportarDatosDeVersiónAnteriorToolStripMenuItem.PerformClick()
                       principal.ChequeoDeFotosToolStripMenuItem.PerformClick()
                       Application.DoEvents()
                       Formularios.FrmComprobarFotos.ButtonCalcular.PerformClick()
                       ' A search applied to the collection is reported the same way.
                       AlAbrir("FrmBuscarMineral", Sub(f)
                                                       ' The handler ticks the N box and applies the
                                                       ' search, which is registered before the
                                                       ' collection's search button opens it.
                                                       Clic(DirectCast(f, FrmBuscarMineral).CheckBoxN)
                                                       DirectCast(f, FrmBuscarMineral).Button1.PerformClick()
                                                   End Sub)
                       Ctl(Of Button)(Formularios.FrmMinerales, "btnFindObject").PerformClick()
                       ' The modules still open: the collection and the library join the start
                       ' window, and the import and photo check windows are visible.
                       Assert.Equal({"FrmInicio", "FrmMinerales", "FrmBiblio"}, principal.MdiChildren.Select(Function(f) f.Name))
                       Assert.True(Formularios.FrmActualizarBD.Visible And Formularios.FrmComprobarFotos.Visible)
                   End Sub)
        Finally
            RemoveHandler Application.ThreadException, anotar
        End Try
        ' No exception escaped a window's Load.
        Assert.Empty(fallos)
        ' The start's two, then collection, library, import, the photo check's six checks, and the
        ' search's load, its ticked number, its Aplicar and the collection's filter.
        Assert.Equal(15, Mensajes.Count)
        ' Every message after the first reports the missing file.
        Assert.All(Mensajes.Skip(1), Sub(m) Assert.Contains("Could not find file", m))
    End Sub

    <Fact>
    Public Sub ColorDeVentanaAplicadoAlArrancar()
        Ui.Run(Sub()
                   ' -1 stands for true in this flag, and the colour is stored as its ARGB integer
                   ' in text form.
                   Sql("UPDATE Configuracion SET Boolcolorfondoventanas = -1, Colorfondoventanas = ? WHERE Id = 1", Color.Teal.ToArgb().ToString())
                   Assert.Equal(Color.Teal.ToArgb(), Arrancar().BackColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub IdiomaCambiaLosTitulosYSeGuarda()
        Ui.Run(Sub()
                   Dim principal = Arrancar()
                   principal.ColecciónDeMineralesToolStripMenuItem.PerformClick()
                   principal.BibliotecaToolStripMenuItem.PerformClick()
                   ' Windows already open are translated as well, down to controls inside the
                   ' library window.
                   principal.EnglishToolStripMenuItem.PerformClick()
                   Assert.Equal("&File", principal.FileMenu.Text)
                   Assert.Equal("&View", principal.ViewMenu.Text)
                   Assert.Equal("New", Ctl(Of Label)(principal.MdiChildren.OfType(Of FrmBiblio).Single(), "labelNew").Text)
                   ' English is stored in the settings as language 2.
                   Assert.Equal(2, Ajustes.Lenguaje)
                   Assert.Equal("Minerals Collection", principal.MdiChildren.OfType(Of FrmMinerales).Single().Text)
                   ' Disposing and starting again builds a new main window that comes up in
                   ' English, so the choice was kept.
                   principal.Dispose()
                   Assert.Equal("&File", Arrancar().FileMenu.Text)
                   ' Formularios.FrmMDIPrincipal is used for the new window, and choosing Spanish
                   ' there turns the menus back.
                   Formularios.FrmMDIPrincipal.EspañolToolStripMenuItem.PerformClick()
                   Assert.Equal("&Archivo", Formularios.FrmMDIPrincipal.FileMenu.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub VerYVentanas()
        Ui.Run(Sub()
                   Dim principal = Arrancar()
                   ' Each View item toggles its bar, and both bars start shown, so one click hides
                   ' each.
                   principal.ToolBarToolStripMenuItem.PerformClick()
                   principal.StatusBarToolStripMenuItem.PerformClick()
                   Assert.False(principal.ToolStrip1.Visible)
                   Assert.False(principal.StatusStrip.Visible)
                   principal.ColecciónDeMineralesToolStripMenuItem.PerformClick()
                   principal.TileVerticalToolStripMenuItem.PerformClick()
                   ' Tiling puts every child, the start window included, in the Normal state.
                   Assert.All(principal.MdiChildren, Sub(f) Assert.Equal(FormWindowState.Normal, f.WindowState))
                   principal.CloseAllToolStripMenuItem.PerformClick()
                   ' Close All closes every child, the start window included.
                   Assert.Empty(principal.MdiChildren)
               End Sub)
    End Sub
End Class

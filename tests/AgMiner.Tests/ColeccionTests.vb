Imports System.Globalization
Imports System.Reflection
Imports System.Threading

''' <summary>The minerals collection: browse, species sheet, photos and videos, search, delete, protect.</summary>
Public Class ColeccionTests

    ' Four specimens (the window lists them by IdMin descending: 112, 12, 7, 5), the glossary rows of
    ' two species, one known locality, three media of specimen 112 and two photos of specimen 12,
    ' with their files in MIN.
    Private Shared Sub Sembrar()
        ' Specimen 112 gives a value for every column, in table order, so it feeds every field of
        ' the sheet. The other three give only what the list, the search and protection need.
        Sql("INSERT INTO [Coleccion de minerales] VALUES (112, 'Cuarzo', 'Amatista', 'Calcita', 'Mina Berta', 'España', '2020-03-25 00:00:00', 45, '50x40', '20', 120, 0, 'Nota del cuarzo', 'Info del cuarzo', 100, '2021-05-10 00:00:00', 'Juan', -1)")
        Sql("INSERT INTO [Coleccion de minerales] (IdMin, Mineral, Yacimiento, Pais, Fecha, Bloqueado) VALUES (12, 'Pirita', 'Navajún', 'España', '2019-06-01 00:00:00', 0)")
        Sql("INSERT INTO [Coleccion de minerales] (IdMin, Mineral, Yacimiento, Pais, Fecha, Bloqueado) VALUES (7, 'Galena', 'Les Farges', 'Francia', '2018-02-03 00:00:00', 0)")
        ' Fluorita is the only specimen stored as protected. The delete and protect tests count on
        ' exactly one protected record.
        Sql("INSERT INTO [Coleccion de minerales] (IdMin, Mineral, Yacimiento, Pais, Fecha, Bloqueado) VALUES (5, 'Fluorita', 'Berbes', 'España', '2017-01-10 00:00:00', -1)")
        ' The quartz link is the path of a script in the test folder. The link test writes that
        ' script, and the ? parameter carries the path.
        Sql("INSERT INTO Glosario (IdMin, Especie, Specie, Formula, Sistema, Clase, Link, Variedad) VALUES (1, 'Cuarzo', 'Quartz', 'SiO2', 'Trigonal', 'Óxidos', ?, 'Amatista')", Path.Combine(Carpeta, "enlace.sh"))
        ' Pirita has a glossary row but no variety or link. Galena and Fluorita have no glossary
        ' row at all, so their species fields come out empty.
        Sql("INSERT INTO Glosario (IdMin, Especie, Specie, Formula, Sistema, Clase) VALUES (2, 'Pirita', 'Pyrite', 'FeS2', 'Cúbico', 'Sulfuros')")
        Sql("INSERT INTO Yacimientos (Id, Yacimiento, Pais) VALUES (1, 'Mina Berta', 'España')")
        ' Specimen 112 has a photo, a video and a photo, in Id order. Specimen 12 has two photos
        ' with empty notes. Specimens 7 and 5 have no media.
        Sql("INSERT INTO [Fotos de minerales] VALUES (1, 112, 'cuarzo1.jpg', 'Cara A'), (2, 112, 'cuarzo.mp4', 'Vídeo'), (3, 112, 'cuarzo2.png', 'Cara B'), (4, 12, 'pirita1.jpg', ''), (5, 12, 'pirita2.jpg', '')")
        ' The jpg files are 30x20 and the png is 10x40. The photo test reads width and height to
        ' tell which file is on screen.
        For Each foto In {"cuarzo1.jpg", "pirita1.jpg", "pirita2.jpg"}
            Using imagen As New Bitmap(30, 20)
                imagen.Save(Path.Combine(Carpeta, "MIN", foto), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Using imagen As New Bitmap(10, 40)
            imagen.Save(Path.Combine(Carpeta, "MIN", "cuarzo2.png"), Imaging.ImageFormat.Png)
        End Using
        ' The video is an empty file: the checks look at the player's URL and state, never at its
        ' content.
        File.WriteAllText(Path.Combine(Carpeta, "MIN", "cuarzo.mp4"), "")
        ' The placeholder for a specimen without photos lies beside the program (a shadow copy here).
        Using blanco As New Bitmap(4, 4)
            ' Its width of 4 sets it apart from every seeded photo, which is how an empty sheet is
            ' recognised.
            blanco.Save(Path.Combine(Path.GetDirectoryName(GetType(FrmMinerales).Assembly.Location), "AGMinerMin.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
    End Sub

    ' Starts the program on the seeded database, in a main window as large as the collection's own
    ' size (on the small test screen its grid would get no height, which Mono's grid can't move in).
    Private Shared Function Programa() As FrmMDIPrincipal
        Sembrar()
        Dim principal = Arrancar()
        principal.Size = New Size(1300, 900)
        Return principal
    End Function

    ' Opens the collection from the menu.
    Private Shared Function Abrir() As FrmMinerales
        ' DoEvents processes the messages queued by opening the window, so the first record is on
        ' the sheet before the form is returned.
        Programa().ColecciónDeMineralesToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return Formularios.FrmMinerales
    End Function

    ' Raises a control's event as the user would (OnClick, OnMouseMove...).
    Private Shared Sub Evento(c As Object, metodo As String, e As EventArgs)
        ' Finds the non-public instance method with exactly the argument's runtime type and
        ' invokes it, so the control's own handlers run. A wrong name or argument type leaves
        ' GetMethod with Nothing, and the call then throws.
        c.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Private Shared Sub IrA(f As FrmMinerales, fila As Integer)
        ' Messages are pumped after moving the current cell, so the sheet follows the new row
        ' before anything is read from it.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(fila).Cells(0)
        Application.DoEvents()
    End Sub

    ' Opens the search window from the collection's search button and works in it.
    Private Shared Sub Buscar(f As FrmMinerales, accion As Action(Of FrmBuscarMineral))
        ' The handler must be in place before the search button is clicked, since that click opens
        ' the window it works in.
        AlAbrir("FrmBuscarMineral", Sub(b) accion(DirectCast(b, FrmBuscarMineral)))
        Ctl(Of Button)(f, "btnFindObject").PerformClick()
    End Sub

    <Fact>
    Public Sub LaColeccionLlenaLaFichaDelRegistro()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   ' All four specimens are listed, and the first row, 112, is the one on the
                   ' sheet at opening.
                   Assert.Equal(4, f.DataGridView1.Rows.Count)
                   Assert.Equal("- 112 -", f.TextNumero.Text)
                   Assert.Equal("CUARZO", f.TextMineral.Text)
                   ' The variety is wrapped as "(var. X)". An empty variety leaves the box empty,
                   ' as Fluorita shows below.
                   Assert.Equal("(var. Amatista)", f.TextVariedad.Text)
                   Assert.Equal("Calcita", f.TextBoxMinaso.Text)
                   ' PBLocSi shows for Mina Berta, España, which matches the one row in
                   ' Yacimientos. Fluorita's Berbes has no such row, so PBLocNo shows for it.
                   Assert.True(f.PBLocSi.Visible)
                   Assert.Equal("España", f.TextPais.Text)
                   ' Dates are compared through ToShortDateString, so the check holds in whatever
                   ' culture the test runs under.
                   Assert.Equal(New Date(2020, 3, 25).ToShortDateString(), f.TextFecha.Text)
                   ' The units are appended to the stored values: 45 becomes "45 €", 50x40 becomes
                   ' "50x40 mm" and 120 becomes "120 g".
                   Assert.Equal("45 €", f.TextPrecio.Text)
                   Assert.Equal("50x40 mm", f.TextBoxSize.Text)
                   Assert.Equal("120 g", f.TextBoxPeso.Text)
                   Assert.Equal("Nota del cuarzo", f.TextBoxNotas.Text)
                   Assert.Equal("Info del cuarzo", f.TextBoxInfo.Text)
                   ' The appraisal line is built from the appraisal date, the amount with its
                   ' currency, and the appraiser's name.
                   Assert.Equal("El " & New Date(2021, 5, 10).ToShortDateString() & " ha sido tasado en 100 € por Juan", f.TextBoxTasacion.Text)
                   Assert.True(f.CheckBoxLocTipo.Checked)
                   Assert.False(f.CheckBoxProtegido.Checked)
                   ' Row 3 is the last one, Fluorita. It is protected, so the delete button is
                   ' disabled, and the position reads 4 of 4.
                   IrA(f, 3)
                   Assert.Equal("FLUORITA", f.TextMineral.Text)
                   Assert.Equal("", f.TextVariedad.Text)
                   Assert.True(f.PBLocNo.Visible)
                   Assert.True(f.CheckBoxProtegido.Checked)
                   Assert.False(Ctl(Of Control)(f, "btnDeleteObject").Enabled)
                   Assert.Equal("Registro nº" & vbCrLf & "4 / 4", f.TextRegistro.Text)
               End Sub)
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub LaEspecieLlenaLosTresPanelesYAbreSuEnlace()
        ' Declared outside Ui.Run so the marker file can still be awaited after the window work
        ' has finished.
        Dim abierto = ""
        Ui.Run(Sub()
                   Dim f = Abrir()
                   abierto = Path.Combine(Carpeta, "abierto")
                   ' The script named by the quartz link only creates a marker file, so opening
                   ' the link can be detected from outside.
                   File.WriteAllText(Path.Combine(Carpeta, "enlace.sh"), "#!/bin/sh" & vbLf & "touch '" & abierto & "'" & vbLf)
                   ' The script is made executable and the call waits for chmod to end, so it can
                   ' be run before the link is clicked.
                   Process.Start("chmod", "+x " & Path.Combine(Carpeta, "enlace.sh")).WaitForExit()
                   ' Button2 shows the technical sheet, and the formula appears both there and in
                   ' the second formula box.
                   f.Button2.PerformClick()
                   Assert.True(f.PanelFichaTecnica.Visible)
                   Assert.Equal("SiO2", f.TextFormula.Text)
                   Assert.Equal("SiO2", f.TextFormula2.Text)
                   ' Each radio button switches the visible panel: 1 shows the class, 2 the
                   ' crystallography and 3 the link.
                   f.RadioButton1.PerformClick()
                   f.Refresh()
                   Assert.True(f.PanelClase.Visible)
                   Assert.Equal("Óxidos", f.TextClase.Text)
                   f.RadioButton2.PerformClick()
                   Assert.True(f.PanelCristalografia.Visible)
                   Assert.Equal("Trigonal", f.TextSistema.Text)
                   f.RadioButton3.PerformClick()
                   ' Hovering the link sets a hand cursor on the form, a click opens it, and
                   ' leaving restores the default cursor.
                   Evento(f.TextLink, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
                   Assert.Equal(Cursors.Hand, f.Cursor)
                   Evento(f.TextLink, "OnClick", EventArgs.Empty)
                   Evento(f.TextLink, "OnMouseLeave", EventArgs.Empty)
                   Assert.Equal(Cursors.Default, f.Cursor)
                   ' Row 1 is Pirita, whose glossary row gives FeS2. Row 2 is Galena, which has
                   ' none, so the formula is cleared instead of keeping Pirita's.
                   IrA(f, 1)
                   Assert.Equal("FeS2", f.TextFormula2.Text)
                   IrA(f, 2)
                   Assert.Equal("", f.TextFormula2.Text)
               End Sub)
        ' The link runs in another process, so the marker may appear only after the window work is
        ' done. The loop polls every 50 ms, for at most 5 seconds.
        Dim espera = Stopwatch.StartNew()
        Do Until File.Exists(abierto) OrElse espera.ElapsedMilliseconds > 5000
            Thread.Sleep(50)
        Loop
        Assert.True(File.Exists(abierto))
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub FotosYVideosDelEjemplar()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Dim cuenta = Ctl(Of Label)(f, "LabelFoto")
                   ' Specimen 112 has three media. The first, cuarzo1.jpg, is shown with its note,
                   ' and its 30-pixel width confirms it.
                   Assert.Equal("1 / 3", cuenta.Text)
                   Assert.Equal("Cara A", f.RichTextBoxFotoNotas.Text)
                   Assert.Equal(30, f.PictureBoxFoto.Image.Width)
                   ' Stepping to the second medium, the video, shows its name and the player. The
                   ' player is given the file's path under RutaFOTOS and starts playing.
                   f.Buttonmas.PerformClick()
                   Assert.Equal("cuarzo.mp4", f.TextFotojpg.Text)
                   Assert.True(f.wmpPLAYER.Visible)
                   Assert.Equal(RutaFOTOS & "\cuarzo.mp4", f.wmpPLAYER.URL)
                   Assert.True(f.wmpPLAYER.Ctlcontrols.Playing)
                   ' Jumping to the last medium, a photo, stops the player. The 40-pixel height
                   ' marks cuarzo2.png.
                   f.Buttonmasmas.PerformClick()
                   Assert.Equal("3 / 3", cuenta.Text)
                   Assert.False(f.wmpPLAYER.Ctlcontrols.Playing)
                   Assert.Equal(40, f.PictureBoxFoto.Image.Height)
                   ' Buttonmenos steps back one medium, and Buttonmenosmenos goes back to the
                   ' first.
                   f.Buttonmenos.PerformClick()
                   Assert.Equal("2 / 3", cuenta.Text)
                   f.Buttonmenosmenos.PerformClick()
                   Assert.Equal("1 / 3", cuenta.Text)
                   ' The photo filter keeps 2 of the 3 media, and the last of those is
                   ' cuarzo2.png.
                   Clic(f.Filtrafotos)
                   Assert.True(f.Filtrafotos.Checked)
                   f.Buttonmasmas.PerformClick()
                   Assert.Equal("2 / 2", cuenta.Text)
                   Assert.Equal("cuarzo2.png", f.TextFotojpg.Text)
                   ' The video filter replaces the photo filter, unchecking it, and leaves the
                   ' single video at position 1 of 1.
                   Clic(f.Filtravideos)
                   Assert.False(f.Filtrafotos.Checked)
                   Assert.Equal("1 / 1", cuenta.Text)
                   Assert.Equal("cuarzo.mp4", f.TextFotojpg.Text)
                   ' Zooming in hides the grid, and zooming out brings it back.
                   Ctl(Of Button)(f, "Buttonzoommas").PerformClick()
                   Assert.False(f.DataGridView1.Visible)
                   Ctl(Of Button)(f, "Buttonzoommenos").PerformClick()
                   Assert.True(f.DataGridView1.Visible)
                   ' Row 2 is Galena, which has no media. The counter reads 0 of 0, the 4-pixel
                   ' placeholder is shown, and the player and both filters are hidden.
                   IrA(f, 2)
                   Assert.Equal("0 / 0", cuenta.Text)
                   Assert.Equal(4, f.PictureBoxFoto.Image.Width)
                   Assert.False(f.wmpPLAYER.Visible)
                   Assert.False(f.Filtrafotos.Visible Or f.Filtravideos.Visible)
                   ' Row 1 is Pirita, which has two photos. One step forward reads 2 of 2, so the
                   ' video filter set on quartz no longer applies on the new record.
                   IrA(f, 1)
                   f.Buttonmas.PerformClick()
                   Assert.Equal("2 / 2", cuenta.Text)
               End Sub)
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub RegistrosRejillaEInformacion()
        Ui.Run(Sub()
                   ' ToolStripButton1 opens the same collection window as the menu item.
                   Programa().ToolStripButton1.PerformClick()
                   Dim f = Formularios.FrmMinerales
                   ' Ultimo lands on the last row, 5, and UnoAtras moves back to position 3 of 4.
                   f.Ultimo.PerformClick()
                   Assert.Equal("- 5 -", f.TextNumero.Text)
                   f.UnoAtras.PerformClick()
                   Assert.Equal("Registro nº" & vbCrLf & "3 / 4", f.TextRegistro.Text)
                   ' Primero followed by UnoAde lands on the second row, 12.
                   f.Primero.PerformClick()
                   f.UnoAde.PerformClick()
                   Assert.Equal("- 12 -", f.TextNumero.Text)
                   ' DespliegaGrid stretches the grid to the photo panel's left edge and shows
                   ' ">>". A second click restores it and shows "<<".
                   f.DespliegaGrid.PerformClick()
                   Assert.Equal(">>", f.DespliegaGrid.Text)
                   Assert.Equal(f.PanelFoto.Left, f.DataGridView1.Left)
                   f.DespliegaGrid.PerformClick()
                   Assert.Equal("<<", f.DespliegaGrid.Text)
                   ' Button2 shows GroupInfo, and Button3 hides it again.
                   f.Button2.PerformClick()
                   Assert.True(f.GroupInfo.Visible)
                   f.Button3.PerformClick()
                   Assert.False(f.GroupInfo.Visible)
               End Sub)
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub LaBusquedaCuentaYFiltraLaColeccion()
        Ui.Run(Sub()
                   ' Spanish culture makes the dd/MM/yyyy dates typed below parse as day, then
                   ' month.
                   Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
                   Dim f = Abrir()
                   Buscar(f, Sub(b)
                                 ' The counter is re-read after every change, since the search
                                 ' window recounts as criteria change.
                                 Dim cuenta = Function() b.Controls.Find("lblTotalObjects", True).Single().Text
                                 Assert.Equal("4", cuenta())
                                 ' By number, "12" matches one specimen. An empty number with the
                                 ' box still checked matches none, not all.
                                 Clic(b.CheckBoxN)
                                 b.TextNum.Text = "12"
                                 Assert.Equal("1", cuenta())
                                 b.TextNum.Text = ""
                                 Assert.Equal("0", cuenta())
                                 Clic(b.CheckBoxN)
                                 ' "ita" matches Pirita and Fluorita, which are 2 rows. Adding
                                 ' CheckBloqueados narrows this to one of them, because only
                                 ' Fluorita is protected.
                                 Clic(b.CheckBoxMineral)
                                 b.TextMineral.Text = "ita"
                                 Assert.Equal("2", cuenta())
                                 Clic(b.CheckBloqueados)
                                 Assert.Equal("1", cuenta())
                                 Clic(b.CheckBloqueados)
                                 Clic(b.CheckBoxMineral)
                                 ' The variety search ignores case, so "amat" finds Amatista.
                                 Clic(b.CheckBoxVariedad)
                                 b.TextVariedad.Text = "amat"
                                 Assert.Equal("1", cuenta())
                                 Clic(b.CheckBoxVariedad)
                                 Clic(b.CheckBoxYacimiento)
                                 b.TextBoxYac.Text = "farges"
                                 Assert.Equal("1", cuenta())
                                 Clic(b.CheckBoxYacimiento)
                                 ' By country, three specimens are from España; only Galena is
                                 ' from Francia.
                                 Clic(b.CheckBoxPais)
                                 b.ComboBoxPais.Text = "España"
                                 Assert.Equal("3", cuenta())
                                 ' The 2018–2019 range combined with España leaves only Pirita,
                                 ' dated 2019. Galena is from 2018 but from Francia. Button1
                                 ' applies this to the collection.
                                 Clic(b.CheckBoxFecha)
                                 b.TextFechainf.Text = "01/01/2018"
                                 b.TextFechasup.Text = "31/12/2019"
                                 b.Button1.PerformClick()
                             End Sub)
                   ' An applied filter shows CheckBoxFilter checked, and the grid holds only the
                   ' matching row.
                   Assert.True(f.CheckBoxFilter.Visible And f.CheckBoxFilter.Checked)
                   Assert.Equal(1, f.DataGridView1.Rows.Count)
                   Assert.Equal("PIRITA", f.TextMineral.Text)
                   ' Another search, filtered but cancelled, leaves the applied one to the refresh after an edit.
                   Buscar(f, Sub(b)
                                 ' Unchecking the date would widen the search. ButtonFiltro is
                                 ' pressed, and then the window is left with ButtonCancel2.
                                 Clic(b.CheckBoxFecha)
                                 b.ButtonFiltro.PerformClick()
                                 b.ButtonCancel2.PerformClick()
                             End Sub)
                   ' The edit renames Pirita. The refresh that follows keeps the applied filter,
                   ' España and 2018–2019, which the renamed record still meets.
                   AlAbrir("FrmMineralNuevo", Sub(n)
                                                  DirectCast(n, FrmMineralNuevo).TextMineral.Text = "Marcasita"
                                                  DirectCast(n, FrmMineralNuevo).ButtonOK.PerformClick()
                                              End Sub)
                   Ctl(Of Button)(f, "btnModifyObject").PerformClick()
                   Assert.Equal(1, f.DataGridView1.Rows.Count)
                   Assert.Equal("MARCASITA", f.TextMineral.Text)
                   ' Unchecking the filter brings back all four rows and hides the checkbox
                   ' itself.
                   f.CheckBoxFilter.Checked = False
                   Assert.Equal(4, f.DataGridView1.Rows.Count)
                   Assert.False(f.CheckBoxFilter.Visible)
               End Sub)
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub FechaConUnSoloLimite()
        Ui.Run(Sub()
                   Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
                   Dim f = Abrir()
                   Buscar(f, Sub(b)
                                 ' With only a lower bound, from 2019 onward, specimen 112 (2020)
                                 ' and specimen 12 (2019) remain.
                                 Clic(b.CheckBoxFecha)
                                 b.TextFechainf.Text = "01/01/2019"
                                 b.Button1.PerformClick()
                             End Sub)
                   Assert.Equal(2, f.DataGridView1.Rows.Count)
                   ' The reopened window keeps its date box checked. With only an upper bound, the
                   ' end of 2017, Fluorita alone remains.
                   Buscar(f, Sub(b)
                                 b.TextFechainf.Text = ""
                                 b.TextFechasup.Text = "31/12/2017"
                                 b.Button1.PerformClick()
                             End Sub)
                   Assert.Equal(1, f.DataGridView1.Rows.Count)
                   Assert.Equal("FLUORITA", f.TextMineral.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnFiltroSinResultadoDejaLaFichaVaciaYUsable()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   ' The video, 112's second medium, is playing before the search, so the empty
                   ' result must stop it.
                   f.Buttonmas.PerformClick()
                   Buscar(f, Sub(b)
                                 Clic(b.CheckBoxMineral)
                                 b.TextMineral.Text = "oro"
                                 b.Button1.PerformClick()
                             End Sub)
                   ' No row matches "oro". Edit, delete and the four navigation buttons are
                   ' disabled, and the player is stopped.
                   Assert.Equal(0, f.DataGridView1.Rows.Count)
                   Assert.All({"btnModifyObject", "btnDeleteObject"}, Sub(n) Assert.False(Ctl(Of Control)(f, n).Enabled))
                   Assert.All({f.Primero, f.UnoAtras, f.UnoAde, f.Ultimo}, Sub(b) Assert.False(b.Enabled))
                   Assert.False(f.wmpPLAYER.Ctlcontrols.Playing)
                   ' Stepping the media on an empty sheet is harmless: the counter reads 0 of 0
                   ' and no file name is shown.
                   f.Buttonmas.PerformClick()
                   Assert.Equal("0 / 0", Ctl(Of Control)(f, "LabelFoto").Text)
                   Assert.Equal("", f.TextFotojpg.Text)
                   ' Mineral is still checked from before, so only the text changes. "galena"
                   ' brings back one row and re-enables the controls.
                   Buscar(f, Sub(b)
                                 b.TextMineral.Text = "galena"
                                 b.Button1.PerformClick()
                             End Sub)
                   Assert.True(f.UnoAde.Enabled)
                   Assert.True(Ctl(Of Control)(f, "btnDeleteObject").Enabled)
               End Sub)
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub ReseleccionaElMismoIdMinTrasOrdenar()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   ' After a mouse click on row 1 and a re-sort of column 0, the current row and
                   ' the sheet must still be specimen 12, not whatever now sits at index 1.
                   IrA(f, 1)
                   Evento(f.DataGridView1, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(0, 1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
                   f.DataGridView1.Sort(f.DataGridView1.Columns(0), ComponentModel.ListSortDirection.Descending)
                   Assert.Equal(12L, CLng(f.DataGridView1.CurrentRow.Cells(0).Value))
                   Assert.Equal("- 12 -", f.TextNumero.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EliminarPideConfirmacionYQuitaSusFotos()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   ' Yes confirms deleting the first row, 112. Its three media rows go with it,
                   ' and only specimen 12's two photos remain.
                   Respuesta = DialogResult.Yes
                   Ctl(Of Button)(f, "btnDeleteObject").PerformClick()
                   Assert.Equal(3, f.DataGridView1.Rows.Count)
                   Assert.Equal(0, Consulta("SELECT * FROM [Coleccion de minerales] WHERE IdMin = 112").Rows.Count)
                   Assert.Equal(0, Consulta("SELECT * FROM [Fotos de minerales] WHERE Idminer = 112").Rows.Count)
                   Assert.Equal(2, Consulta("SELECT * FROM [Fotos de minerales]").Rows.Count)
               End Sub)
        ' The confirmation is the only message shown; nothing follows it.
        Assert.Equal({"¿Desea realmente eliminar este mineral de la base de datos?"}, Mensajes)
    End Sub

    <Fact>
    Public Sub UnRegistroProtegidoNoSeElimina()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   ' Protecting everything also protects the current record, 112. The protect
                   ' messages are cleared so that only the delete's refusal is left to check.
                   Ctl(Of Button)(f, "btnBloquearegistros").PerformClick()
                   Mensajes.Clear()
                   Ctl(Of Button)(f, "btnDeleteObject").PerformClick()
                   Assert.Equal(4, Consulta("SELECT * FROM [Coleccion de minerales]").Rows.Count)
               End Sub)
        Assert.Equal({"¡El registro se encuentra bloqueado!. ¡No se puede eliminar!"}, Mensajes)
    End Sub

    <Fact>
    Public Sub ProtegerTodosDiceCuantos()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Ctl(Of Button)(f, "btnBloquearegistros").PerformClick()
                   Assert.True(f.CheckBoxProtegido.Checked)
                   ' All four specimens end up protected, but the message counts 3, because
                   ' Fluorita already was.
                   Assert.Equal(4, Consulta("SELECT * FROM [Coleccion de minerales] WHERE Bloqueado = -1").Rows.Count)
               End Sub)
        Assert.Equal({"¡Se van a proteger todos los registros!", "¡Se han protegido 3 registros!"}, Mensajes)
    End Sub

    <Fact>
    Public Sub CopiarElTextoSeleccionadoDeLasNotas()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   ' Notes is made the active control with its first four characters selected. The
                   ' copy item must put exactly "Nota" on the clipboard.
                   f.ActiveControl = f.TextBoxNotas
                   f.TextBoxNotas.Select(0, 4)
                   f.ToolStripMenuCopiar.PerformClick()
                   Assert.Equal("Nota", Clipboard.GetText())
               End Sub)
    End Sub
End Class

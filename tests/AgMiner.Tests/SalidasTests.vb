''' <summary>
''' The field trips: FrmSalidas opened from the main window's menu or toolbar button 6, and
''' FrmSalidaNueva opened from its new and edit buttons, on a temporary database and SAL folder.
''' </summary>
Public Class SalidasTests

    ''' <summary>
    ''' Trip 1 has a date and every field, trip 2 only a name; trip 1 owns photos 1 and 2, an image
    ''' and a video, and trip 2 owns photo 3.
    ''' </summary>
    Private Const DosSalidas As String =
        "INSERT INTO Salidas VALUES (1, '2020-03-25 00:00:00', 'Mina X', 'Ana', 'Cuarzo', 'n1', 'n2'), (2, NULL, 'Sin fecha', NULL, NULL, NULL, NULL);" &
        "INSERT INTO [Fotos de salidas] VALUES (1, 1, 'a.png', 'Vista'), (2, 1, 'v.mp4', 'Vídeo'), (3, 2, 'c.png', NULL)"

    ''' <summary>
    ''' A 4 by 4 picture, whose width of 4 later shows that the photo was loaded from disk.
    ''' </summary>
    Private Shared Sub Foto(nombre As String)
        Using imagen As New Bitmap(4, 4)
            imagen.Save(Path.Combine(Carpeta, nombre))
        End Using
    End Sub

    <Fact>
    Public Sub ListaLasSalidasConSuFichaYSusFotos()
        Ui.Run(Sub()
                   Sql(DosSalidas)
                   ' Only a.png gets a file, inside the SAL folder; v.mp4 and c.png have none.
                   Foto(Path.Combine("SAL", "a.png"))
                   Arrancar().SalidasToolStripMenuItem.PerformClick()
                   Dim salidas = Formularios.FrmSalidas
                   Assert.Equal("Agenda de excursiones", salidas.Text)
                   ' Both trips are counted.
                   Assert.Equal("2", salidas.lblTotalObjects.Text)
                   ' Newest first (CfgOrdenDES); a trip with no date shows none.
                   Assert.Equal("2", salidas.TextNumero.Text)
                   Assert.Equal("", salidas.TextFecha.Text)
                   ' The second row is trip 1, and selecting it fills the fields from that trip.
                   salidas.DataGridView1.CurrentCell = salidas.DataGridView1.Rows(1).Cells(0)
                   Assert.Equal({"1", New Date(2020, 3, 25).ToShortDateString(), "Mina X", "Ana", "Cuarzo", "n1", "n2"},
                                {salidas.TextNumero, salidas.TextFecha, salidas.TextSalida, salidas.TextCompañeros, salidas.TextMinerales,
                                 salidas.TextNotas1, salidas.TextNotas2}.Select(Function(c) c.Text))
                   ' Trip 1's two photos; the first, a.png, is shown at once.
                   Assert.Equal(2, salidas.DataGridViewFotos.Rows.Count)
                   Assert.Equal("Vista", salidas.RichTextBoxFotoNotas.Text)
                   Assert.Equal(4, salidas.PictureBoxFoto.Image.Width)
                   ' Selecting the video shows its notes and clears the picture.
                   salidas.DataGridViewFotos.CurrentCell = salidas.DataGridViewFotos.Rows(1).Cells("Foto")
                   Assert.Equal("Vídeo", salidas.RichTextBoxFotoNotas.Text)
                   Assert.Null(salidas.PictureBoxFoto.Image)
               End Sub)
        ' No message box came up during the run.
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub NuevaSalidaConSuFotoCopiadaEnSAL()
        ' The flags start as True so that, if the handler never ran, the False asserts fail
        ' instead of passing.
        Dim numero = "", fotosAntes As Boolean = True, fotosTrasError As Boolean = True, fotosDespues As Boolean
        Dim fecha As New Date(2021, 3, 25)
        Ui.Run(Sub()
                   ' With trip 4 already in the table, the new trip is expected to get number 5.
                   Sql("INSERT INTO Salidas (IdSal, Salida) VALUES (4, 'Antigua')")
                   ' The photo starts outside SAL, so finding it there at the end shows the dialog
                   ' copied it.
                   Foto("b.png")
                   ' Run from the dialog's own loop, so the error message box is answered like any other.
                   AlAbrir("FrmSalidaNueva", Sub(f) f.BeginInvoke(New MethodInvoker(
                                             Sub()
                                                 Dim nueva = DirectCast(f, FrmSalidaNueva)
                                                 numero = nueva.TextNumero.Text
                                                 fotosAntes = nueva.Panel1.Enabled
                                                 ' An invalid date makes OK fail with the one message
                                                 ' asserted after the run, and the photo panel stays
                                                 ' disabled.
                                                 nueva.TextFecha.Text = "no es una fecha"
                                                 nueva.ButtonOK.PerformClick()
                                                 fotosTrasError = nueva.Panel1.Enabled
                                                 nueva.TextFecha.Text = fecha.ToShortDateString()
                                                 nueva.TextSalida.Text = "Nueva"
                                                 nueva.TextCompañeros.Text = "Luis"
                                                 ' With a valid date OK saves the trip and enables
                                                 ' the photo panel, which must happen before a photo
                                                 ' can be saved.
                                                 nueva.ButtonOK.PerformClick()
                                                 fotosDespues = nueva.Panel1.Enabled
                                                 nueva.TextFotojpg.Text = Path.Combine(Carpeta, "b.png")
                                                 nueva.RichTextBoxFotoNotas.Text = "Cristales"
                                                 ' The photo row is stored with the trip's number and
                                                 ' the bare file name, and the file is copied into
                                                 ' SAL.
                                                 nueva.ButtonGuardarFoto.PerformClick()
                                                 nueva.ButtonCancel.PerformClick()
                                             End Sub)))
                   ' Toolbar button 6 opens the trips window, whose Add button then opens the
                   ' dialog set up above.
                   Arrancar().ToolStripButton6.PerformClick()
                   Formularios.FrmSalidas.BtnAddObject.PerformClick()
                   ' Trips 4 and 5 are listed, the new one shown first.
                   Assert.Equal("2", Formularios.FrmSalidas.lblTotalObjects.Text)
                   Assert.Equal("Nueva", Formularios.FrmSalidas.TextSalida.Text)
               End Sub)
        Assert.Equal("5", numero)
        Assert.False(fotosAntes)
        Assert.False(fotosTrasError)
        Assert.True(fotosDespues)
        Assert.StartsWith("Error al grabar el registro", Mensajes.Single())
        Dim salida = Consulta("SELECT Fecha, Salida, Compañeros FROM Salidas WHERE IdSal = 5").Rows(0)
        ' The typed date comes back as a Date.
        Assert.Equal({fecha, "Nueva", "Luis"}, salida.ItemArray)
        Assert.Equal({5, "b.png", "Cristales"}, Consulta("SELECT IdSal, Foto, Notas FROM [Fotos de salidas]").Rows(0).ItemArray)
        Assert.True(File.Exists(Path.Combine(Carpeta, "SAL", "b.png")))
    End Sub

    <Fact>
    Public Sub EditarCambiaLaSalidaYSusFotos()
        Dim cargado As String() = Nothing
        Ui.Run(Sub()
                   Sql(DosSalidas)
                   Arrancar().SalidasToolStripMenuItem.PerformClick()
                   Dim salidas = Formularios.FrmSalidas
                   ' Trip 1 is selected before Modify so that the dialog loads it.
                   salidas.DataGridView1.CurrentCell = salidas.DataGridView1.Rows(1).Cells(0)
                   AlAbrir("FrmSalidaNueva", Sub(f)
                                                 Dim nueva = DirectCast(f, FrmSalidaNueva)
                                                 ' Read as the dialog opens: trip 1's number, date
                                                 ' and second notes, its two photos, and a photo
                                                 ' panel already enabled because the trip exists.
                                                 cargado = {nueva.TextNumero.Text, nueva.TextFecha.Text, nueva.TextNotas2.Text,
                                                            nueva.DataGridView1.Rows.Count.ToString(), nueva.Panel1.Enabled.ToString()}
                                                 nueva.TextSalida.Text = "Mina Y"
                                                 ' An empty date is saved as NULL, checked after the
                                                 ' run.
                                                 nueva.TextFecha.Text = ""
                                                 nueva.ButtonOK.PerformClick()
                                                 nueva.RichTextBoxFotoNotas.Text = "Vista nueva"
                                                 ' With the first photo selected, saving changes its
                                                 ' notes in place, so photo 1 keeps its IdFoto and
                                                 ' file.
                                                 nueva.ButtonGuardarFoto.PerformClick()
                                                 nueva.DataGridView1.CurrentCell = nueva.DataGridView1.Rows(1).Cells("Foto")
                                                 ' The video, the second photo, is removed, leaving
                                                 ' trip 1 with one photo.
                                                 nueva.ButtonEliminarFoto.PerformClick()
                                                 nueva.ButtonCancel.PerformClick()
                                             End Sub)
                   salidas.BtnModifyObject.PerformClick()
                   ' Editing leaves both trips in the list.
                   Assert.Equal("2", salidas.lblTotalObjects.Text)
               End Sub)
        Assert.Equal({"1", New Date(2020, 3, 25).ToShortDateString(), "n2", "2", "True"}, cargado)
        Assert.Equal({DBNull.Value, "Mina Y", "Ana"}, Consulta("SELECT Fecha, Salida, Compañeros FROM Salidas WHERE IdSal = 1").Rows(0).ItemArray)
        Assert.Equal({1L, "a.png", "Vista nueva"}, Consulta("SELECT IdFoto, Foto, Notas FROM [Fotos de salidas] WHERE IdSal = 1").Rows.Cast(Of DataRow)().Single().ItemArray)
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub EliminarPreguntaYBorraLaSalidaYSusFotos()
        Ui.Run(Sub()
                   Sql(DosSalidas)
                   Arrancar().SalidasToolStripMenuItem.PerformClick()
                   Dim salidas = Formularios.FrmSalidas
                   salidas.DataGridView1.CurrentCell = salidas.DataGridView1.Rows(1).Cells(0)
                   ' Respuesta is the answer given to the confirmation question; No must leave
                   ' both trips in place.
                   Respuesta = DialogResult.No
                   salidas.BtnDeleteObject.PerformClick()
                   Assert.Equal("2", salidas.lblTotalObjects.Text)
                   Respuesta = DialogResult.Yes
                   ' Yes deletes trip 1, the selected row.
                   salidas.BtnDeleteObject.PerformClick()
                   Assert.Equal("1", salidas.lblTotalObjects.Text)
               End Sub)
        ' The question was asked once per click, so there are two messages.
        Assert.Equal(2, Mensajes.Count)
        Assert.Contains("eliminar esta salida", Mensajes(0))
        Assert.Equal(2L, Consulta("SELECT IdSal FROM Salidas").Rows.Cast(Of DataRow)().Single()(0))
        ' Trip 1's photos 1 and 2 go with it, while trip 2's photo 3 stays.
        Assert.Equal(3L, Consulta("SELECT IdFoto FROM [Fotos de salidas]").Rows.Cast(Of DataRow)().Single()(0))
    End Sub

    <Fact>
    Public Sub EnInglesLosTitulosDeAmbasVentanas()
        Dim titulos As String() = Nothing
        Ui.Run(Sub()
                   Dim principal = Arrancar()
                   principal.SalidasToolStripMenuItem.PerformClick()
                   ' Switching to English while the trips window is open retitles it.
                   principal.EnglishToolStripMenuItem.PerformClick()
                   Dim salidas = Formularios.FrmSalidas
                   Assert.Equal({"Mineralogical trips", "Number of trips:", "Notes II"}, {salidas.Text, salidas.lblNumberObjects.Text, salidas.Label11.Text})
                   AlAbrir("FrmSalidaNueva", Sub(f)
                                                 Dim nueva = DirectCast(f, FrmSalidaNueva)
                                                 titulos = {nueva.Text, nueva.Label42.Text, nueva.ButtonOK.Text}
                                                 nueva.ButtonCancel.PerformClick()
                                             End Sub)
                   salidas.BtnAddObject.PerformClick()
                   ' The database holds no trips here, so the count is still 0 after Cancel.
                   Assert.Equal("0", salidas.lblTotalObjects.Text)
               End Sub)
        Assert.Equal({"Modify / Add Mineralogical trip", "Associated Photos and Videos", "Save"}, titulos)
    End Sub
End Class

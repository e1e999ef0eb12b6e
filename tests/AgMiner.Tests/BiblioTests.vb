''' <summary>The PDF library: FrmBiblio and FrmBiblioNuevo, opened from the main window.</summary>
Public Class BiblioTests

    ''' <summary>
    ''' Seeds one deposit (Id 7) and two library rows. Row 1 points to that deposit and to a PDF
    ''' that is actually written into the PDF folder. Row 2 has no deposit, and its file is never
    ''' written. The main window is then started and the library is opened from its menu.
    ''' </summary>
    Private Shared Function AbrirBiblioteca() As FrmBiblio
        Sql("INSERT INTO Yacimientos (Id, Yacimiento, Localidad, Pais) VALUES (7, 'Mina La Unión', NULL, 'España')")
        Sql("INSERT INTO Biblio (Id, Idyac, Pdf) VALUES (1, 7, 'union.pdf'), (2, NULL, 'falta.pdf')")
        File.WriteAllText(Path.Combine(Carpeta, "PDF", "union.pdf"), "%PDF-1.4")
        Dim principal = Arrancar()
        principal.BibliotecaToolStripMenuItem.PerformClick()
        ' Single() fails if the menu click opened no library child window, or more than one.
        Return principal.MdiChildren.OfType(Of FrmBiblio).Single()
    End Function

    <Fact>
    Public Sub ListaYMuestraElPdfYSuYacimiento()
        Ui.Run(Sub()
                   Dim biblio = AbrirBiblioteca()
                   Assert.Equal("2", Ctl(Of Label)(biblio, "lblTotalObjects").Text)
                   ' The grid's row order puts Id 1 at index 1, as the next assertion shows. That
                   ' is the row that has both a deposit and a file on disk.
                   biblio.DataGridViewPDF.CurrentCell = biblio.DataGridViewPDF.Rows(1).Cells(0)
                   Assert.Equal("- 1 -", biblio.TextId.Text)
                   ' The deposit text joins the name and the country with a dot. The NULL locality
                   ' adds nothing between them.
                   Assert.Equal("Mina La Unión.España", biblio.TextYacimiento.Text)
                   Assert.EndsWith("union.pdf", biblio.AxAcroPDF1.src)
                   ' The viewer's text can be read on the black window.
                   Assert.NotEqual(biblio.AxAcroPDF1.BackColor.ToArgb(), biblio.AxAcroPDF1.ForeColor.ToArgb())
                   ' Row 0 is Id 2. Its PDF name is shown, but the file is absent and it has no
                   ' deposit, so the viewer's source is left empty rather than pointing at a
                   ' missing file.
                   biblio.DataGridViewPDF.CurrentCell = biblio.DataGridViewPDF.Rows(0).Cells(0)
                   Assert.Equal("falta.pdf", biblio.TextPDF.Text)
                   Assert.Equal("", biblio.AxAcroPDF1.src)
               End Sub)
        ' Neither the missing file nor the null deposit raised a message.
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub NuevoGuardaConYacimientoYVuelveEnBlanco()
        Ui.Run(Sub()
                   Dim biblio = AbrirBiblioteca()
                   ' The handler is registered before the add button is clicked, so it is in place
                   ' when FrmBiblioNuevo opens, and it drives the whole dialog.
                   AlAbrir("FrmBiblioNuevo", Sub(f)
                                                 Dim nuevo = DirectCast(f, FrmBiblioNuevo)
                                                 ' Button2 proposes a number. With Ids 1 and 2
                                                 ' already stored, the proposal is 3.
                                                 nuevo.Button2.PerformClick()
                                                 Assert.Equal("3", nuevo.TextId.Text)
                                                 ' The file is chosen ahead of Button4, whose click
                                                 ' takes that choice into the dialog.
                                                 ElegirArchivo("union.pdf")
                                                 nuevo.Button4.PerformClick()
                                                 ' A lower-case fragment of the name still finds
                                                 ' "Mina La Unión". Clicking the filtered grid copies
                                                 ' that deposit's Id, 7, into TextIdYac.
                                                 nuevo.TextYacimiento.Text = "unión"
                                                 Clic(nuevo.DataGridView1)
                                                 Assert.Equal("7", nuevo.TextIdYac.Text)
                                                 nuevo.ButtonOK.PerformClick()
                                             End Sub)
                   ' After OK the library recounts, going from 2 rows to 3.
                   Ctl(Of Button)(biblio, "BtnAddObject").PerformClick()
                   Assert.Equal("3", Ctl(Of Label)(biblio, "lblTotalObjects").Text)
                   ' A second opening starts blank: the Id proposed the first time is not carried
                   ' over.
                   AlAbrir("FrmBiblioNuevo", Sub(f)
                                                 Assert.Equal("", DirectCast(f, FrmBiblioNuevo).TextId.Text)
                                                 DirectCast(f, FrmBiblioNuevo).ButtonCancel.PerformClick()
                                             End Sub)
                   Ctl(Of Button)(biblio, "BtnAddObject").PerformClick()
               End Sub)
        ' The stored row keeps the chosen deposit and only the bare file name, without its folder.
        Assert.Equal({7, "union.pdf"}, Consulta("SELECT Idyac, Pdf FROM Biblio WHERE Id = 3").Rows(0).ItemArray)
    End Sub

    <Fact>
    Public Sub NumeroRepetidoRechazadoYYacimientoOpcional()
        Ui.Run(Sub()
                   Dim biblio = AbrirBiblioteca()
                   AlAbrir("FrmBiblioNuevo", Sub(f)
                                                 Dim nuevo = DirectCast(f, FrmBiblioNuevo)
                                                 ' Id 1 is already taken, so this entry must be
                                                 ' refused once the database can be reached.
                                                 nuevo.TextId.Text = "1"
                                                 nuevo.TextBoxPdf.Text = "otro.pdf"
                                                 ' A database that can't be opened is reported and the dialog stays.
                                                 File.Move(RutaBD, RutaBD & ".aparte")
                                                 ' With the database file moved away, the query fails
                                                 ' and exactly one message, the query error, is
                                                 ' shown.
                                                 nuevo.ButtonOK.PerformClick()
                                                 Assert.StartsWith("Error al hacer la consulta...", Mensajes.Single())
                                                 File.Move(RutaBD & ".aparte", RutaBD)
                                                 ' With the database back, the duplicate number is
                                                 ' caught and reported as "YA EXISTE".
                                                 nuevo.ButtonOK.PerformClick()
                                                 Assert.Contains("YA EXISTE", Mensajes.Last())
                                                 ' A free number is accepted even though no deposit
                                                 ' was picked.
                                                 nuevo.TextId.Text = "9"
                                                 nuevo.ButtonOK.PerformClick()
                                             End Sub)
                   Ctl(Of Button)(biblio, "BtnAddObject").PerformClick()
               End Sub)
        ' Because no deposit was picked, Idyac is stored as NULL, not as a number.
        Assert.Equal(DBNull.Value, Consulta("SELECT Idyac FROM Biblio WHERE Id = 9").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub EliminarBorraLaFilaYDejaElArchivo()
        Ui.Run(Sub()
                   Dim biblio = AbrirBiblioteca()
                   biblio.DataGridViewPDF.CurrentCell = biblio.DataGridViewPDF.Rows(1).Cells(0)
                   ' Answers Yes to the confirmation that the delete button asks for.
                   Respuesta = DialogResult.Yes
                   Ctl(Of Button)(biblio, "BtnDeleteObject").PerformClick()
                   ' Only the row is removed: the count drops from 2 to 1, and the PDF stays in
                   ' its folder.
                   Assert.Equal("1", Ctl(Of Label)(biblio, "lblTotalObjects").Text)
               End Sub)
        Assert.Equal(0, Consulta("SELECT * FROM Biblio WHERE Id = 1").Rows.Count)
        Assert.True(File.Exists(Path.Combine(Carpeta, "PDF", "union.pdf")))
    End Sub
End Class

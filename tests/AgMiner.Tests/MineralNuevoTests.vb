Imports System.Reflection

''' <summary>
''' Adding and editing a mineral: FrmMineralNuevo as FrmMinerales opens it (New, Edit, double-click),
''' with its locality picker FrmBuscarYacimientoMineral, its calendars and its photos and videos.
''' </summary>
Public Class MineralNuevoTests

    ' Three specimens (listed 112, 12, 5; 5 is protected), two known localities and two photos of 112.
    Private Shared Function Abrir() As FrmMinerales
        ' The full insert fills every column in table order. 112 is the highest number, so a
        ' proposed new number is 113, and the -1 in the last column is the ticked LocTipo.
        Sql("INSERT INTO [Coleccion de minerales] VALUES (112, 'Cuarzo', 'Amatista', 'Calcita', 'Mina Berta', 'España', '2020-03-25 00:00:00', 45, '50x40', '20', 120, 0, 'Nota del cuarzo', 'Info del cuarzo', 100, '2021-05-10 00:00:00', 'Juan', -1)")
        ' Bloqueado -1 makes 5 the protected record. 12 is not protected. The grid lists them as
        ' 112, 12, 5.
        Sql("INSERT INTO [Coleccion de minerales] (IdMin, Mineral, Yacimiento, Pais, Bloqueado) VALUES (12, 'Pirita', 'Navajún', 'España', 0), (5, 'Fluorita', 'Berbes', 'España', -1)")
        ' Yacimientos gives the locality picker two rows. 112 has two media rows, a photo and a
        ' video, which the dialog grid shows on Edit.
        Sql("INSERT INTO Yacimientos (Id, Yacimiento, Pais) VALUES (1, 'Mina Berta', 'España'), (2, 'Les Farges', 'Francia')")
        Sql("INSERT INTO [Fotos de minerales] VALUES (1, 112, 'cuarzo1.jpg', 'Cara A'), (2, 112, 'cuarzo.mp4', 'Vídeo')")
        Dim principal = Arrancar()
        principal.Size = New Size(1300, 900)
        principal.ColecciónDeMineralesToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return Formularios.FrmMinerales
    End Function

    ' Opens the dialog with the collection's New button, or with Edit on the given grid row.
    Private Shared Sub Nuevo(f As FrmMinerales, accion As Action(Of FrmMineralNuevo), Optional fila As Integer = -1)
        ' The handler is registered before the click that opens the dialog. A negative fila clicks
        ' New; otherwise that grid row becomes current and Edit is clicked.
        AlAbrir("FrmMineralNuevo", Sub(n) accion(DirectCast(n, FrmMineralNuevo)))
        If fila < 0 Then
            Ctl(Of Button)(f, "btnAddObject").PerformClick()
        Else
            f.DataGridView1.CurrentCell = f.DataGridView1.Rows(fila).Cells(0)
            Ctl(Of Button)(f, "btnModifyObject").PerformClick()
        End If
    End Sub

    Private Shared Sub Evento(c As Object, metodo As String, e As EventArgs)
        ' Raises an event that has no public trigger by calling its protected On… method. The
        ' lookup matches the exact EventArgs type, so a wrong name or type gives Nothing and the
        ' Invoke call throws.
        c.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Private Shared Function Filas(donde As String) As Integer
        ' The where text is pasted into the SQL as it stands.
        Return Consulta("SELECT * FROM [Coleccion de minerales] WHERE " & donde).Rows.Count
    End Function

    <Fact>
    Public Sub NuevoProponeElNumeroYGuardaElMineral()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Nuevo(f, Sub(n)
                                Assert.False(n.Panel1.Enabled)
                                ' Button2 proposes one above the highest number: 112 + 1 = 113.
                                n.Button2.PerformClick()
                                Assert.Equal("113", n.TextNumero.Text)
                                n.TextMineral.Text = "Azurita"
                                n.TextLocalidad.Text = "Touissit"
                                n.ComboBoxPais1.Text = "Marruecos"
                                ' The date is typed in the current culture's short format, the
                                ' same form the dialog shows.
                                n.TextFecha.Text = New Date(2022, 1, 15).ToShortDateString()
                                n.TextPrecio.Text = "30"
                                n.CheckBoxLocTipo.Checked = True
                                n.ButtonOK.PerformClick()
                            End Sub)
                   ' The collection grid gains the new row: 3 + 1 = 4.
                   Assert.Equal(4, f.DataGridView1.Rows.Count)
               End Sub)
        Assert.Empty(Mensajes)
        ' Fields left empty are stored as NULL, the unticked protection as 0 and the ticked
        ' LocTipo as -1.
        Assert.Equal(1, Filas("IdMin = 113 AND Mineral = 'Azurita' AND Pais = 'Marruecos' AND Fecha = '2022-01-15 00:00:00' AND Precio = 30 AND Peso IS NULL AND FechaT IS NULL AND Bloqueado = 0 AND LocTipo = -1"))
    End Sub

    <Fact>
    Public Sub ConUnFiltroPuestoLaColeccionSeVuelveAFiltrar()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   ' The filter is set up by hand: it matches Pirita and Fluorita and puts the
                   ' collection in its filtered state.
                   SQLFiltroMinerales = "SELECT * FROM [Coleccion de minerales] WHERE Mineral Like '%ita%'"
                   f.CheckBoxFilter.Visible = True
                   f.CheckBoxFilter.Checked = True
                   f.FiltraMDB()
                   Nuevo(f, Sub(n)
                                n.TextNumero.Text = "7"
                                n.TextMineral.Text = "Azurita"
                                n.ButtonOK.PerformClick()
                            End Sub)
                   Assert.True(f.CheckBoxFilter.Checked)
                   ' After saving, the collection is filtered again. Azurita also matches '%ita%',
                   ' so there are 2 + 1 = 3 rows, and the box stays ticked.
                   Assert.Equal(3, f.DataGridView1.Rows.Count)
               End Sub)
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub EditarCargaElRegistroYLoActualiza()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Nuevo(f, Sub(n)
                                ' Edit on row 0 (112) loads each field, with dates back in short
                                ' format and numbers as plain text.
                                Assert.Equal({"112", "Cuarzo", "Amatista", "Mina Berta", "España", New Date(2020, 3, 25).ToShortDateString(), "45", "120", "Nota del cuarzo", "Info del cuarzo", "100", New Date(2021, 5, 10).ToShortDateString(), "Juan"},
                                             {n.TextNumero.Text, n.TextMineral.Text, n.TextVariedad.Text, n.TextLocalidad.Text, n.ComboBoxPais1.Text, n.TextFecha.Text, n.TextPrecio.Text, n.TextBoxPeso.Text, n.RichTextBoxNotas.Text, n.RichTextBoxInfo.Text, n.TextValor.Text, n.TextValorFecha.Text, n.TextBoxTasador.Text})
                                Assert.True(n.CheckBoxLocTipo.Checked)
                                Assert.Equal("Modificar mineral", n.Text)
                                n.TextVariedad.Text = "Citrino"
                                n.ButtonOK.PerformClick()
                            End Sub, 0)
                   ' The collection card shows the variety as '(var. X)'.
                   Assert.Equal("(var. Citrino)", f.TextVariedad.Text)
               End Sub)
        Assert.Empty(Mensajes)
        ' Fields not touched in the dialog, such as the purchase date and the valuation, survive
        ' the update.
        Assert.Equal(1, Filas("IdMin = 112 AND Variedad = 'Citrino' AND Fecha = '2020-03-25 00:00:00' AND ValorT = 100 AND LocTipo = -1"))
    End Sub

    <Fact>
    Public Sub YacEligeLaLocalidadYSuPais()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Nuevo(f, Sub(n)
                                ' The picker handler is registered inside the dialog handler,
                                ' before Button1 opens the picker.
                                AlAbrir("FrmBuscarYacimientoMineral", Sub(b)
                                                                          Dim y = DirectCast(b, FrmBuscarYacimientoMineral)
                                                                          ' After the Yacimiento box is clicked, each change
                                                                          ' of the text refilters the grid. 'farges' matches
                                                                          ' one row whatever the case.
                                                                          Evento(y.CheckBoxYacimiento, "OnClick", EventArgs.Empty)
                                                                          y.TextYacimiento.Text = "farges"
                                                                          Assert.Equal(1, y.DataGridView1.Rows.Count)
                                                                          ' A database that can't be opened is reported.
                                                                          File.Move(RutaBD, RutaBD & ".aparte")
                                                                          y.TextYacimiento.Text = "farge"
                                                                          Assert.StartsWith("Error al hacer la consulta...", Mensajes.Single())
                                                                          File.Move(RutaBD & ".aparte", RutaBD)
                                                                          y.Button1.PerformClick()
                                                                      End Sub)
                                ' Confirming the picker fills both the locality and its country
                                ' from the chosen row.
                                n.Button1.PerformClick()
                                Assert.Equal("Les Farges", n.TextLocalidad.Text)
                                Assert.Equal("Francia", n.ComboBoxPais1.Text)
                                n.ButtonCancel.PerformClick()
                            End Sub, 1)
               End Sub)
        ' Exactly one message, the failed query.
        Assert.Single(Mensajes)
    End Sub

    <Fact>
    Public Sub LosCalendariosDanLasFechas()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Nuevo(f, Sub(n)
                                ' For each date field, a click shows its calendar. Picking a date
                                ' writes it in short format and hides the calendar. DateSelected
                                ' is raised explicitly, as a user's pick would raise it.
                                For Each par In {Tuple.Create(n.TextFecha, n.MonthCalendar1), Tuple.Create(n.TextValorFecha, n.MonthCalendar2)}
                                    Clic(par.Item1)
                                    Assert.True(par.Item2.Visible)
                                    par.Item2.SetDate(New Date(2023, 4, 5))
                                    Evento(par.Item2, "OnDateSelected", New DateRangeEventArgs(New Date(2023, 4, 5), New Date(2023, 4, 5)))
                                    Assert.Equal(New Date(2023, 4, 5).ToShortDateString(), par.Item1.Text)
                                    Assert.False(par.Item2.Visible)
                                Next
                                n.ButtonCancel.PerformClick()
                            End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub CopiarLaFichaYPegarlaEnOtroRegistro()
        Ui.Run(Sub()
                   ' DatoMineral is Shared and outlives the dialog, so it is cleared first to make
                   ' Pegar start hidden whatever earlier tests copied.
                   FrmMineralNuevo.DatoMineral = Nothing
                   Dim f = Abrir()
                   Nuevo(f, Sub(n)
                                ' Copiar keeps the whole card. The context-menu copy then takes
                                ' the first four characters of the notes, 'Nota'.
                                Assert.False(n.ButtonPegar.Visible)
                                n.ButtonCopiar.PerformClick()
                                n.ActiveControl = n.RichTextBoxNotas
                                n.RichTextBoxNotas.Select(0, 4)
                                n.ToolStripMenuCopiar.PerformClick()
                                ' Cancelling keeps the copied card for the next opening.
                                n.ButtonCancel.PerformClick()
                            End Sub, 0)
                   Nuevo(f, Sub(n)
                                ' In the New dialog Pegar is now shown and fills the text fields
                                ' from the card copied from 112.
                                Assert.True(n.ButtonPegar.Visible)
                                n.ButtonPegar.PerformClick()
                                Assert.Equal({"Cuarzo", "Amatista", "Calcita", "Mina Berta", "España", "Nota del cuarzo", "Info del cuarzo"},
                                             {n.TextMineral.Text, n.TextVariedad.Text, n.TextMinasocia.Text, n.TextLocalidad.Text, n.ComboBoxPais1.Text, n.RichTextBoxNotas.Text, n.RichTextBoxInfo.Text})
                                ' Opening the context menu enables Paste because text was copied.
                                Evento(n.ContextMenuStrip1, "OnOpening", New ComponentModel.CancelEventArgs())
                                Assert.True(n.ToolStripMenuPegar.Enabled)
                                n.RichTextBoxInfo.Text = ""
                                n.ActiveControl = n.RichTextBoxInfo
                                ' Pasting into the emptied info box gives 'Nota'. TrimEnd allows
                                ' for a trailing line end.
                                n.ToolStripMenuPegar.PerformClick()
                                Assert.Equal("Nota", n.RichTextBoxInfo.Text.TrimEnd())
                                n.ButtonCancel.PerformClick()
                            End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub FotosYVideosDelEjemplar()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   ' A real image outside MIN, to be added as a new photo.
                   Dim origen = Path.Combine(Carpeta, "cuarzo3.jpg")
                   Using imagen As New Bitmap(4, 4)
                       imagen.Save(origen)
                   End Using
                   Nuevo(f, Sub(n)
                                ' 112's two media rows are listed, and with no photo selected yet
                                ' the Id box is empty.
                                Assert.Equal(2, n.DataGridView1.Rows.Count)
                                Assert.Equal("", n.TextBoxId.Text)
                                ' Agregar takes the chosen file and Guardar stores it with its
                                ' note, adding a third row.
                                ElegirArchivo(origen)
                                n.ButtonAgregarFoto.PerformClick()
                                n.RichTextBoxFotoNotas.Text = "Cara C"
                                n.ButtonGuardarFoto.PerformClick()
                                Assert.Equal(3, n.DataGridView1.Rows.Count)
                                ' Selecting row 0 loads cuarzo1.jpg. Saving again updates its note
                                ' instead of adding a row.
                                n.DataGridView1.CurrentCell = n.DataGridView1.Rows(0).Cells(0)
                                Assert.Equal("cuarzo1.jpg", n.TextFotojpg.Text)
                                n.RichTextBoxFotoNotas.Text = "Cara A bis"
                                n.ButtonGuardarFoto.PerformClick()
                                ' Row 1, the video, is deleted. Button3 then fills the media name
                                ' as the specimen's number plus .mp4, and saving adds it with no
                                ' note.
                                n.DataGridView1.CurrentCell = n.DataGridView1.Rows(1).Cells(0)
                                n.ButtonEliminarFoto.PerformClick()
                                n.Button3.PerformClick()
                                Assert.Equal("112.mp4", n.TextFotojpg.Text)
                                n.ButtonGuardarFoto.PerformClick()
                                ' Cancel comes after the media were saved, and those rows stay
                                ' written.
                                n.ButtonCancel.PerformClick()
                            End Sub, 0)
               End Sub)
        Assert.Empty(Mensajes)
        ' The new photo is copied into MIN under its own name. The rows end as the edited photo,
        ' the new photo and the new video, and cuarzo.mp4 is gone.
        Assert.True(File.Exists(Path.Combine(Carpeta, "MIN", "cuarzo3.jpg")))
        Assert.Equal({"cuarzo1.jpg|Cara A bis", "cuarzo3.jpg|Cara C", "112.mp4|"},
                     Consulta("SELECT Foto, Observaciones FROM [Fotos de minerales] WHERE Idminer = 112 ORDER BY IdFoto").Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & r(1)))
    End Sub

    <Fact>
    Public Sub SalirNoGuardaYLaSiguienteAperturaVieneEnBlanco()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Nuevo(f, Sub(n)
                                ' Cancelling an edit of 12 saves nothing. The next New opens
                                ' blank, with the number editable.
                                n.TextMineral.Text = "Otro"
                                n.ButtonCancel.PerformClick()
                            End Sub, 1)
                   Nuevo(f, Sub(n)
                                Assert.Equal("", n.TextNumero.Text)
                                Assert.False(n.TextNumero.ReadOnly)
                                n.ButtonCancel.PerformClick()
                            End Sub)
               End Sub)
        Assert.Equal(1, Filas("IdMin = 12 AND Mineral = 'Pirita'"))
    End Sub

    <Fact>
    Public Sub NumeroVacioORepetidoSeRechaza()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Nuevo(f, Sub(n)
                                ' Two refused saves, first with no number and then with 12, which
                                ' exists. The dialog stays open after each.
                                n.TextMineral.Text = "Otro"
                                n.ButtonOK.PerformClick()
                                n.TextNumero.Text = "12"
                                n.ButtonOK.PerformClick()
                                Assert.True(n.Visible)
                                n.ButtonCancel.PerformClick()
                            End Sub)
               End Sub)
        ' Exactly those two messages, in that order. The row count shows nothing was added.
        Assert.Equal({"¡El número del mineral no puede ser nulo!", "¡El número del mineral, YA EXISTE!"}, Mensajes)
        Assert.Equal(3, Filas("1 = 1"))
    End Sub

    <Fact>
    Public Sub EditarConservaElNumero()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Nuevo(f, Sub(n)
                                ' On Edit the number is read-only, and Button2 keeps the current
                                ' one, 12, instead of proposing a new one.
                                Assert.True(n.TextNumero.ReadOnly)
                                n.Button2.PerformClick()
                                Assert.Equal("12", n.TextNumero.Text)
                                n.TextMineral.Text = "Marcasita"
                                n.ButtonOK.PerformClick()
                            End Sub, 1)
                   ' The card shows the number between dashes and the name in upper case.
                   Assert.Equal("- 12 -", f.TextNumero.Text)
                   Assert.Equal("MARCASITA", f.TextMineral.Text)
               End Sub)
        Assert.Equal(3, Filas("1 = 1"))
        Assert.Equal(1, Filas("IdMin = 12 AND Mineral = 'Marcasita'"))
    End Sub

    <Fact>
    Public Sub UnRegistroProtegidoSeDesbloqueaAntesDeCambiarlo()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   ' Row 2 is Fluorita, the protected record. A double-click on the row opens the
                   ' dialog in edit mode, with its fields locked until the Protegido box is
                   ' clicked.
                   f.DataGridView1.CurrentCell = f.DataGridView1.Rows(2).Cells(0)
                   AlAbrir("FrmMineralNuevo", Sub(x)
                                                  Dim n = DirectCast(x, FrmMineralNuevo)
                                                  Assert.True(n.CheckBoxProtegido.Checked)
                                                  Assert.False(n.TextMineral.Enabled Or n.GroupBox1.Enabled)
                                                  Evento(n.CheckBoxProtegido, "OnClick", EventArgs.Empty)
                                                  Assert.True(n.TextMineral.Enabled And n.GroupBox1.Enabled)
                                                  n.TextMineral.Text = "Fluorita verde"
                                                  n.ButtonOK.PerformClick()
                                              End Sub)
                   Evento(f.DataGridView1, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 2))
               End Sub)
        ' Saving stores the new name and the cleared protection as 0.
        Assert.Equal(1, Filas("IdMin = 5 AND Mineral = 'Fluorita verde' AND Bloqueado = 0"))
    End Sub
End Class

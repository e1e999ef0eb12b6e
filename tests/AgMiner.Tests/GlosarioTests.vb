''' <summary>The glossary of species: list, card and varieties, edit, delete, search, both languages.</summary>
Public Class GlosarioTests

    ' Three species (Calcita has an empty Variedad, which also makes a species) and two varieties of Cuarzo.
    Private Shared Sub Especies()
        ' The IdMin values are used later. EditaLaVariedadActual reads Formula back for rows 1 and
        ' 2, and EliminaLaEspecieActualTrasPreguntar checks that row 4 is gone from the table.
        Sql("INSERT INTO Glosario (IdMin, Especie, Specie, Formula, Sistema, Clase, Subclase, Historia, Variedad) VALUES " &
            "(1, 'Cuarzo', 'Quartz', 'SiO2', 'Trigonal', 'Óxidos', 'Silicatos', 'Antigüedad', NULL), " &
            "(2, 'Cuarzo', 'Quartz', 'SiO2', 'Trigonal', 'Óxidos', 'Silicatos', NULL, 'Amatista'), " &
            "(3, 'Cuarzo', 'Quartz', 'SiO2', 'Trigonal', 'Óxidos', 'Silicatos', NULL, 'Citrino'), " &
            "(4, 'Calcita', 'Calcite', 'CaCO3', 'Trigonal', 'Carbonatos', 'Carbonatos', NULL, ''), " &
            "(5, 'Pirita', 'Pyrite', 'FeS2', 'Cúbico', 'Sulfuros', 'Sulfuros', NULL, NULL)")
    End Sub

    Private Shared Function AbrirGlosario(principal As FrmMDIPrincipal) As FrmGlosario
        principal.GlosarioToolStripMenuItem.PerformClick()
        ' Single fails the test unless the menu click leaves exactly one FrmGlosario child, so
        ' every test below works on one glossary window.
        Return principal.MdiChildren.OfType(Of FrmGlosario).Single()
    End Function

    Private Shared Function Columna(grid As DataGridView, n As Integer) As String()
        ' Reads column n of every grid row as a string, in display order. Callers compare whole
        ' arrays, so both the order and the number of rows must match.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(n).Value)).ToArray()
    End Function

    <Fact>
    Public Sub ListaEspeciesConCuentasFichaYVariedades()
        Ui.Run(Sub()
                   Especies()
                   Dim glosario = AbrirGlosario(Arrancar())
                   ' Column 1 holds the Spanish name. The grid lists species alphabetically
                   ' (Calcita, Cuarzo, Pirita), not in insert order, where Cuarzo came first.
                   Assert.Equal({"Calcita", "Cuarzo", "Pirita"}, Columna(glosario.DataGridView1, 1))
                   ' Three species against two varieties: the Calcita row, with an empty-string
                   ' Variedad, counts with the species and not with the varieties.
                   Assert.Equal("3", glosario.lblTotalObjects.Text)
                   Assert.Equal("2", glosario.lblTotalVariedades.Text)
                   ' Row 1 is Cuarzo. Selecting it fills the card from its species row, IdMin 1,
                   ' the only row with Historia, which gives Antigüedad.
                   glosario.DataGridView1.CurrentCell = glosario.DataGridView1.Rows(1).Cells(1)
                   Assert.Equal({"SiO2", "Trigonal", "Silicatos", "Antigüedad"}, {glosario.TextFormula.Text, glosario.TextSistema.Text, glosario.TextSubclase.Text, glosario.TextHistoria.Text})
                   ' DataGridView2 follows the current species and lists only its varieties, with
                   ' the variety name in column 21.
                   Assert.Equal({"Amatista", "Citrino"}, Columna(glosario.DataGridView2, 21))
               End Sub)
        ' Checked after Run, so no message was shown at any point of the test.
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub EditaLaVariedadActual()
        Ui.Run(Sub()
                   Especies()
                   Dim glosario = AbrirGlosario(Arrancar())
                   ' Cuarzo is selected first and then its variety row 0, Amatista, so the edit
                   ' button acts on that variety record.
                   glosario.DataGridView1.CurrentCell = glosario.DataGridView1.Rows(1).Cells(1)
                   glosario.DataGridView2.CurrentCell = glosario.DataGridView2.Rows(0).Cells(21)
                   Dim variedad As String = Nothing
                   ' The handler is registered before the click that opens the dialog. It records
                   ' the variety the dialog loaded, changes the formula and confirms.
                   AlAbrir("FrmGlosarioModifica", Sub(f)
                                                      Dim modifica = CType(f, FrmGlosarioModifica)
                                                      variedad = modifica.TextVariedad.Text
                                                      modifica.TextFormula.Text = "SiO2 + Fe"
                                                      modifica.ButtonOK.PerformClick()
                                                  End Sub)
                   glosario.btnModifyObject.PerformClick()
                   Assert.Equal("Amatista", variedad)
                   ' Only IdMin 2 (Amatista) gets the new formula, while the species row IdMin 1
                   ' keeps SiO2, so the update touches just the selected variety record.
                   Assert.Equal({"SiO2", "SiO2 + Fe"}, Consulta("SELECT Formula FROM Glosario WHERE IdMin IN (1, 2) ORDER BY IdMin").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
               End Sub)
    End Sub

    <Fact>
    Public Sub EliminaLaEspecieActualTrasPreguntar()
        Ui.Run(Sub()
                   Especies()
                   Dim glosario = AbrirGlosario(Arrancar())
                   ' With the answer No the count stays at 3, so the question is asked and nothing
                   ' is deleted. The current row at start is the first one, Calcita.
                   Respuesta = DialogResult.No
                   glosario.btnDeleteObject.PerformClick()
                   Assert.Equal("3", glosario.lblTotalObjects.Text)
                   ' With Yes the current row, Calcita, is removed, and the grid and the total
                   ' both drop by one.
                   Respuesta = DialogResult.Yes
                   glosario.btnDeleteObject.PerformClick()
                   Assert.Equal({"Cuarzo", "Pirita"}, Columna(glosario.DataGridView1, 1))
                   Assert.Equal("2", glosario.lblTotalObjects.Text)
               End Sub)
        ' One message for each delete click: the question is shown even when the answer is No.
        Assert.Equal(2, Mensajes.Count)
        ' The deletion reaches the database, not only the grid.
        Assert.Empty(Consulta("SELECT * FROM Glosario WHERE IdMin = 4").Rows)
    End Sub

    <Fact>
    Public Sub BuscaPorLasCasillasMarcadasYQuitaElFiltro()
        Ui.Run(Sub()
                   Especies()
                   Dim principal = Arrancar()
                   ' The toolbar button opens the same glossary window as the menu item.
                   principal.ToolStripButton2.PerformClick()
                   Dim glosario = principal.MdiChildren.OfType(Of FrmGlosario).Single()
                   Dim cuenta As String = Nothing
                   AlAbrir("FrmBuscarGlosario", Sub(f)
                                                    Dim buscar = CType(f, FrmBuscarGlosario)
                                                    ' Lower-case fragments 'trig' and 'silic' still
                                                    ' match Trigonal and Silicatos, as the count of 1
                                                    ' shows, so the search takes part of a word and
                                                    ' ignores case.
                                                    buscar.CheckBoxSistema.Checked = True
                                                    buscar.TextSistema.Text = "trig"
                                                    buscar.CheckBoxSubclase.Checked = True
                                                    buscar.TextSubclase.Text = "silic"
                                                    ' ButtonFiltro counts matches inside the search
                                                    ' form, and Button1 then applies the search to the
                                                    ' glossary. The count is read between the two
                                                    ' clicks.
                                                    buscar.ButtonFiltro.PerformClick()
                                                    cuenta = buscar.lblTotalObjects.Text
                                                    buscar.Button1.PerformClick()
                                                End Sub)
                   glosario.btnFindObject.PerformClick()
                   ' Both ticked boxes must hold: Calcita is trigonal but not a silicate.
                   Assert.Equal("1", cuenta)
                   Assert.Equal({"Cuarzo"}, Columna(glosario.DataGridView1, 1))
                   ' With the list cut to Cuarzo, the variety count still shows its two varieties.
                   Assert.Equal("2", glosario.lblTotalVariedades.Text)
                   ' The filter box appears, ticked, only once a search has been applied.
                   Assert.True(glosario.CheckBoxFilter.Visible And glosario.CheckBoxFilter.Checked)
                   ' Another search, filtered but cancelled, leaves the applied one to the refresh after an edit.
                   AlAbrir("FrmBuscarGlosario", Sub(f)
                                                    Dim buscar = CType(f, FrmBuscarGlosario)
                                                    ' Unticking the subclass box and filtering again
                                                    ' would also match Calcita. Cancelling leaves the
                                                    ' earlier search in force for the refresh after the
                                                    ' edit.
                                                    buscar.CheckBoxSubclase.Checked = False
                                                    buscar.ButtonFiltro.PerformClick()
                                                    buscar.ButtonCancel2.PerformClick()
                                                End Sub)
                   glosario.btnFindObject.PerformClick()
                   AlAbrir("FrmGlosarioModifica", Sub(f)
                                                      CType(f, FrmGlosarioModifica).TextFormula.Text = "SiO2 (Fe)"
                                                      CType(f, FrmGlosarioModifica).ButtonOK.PerformClick()
                                                  End Sub)
                   ' After the edit the grid is rebuilt with the applied search: it still shows
                   ' one row, now with the new formula in column 3.
                   glosario.btnModifyObject.PerformClick()
                   Assert.Equal({"SiO2 (Fe)"}, Columna(glosario.DataGridView1, 3))
                   ' Unticking the filter hides the box and brings back all three species.
                   glosario.CheckBoxFilter.Checked = False
                   Assert.False(glosario.CheckBoxFilter.Visible)
                   Assert.Equal("3", glosario.lblTotalObjects.Text)
               End Sub)
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub EnInglesNombresYTitulos()
        Ui.Run(Sub()
                   Especies()
                   Dim principal = Arrancar()
                   ' English is chosen before the glossary opens, so the window is built already
                   ' translated.
                   principal.EnglishToolStripMenuItem.PerformClick()
                   Dim glosario = AbrirGlosario(principal)
                   Assert.Equal({"Glossary of Mineral Species", "Varieties number:"}, {glosario.Text, glosario.Label29.Text})
                   ' Column 2 holds the English name, and the order follows it (Calcite, Pyrite,
                   ' Quartz) rather than the Spanish order.
                   Assert.Equal({"Calcite", "Pyrite", "Quartz"}, Columna(glosario.DataGridView1, 2))
                   Dim titulos As New List(Of String)
                   ' Each handler only records the dialog title and cancels, so nothing is saved.
                   AlAbrir("FrmGlosarioModifica", Sub(f)
                                                      titulos.Add(f.Text)
                                                      CType(f, FrmGlosarioModifica).ButtonCancel2.PerformClick()
                                                  End Sub)
                   glosario.btnModifyObject.PerformClick()
                   AlAbrir("FrmBuscarGlosario", Sub(f)
                                                    titulos.Add(f.Text)
                                                    CType(f, FrmBuscarGlosario).ButtonCancel2.PerformClick()
                                                End Sub)
                   glosario.btnFindObject.PerformClick()
                   ' Both dialogs opened from the translated window also show English titles.
                   Assert.Equal({"Modify Glossary", "Search specie"}, titulos)
               End Sub)
    End Sub
End Class

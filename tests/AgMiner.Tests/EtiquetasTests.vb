Imports System.Reflection
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Labels: FrmMinerales' print button opens FrmImprimir, whose Imprimir opens FrmVisualizarReport.
''' Three specimens: 1 dated, with size, price and info; 2 protected; 3 with only its name.
''' </summary>
Public Class EtiquetasTests

    ' Opens the label dialog from FrmMinerales as the program does and runs accion on it.
    Private Shared Sub Imprimir(accion As Action(Of FrmImprimir))
        ' Specimen 3 has NULL for everything but its name, which shows how empty fields print on
        ' both sides of a label.
        Sql("INSERT INTO [Coleccion de minerales] (IdMin, Mineral, Variedad, Yacimiento, Pais, Fecha, Precio, Dimensiones, Bloqueado, Info) VALUES " &
            "(1, 'Cuarzo', 'Amatista', 'Mina Uno', 'España', '2019-05-03', 12, '40x30', 0, 'Buen ejemplar'), " &
            "(2, 'Galena', NULL, 'Mina Dos', 'Perú', '2020-01-01', 5, '10', -1, NULL), (3, 'Pirita', NULL, NULL, NULL, NULL, NULL, NULL, 0, NULL)")
        Arrancar().ColecciónDeMineralesToolStripMenuItem.PerformClick()
        ' Abrir works on its own as well, which lets the reopening test open the dialog again
        ' without seeding a second time.
        Abrir(accion)
    End Sub

    Private Shared Sub Abrir(accion As Action(Of FrmImprimir))
        ' The dialog is closed once accion returns, even when accion only changed a setting.
        AlAbrir("FrmImprimir", Sub(f)
                                   accion(f)
                                   f.Close()
                               End Sub)
        Ctl(Of Button)(Formularios.FrmMinerales, "Button1").PerformClick()
    End Sub

    ' What the viewer was handed: the report, its parameter values, then one line per row.
    Private Shared Function Visor(v As ReportViewer) As String()
        ' The first data source is taken as a DataTable. The result is flattened into one string
        ' array: the embedded report name, then the parameter values joined by "|", then each
        ' row's fields joined by ";".
        Dim tabla As DataTable = v.LocalReport.DataSources(0).Value
        Return {v.LocalReport.ReportEmbeddedResource, String.Join("|", v.LocalReport.Parameters.Values)}.Concat(
            tabla.Rows.Cast(Of DataRow).Select(Function(r) String.Join(";", r.ItemArray))).ToArray()
    End Function

    Private Shared Function Fondo(etiqueta As String) As String
        Return "file:///" & etiqueta.Replace("\", "/")
    End Function

    <Fact>
    Public Sub Dialogo_marca_los_no_protegidos_y_muestra_la_etiqueta()
        Run(Sub()
                ' Date printing is off in the settings, so the preview's last parameter starts as
                ' False.
                Ajustes.CfgImprimeFecha = False
                Imprimir(Sub(f)
                             Dim total = Ctl(Of Label)(f, "lblTotalObjects")
                             ' The rows come as 3, 1, 2, with only the unprotected ones ticked.
                             ' The counter counts ticks, which gives 2.
                             Assert.Equal({"True 3", "True 1", "False 2"}, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value))
                             Assert.Equal("2", total.Text)
                             Assert.EndsWith("|False", Visor(f.ReportViewer1)(1))
                             ' Checking CheckFecha sets the last parameter to True and adds the
                             ' year to the row. Moving to row 1 shows specimen 1's label.
                             f.CheckFecha.Checked = True
                             f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(1)
                             Assert.Equal({"AgMiner.Etiquetas 55x35 mini.rdlc", "COLECCIÓN COLECCIONISTA|COLECCIONISTA|" & Fondo(Ajustes.CfgTag2) & "|True",
                                          "1;Cuarzo;Amatista;" & ChrW(&H2692) & "  Mina Uno;España;2019"}, Visor(f.ReportViewer1))
                             f.CheckFecha.Checked = False
                             Assert.EndsWith("|False", Visor(f.ReportViewer1)(1))
                             ' Size 0 switches to the 70x55 report with CfgTag1 and hides Cara2,
                             ' the back option.
                             f.ComboBox1.SelectedIndex = 0
                             Assert.Equal({"AgMiner.Etiquetas 70x55 mini.rdlc", "COLECCIÓN COLECCIONISTA|COLECCIONISTA|" & Fondo(Ajustes.CfgTag1) & "|False"}, Visor(f.ReportViewer1).Take(2))
                             Assert.False(f.Cara2.Visible)
                             ' The tick column is toggled through OnCellContentClick. Ticking row
                             ' 2, specimen 2, raises the count to 3, and unticking row 0, specimen
                             ' 3, lowers it to 2.
                             Dim clicTick = GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                             clicTick.Invoke(f.DataGridView1, {New DataGridViewCellEventArgs(0, 2)})
                             Assert.Equal("3", total.Text)
                             clicTick.Invoke(f.DataGridView1, {New DataGridViewCellEventArgs(0, 0)})
                             Assert.Equal("2", total.Text)
                             ' Button1 ticks every row, the protected specimen included.
                             f.Button1.PerformClick()
                             Assert.Equal("3", total.Text)
                             Assert.All(f.DataGridView1.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.True(CBool(r.Cells(0).Value)))
                         End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub Anverso_abre_la_hoja_de_las_marcadas()
        Run(Sub()
                Imprimir(Sub(f)
                             ' The sheet holds only the ticked specimens, 3 then 1, in grid order.
                             ' Specimen 3's empty fields print as blanks.
                             f.ButtonImprimir.PerformClick()
                             Assert.Equal({"AgMiner.Etiquetas.rdlc", "COLECCIÓN COLECCIONISTA|COLECCIONISTA|" & Fondo(Ajustes.CfgTag2) & "|True",
                                          "3;Pirita;;" & ChrW(&H2692) & "  ;;", "1;Cuarzo;Amatista;" & ChrW(&H2692) & "  Mina Uno;España;2019"},
                                          Visor(Formularios.FrmVisualizarReport.ReportViewer1))
                             ' With the preview still open, another size is shown in a new one.
                             f.ComboBox1.SelectedIndex = 2
                             f.ButtonImprimir.PerformClick()
                             ' Size 2 is the 50x30 report, with the header in title case and
                             ' background CfgTag3.
                             Assert.Equal({"AgMiner.Etiquetas 50x30.rdlc", "Colección Coleccionista|COLECCIONISTA|" & Fondo(Ajustes.CfgTag3) & "|True"},
                                          Visor(Formularios.FrmVisualizarReport.ReportViewer1).Take(2))
                         End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub Reverso_refleja_la_hoja_y_la_rellena()
        Run(Sub()
                Imprimir(Sub(f)
                             ' Cara2 selects the back and shows DataGridView2. Button1 then ticks
                             ' all three, so the protected specimen 2 prints too.
                             Clic(f.Cara2)
                             Assert.True(f.DataGridView2.Visible)
                             f.Button1.PerformClick()
                             f.ButtonImprimir.PerformClick()
                             Dim v = Formularios.FrmVisualizarReport.ReportViewer1
                             Dim hoja As DataTable = v.LocalReport.DataSources(0).Value
                             Assert.Equal("AgMiner.Etiquetasrev.rdlc", v.LocalReport.ReportEmbeddedResource)
                             ' Slots 0-6 (3, 1, 2 and four blanks) come last: the front's first column is the back's last.
                             Assert.Equal(Enumerable.Repeat(" ", 14).Concat({"3", "1", "2"}).Concat(Enumerable.Repeat(" ", 4)),
                                          hoja.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("IdMin"))))
                             ' Row 15 is specimen 1. It holds size, date and info joined by line
                             ' breaks, with the price in the second field. Row 14 is specimen 3,
                             ' which has none of these, so both its fields are empty.
                             Assert.Equal({"Ejemplar de dimensiones 40x30 mm." & vbCrLf & "Incorporado a la colección el 03/05/2019." & vbCrLf & "Buen ejemplar", "Precio: 12 €"},
                                          {CStr(hoja.Rows(15)("Mineral")), CStr(hoja.Rows(15)("Variedad"))})
                             Assert.Equal({"", ""}, {CStr(hoja.Rows(14)("Mineral")), CStr(hoja.Rows(14)("Variedad"))})
                         End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub En_ingles_cabecera_y_reverso_en_ingles()
        Run(Sub()
                ' Language 2 switches the texts to English, and the "$" currency goes before the
                ' amount, giving "Price: $12".
                Ajustes.Lenguaje = 2
                Ajustes.CfgMoneda = "$"
                Imprimir(Sub(f)
                             Assert.Equal("COLECCIONISTA COLLECTION", f.ReportViewer1.LocalReport.Parameters("ParameterCole"))
                             Clic(f.Cara2)
                             f.ButtonImprimir.PerformClick()
                             Dim reverso = CType(Formularios.FrmVisualizarReport.ReportViewer1.LocalReport.DataSources(0).Value, DataTable).Rows(15)
                             ' The English back uses the labels "Size" and "Date" and prints only
                             ' the date, not the Spanish sentence.
                             Assert.Equal("Size: 40x30 mm." & vbCrLf & "Date: 03/05/2019" & vbCrLf & "Buen ejemplar", reverso("Mineral"))
                             Assert.Equal("Price: $12", reverso("Variedad"))
                         End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub Reabrir_el_dialogo_no_repite_los_tamanos()
        Run(Sub()
                ' Size 3 is chosen and the dialog is closed. On reopening, the combo still has 4
                ' sizes and the preview restarts on the 55x35 mini report.
                Imprimir(Sub(f) f.ComboBox1.SelectedIndex = 3)
                Abrir(Sub(f)
                          Assert.Equal(4, f.ComboBox1.Items.Count)
                          Assert.Equal("AgMiner.Etiquetas 55x35 mini.rdlc", f.ReportViewer1.LocalReport.ReportEmbeddedResource)
                      End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub Tamano_sin_reverso_imprime_el_anverso()
        Run(Sub()
                Imprimir(Sub(f)
                             Clic(f.Cara2)
                             ' Size 3, 40x30, prints its front report even though the back was
                             ' selected.
                             f.ComboBox1.SelectedIndex = 3
                             f.ButtonImprimir.PerformClick()
                             Assert.Equal("AgMiner.Etiquetas 40x30.rdlc", Formularios.FrmVisualizarReport.ReportViewer1.LocalReport.ReportEmbeddedResource)
                         End Sub)
            End Sub)
    End Sub
End Class

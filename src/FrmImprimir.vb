' Lists the records of a mineral collection from an Access database in a grid with a print tick
' per record. It previews the current record as a label in a ReportViewer and builds a table of
' labels for printing. Load sets the texts for the chosen language and fills the size list. It
' then calls CargaMinerales to bind the grid, selects the first row and renders the preview.
' Selection, the date check box and the size list each re-render that preview through
' MostrarEtiquetaSeleccionada. Printing fills dtEtiqueta either from the ticked rows of
' DataGridView1 (front) or from DataGridView2 (back), then sets REVERSO and shows
' FrmVisualizarReport. DataGridView2 is built by ReordenarAOtroDataGridView, which pads the ticked
' rows to pages of 21 and reorders each page.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO
Imports Microsoft.Reporting.WinForms
''' <summary>
''' State shared between the handlers lives in controls rather than fields: the tick in column 0 of
''' DataGridView1, the number held as text in lblTotalObjects, the index of ComboBox1 and which of
''' Cara1 and Cara2 is checked.
''' </summary>
Public Class FrmImprimir
    ''' <summary>
    ''' Shared by every instance and replaced by a new adapter on each call to CargaMinerales.
    ''' </summary>
    Public Shared Adaptador As OleDbDataAdapter
    ''' <summary>
    ''' Shared by every instance. CargaMinerales rewrites its connection string each time and keeps
    ''' it open only around the Fill.
    ''' </summary>
    Public Shared Conexion As New OleDbConnection
    Public dsEtiqueta As DataSet
    ''' <summary>
    ''' Public, and rebuilt from scratch by CargaEtiquetasANVERSO or CargaEtiquetasREVERSO with the
    ''' same six text columns the preview table uses. MostrarEtiquetaSeleccionada2 binds it as
    ''' DataSet1.
    ''' </summary>
    Public dtEtiqueta As DataTable

    ''' <summary>
    ''' Order matters here: the grid must be loaded and a row made current before the preview is
    ''' drawn, because the preview reads cells of CurrentRow by column name.
    ''' </summary>
    Private Sub FrmImprimir_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cursor.Current = Cursors.WaitCursor
        ' ColorVentana is read as a packed ARGB integer and applied only when TrueColorVentana is
        ' True.
        If TrueColorVentana = True Then
            BackColor = Drawing.Color.FromArgb(ColorVentana)
        End If
        ' Only languages 1 and 2 fill ComboBox1. For any other value the combo stays empty and
        ' SelectedIndex is -1. Load runs again on every ShowDialog of this reused dialog, so the
        ' list is emptied first.
        ComboBox1.Items.Clear()
        ' Value 1 gives Spanish texts and 2 English ones. Button1_Click later compares against
        ' these exact button texts.
        Select Case My.Settings.Lenguaje
            Case 1
                Me.Text = "Imprimir etiquetas"
                lblNumberObjects.Text = "Número de etiquetas:"
                Cara1.Text = "Anverso"
                Cara2.Text = "Reverso"
                ButtonImprimir.Text = "Imprimir"
                ButtonCancel2.Text = "Salir"
                Label1.Text = "* Por defecto se seleccionan los registros provisionales no bloqueados"
                Label2.Text = "Tamaño de etiqueta"
                Me.Text = "Imprimir etiquetas"
                Button1.Text = "Seleccionar todos los registros"
                CheckFecha.text = "Poner la fecha de adquisión en la etiqueta"
                With ComboBox1
                    .Items.AddRange(New String() {"Estándar 7x5,5 cm", "Estándar 5,5x3,5 cm", "Cuadrada 5x3 cm", "Cuadrada 4x3 cm"})
                    ' Setting index 1 raises ComboBox1_SelectedIndexChanged, so the 5,5x3,5 size
                    ' is the default and both side buttons are shown. If the grid has no current
                    ' row yet, the preview call in that handler returns at once.
                    .SelectedIndex = 1
                End With
            Case 2
                lblNumberObjects.Text = "Number of labels:"
                Cara1.Text = "Obverse"
                Cara2.Text = "Reverse"
                ButtonImprimir.Text = "Print"
                ButtonCancel2.Text = "Exit"
                Label1.Text = "* By default, non-locked records are marked"
                Label2.Text = "Label size:"
                Me.Text = "Print Labels"
                Button1.Text = "Select all the records"
                CheckFecha.text = "To put the purchase date on the label"
                With ComboBox1
                    .Items.AddRange(New String() {"Standard 7x5,5 cm", "Standard 5,5x3,5 cm", "Display Square 5x3 cm", "Display Square 4x3 cm"})
                    .SelectedIndex = 1
                End With

        End Select
        ' Rebuilds the columns, binds the records and sets the ticked-record counter before any
        ' row is selected.
        CargaMinerales()
        If DataGridView1.Rows.Count > 0 Then
            ' Selecting row 0 makes it the one the preview reads. The SelectionChanged handler may
            ' also fire from this.
            DataGridView1.Rows(0).Selected = True
            MostrarEtiquetaSeleccionada()
        End If
        ' The viewer is used only as a label preview, so navigation, search, export and zoom
        ' controls are hidden.
        ReportViewer1.ShowBackButton = False
        ReportViewer1.ShowFindControls = False
        ReportViewer1.ShowDocumentMapButton = False
        ReportViewer1.ShowExportButton = False
        ReportViewer1.ShowPageNavigationControls = False
        ReportViewer1.ShowZoomControl = False

        If DataGridView1.Rows.Count > 0 Then
            MostrarEtiquetaSeleccionada()
        End If
        ' The saved preference is applied after the preview is drawn. If it changes the check
        ' state, CheckedChanged renders the preview again with the right date setting.
        If My.Settings.CfgImprimeFecha = True Then
            CheckFecha.Checked = True
        Else
            CheckFecha.Checked = False
        End If
        ReportViewer1.RefreshReport()
        Cursor.Current = Cursors.Default
    End Sub
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        MostrarEtiquetaSeleccionada()
    End Sub
    Private Sub CheckFecha_CheckedChanged(sender As Object, e As EventArgs) Handles CheckFecha.CheckedChanged
        MostrarEtiquetaSeleccionada()
    End Sub
    ''' <summary>
    ''' Renders one label for the grid's current row. It builds a one-row table with the same six
    ''' columns as CargaEtiquetasANVERSO, picks the report layout and background image from the size
    ''' index, and passes the collector and date parameters. Reset discards the previous report
    ''' definition, so the resource, data source, image permission and parameters must all be set
    ''' again after it.
    ''' </summary>
    Private Sub MostrarEtiquetaSeleccionada()
        If DataGridView1.CurrentRow Is Nothing Then Return
        Dim Dt As New DataTable("etiqueta")
        Dim ImagenFondo As String = "file:///" & CfgTag2.Replace("\", "/")
        Dt.Columns.Add("IdMin")
        Dt.Columns.Add("Mineral")
        Dt.Columns.Add("Variedad")
        Dt.Columns.Add("Yacimiento")
        Dt.Columns.Add("Pais")
        Dt.Columns.Add("Fecha")


        Dim D As DataRow = Dt.NewRow()
        D("IdMin") = DataGridView1.CurrentRow.Cells("IdMin").Value
        D("Mineral") = DataGridView1.CurrentRow.Cells("Mineral").Value
        D("Variedad") = DataGridView1.CurrentRow.Cells("Variedad").Value
        ' The location is prefixed with the character of code point 9874 and two spaces, the same
        ' prefix CargaEtiquetasANVERSO uses, so the preview matches the printed label. A DBNull
        ' location gives an empty string from ToString, leaving just the prefix.
        D("Yacimiento") = Char.ConvertFromUtf32(9874) & "  " & DataGridView1.CurrentRow.Cells("Yacimiento").Value.ToString
        D("Pais") = DataGridView1.CurrentRow.Cells("Pais").Value
        ' Only the year is shown. A null or empty date leaves Fecha empty, as in
        ' CargaEtiquetasANVERSO.
        Dim Eldato As Object = DataGridView1.CurrentRow.Cells("Fecha").Value
        If IsDBNull(Eldato) = False Then
            If Eldato.ToString <> "" Then
                ' Year takes the date from the object. For example, a value of 14 March 2015
                ' stores 2015.
                D("Fecha") = Microsoft.VisualBasic.Year(Eldato)
            End If
        End If
        Dt.Rows.Add(D)

        ' Reset clears the previous report definition, data sources and parameters, so each
        ' rendering starts from an empty report.
        ReportViewer1.Reset()
        ReportViewer1.LocalReport.EnableExternalImages = True


        ' Each size index selects its own embedded layout and its own background path. Index 0
        ' uses CfgTag1, index 1 CfgTag2, index 2 CfgTag3 and index 3 CfgTag4.
        Select Case ComboBox1.SelectedIndex
            Case 0 '     ******************** Etiqueta estándard 70x55 mm ********************
                ReportViewer1.LocalReport.ReportEmbeddedResource = "AgMiner.Etiquetas 70x55 mini.rdlc"
                ImagenFondo = "file:///" & CfgTag1.Replace("\", "/")
            Case 1 '     ******************** Etiqueta estándard 55x35 mm ********************
                ReportViewer1.LocalReport.ReportEmbeddedResource = "AgMiner.Etiquetas 55x35 mini.rdlc"
                ImagenFondo = "file:///" & CfgTag2.Replace("\", "/")
            Case 2 '     ******************** Etiqueta estándard 50x30 mm ********************
                ReportViewer1.LocalReport.ReportEmbeddedResource = "AgMiner.Etiquetas 50x30 mini.rdlc"
                ImagenFondo = "file:///" & CfgTag3.Replace("\", "/")
            Case 3 '     ******************** Etiqueta estándard 40x30 mm ********************
                ReportViewer1.LocalReport.ReportEmbeddedResource = "AgMiner.Etiquetas 40x30 mini.rdlc"
                ImagenFondo = "file:///" & CfgTag4.Replace("\", "/")
        End Select

        ReportViewer1.LocalReport.DataSources.Clear()
        ' The name DataSet1 must match the data set declared inside the report layout, or the
        ' report finds no data.
        ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", Dt))
        ' Four parameters, indices 0 to 3. Their names must match parameters declared in the
        ' layout, since SetParameters rejects names the report does not define.
        Dim p(3) As ReportParameter
        Select Case My.Settings.Lenguaje
            Case 1
                ' The heading wording depends on the language. For a collector value abc this
                ' gives COLECCIÓN ABC in Spanish and ABC COLLECTION in English.
                p(0) = New ReportParameter("ParameterCole", "COLECCIÓN " & Coleccionista.ToUpper)
            Case 2
                p(0) = New ReportParameter("ParameterCole", Coleccionista.ToUpper & " COLLECTION")
        End Select
        p(1) = New ReportParameter("ParameterUser", Coleccionista.ToUpper)
        p(2) = New ReportParameter("ParameterImagenFondo", ImagenFondo)
        ' Passed as the text True or False, taken from the date check box at the moment of
        ' rendering.
        p(3) = New ReportParameter("ParameterMostrarFecha", CheckFecha.Checked.ToString)

        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.SetParameters(p)

        ' Print layout shows the label as a page exactly as it would be printed. Zoom is set to
        ' percent mode, with the percentage left at the viewer's value.
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        ReportViewer1.RefreshReport()
    End Sub
    ''' <summary>
    ''' Renders the whole dtEtiqueta with a single layout and the CfgTag2 background. dtEtiqueta
    ''' must first have been built by one of the CargaEtiquetas methods. Any failure, including a
    ''' missing table or parameter, is shown with the full exception text instead of being raised.
    ''' </summary>
    Public Sub MostrarEtiquetaSeleccionada2()
        ''--------------------------------------------------------------------------------------------------
        Dim source As New ReportDataSource
        Try
            source.Name = "DataSet1"
            source.Value = dtEtiqueta
            ReportViewer1.Reset()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.ReportEmbeddedResource = "AgMiner.Etiquetas.rdlc"
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim p(3) As ReportParameter
            Select Case My.Settings.Lenguaje
                Case 1
                    p(0) = New ReportParameter("ParameterCole", "COLECCIÓN " & Coleccionista.ToUpper)
                Case 2
                    p(0) = New ReportParameter("ParameterCole", Coleccionista.ToUpper & " COLLECTION")
            End Select
            p(1) = New ReportParameter("ParameterUser", Coleccionista.ToUpper)
            p(2) = New ReportParameter("ParameterImagenFondo", "file:///" & CfgTag2.Replace("\", "/"))
            p(3) = New ReportParameter("ParameterMostrarFecha", CheckFecha.Checked.ToString)


            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.SetParameters(p)



            ReportViewer1.LocalReport.DataSources.Add(source)
            With ReportViewer1
                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                .RefreshReport()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub CargaMinerales()
        ' Uses the ACE OLE DB 12.0 provider, with RutaBD as the database file path.
        Conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"

        Dim SQL As String
        Try
            Cursor = Cursors.WaitCursor
            If OrdenDES = True Then
                ' Imprimir is the negation of Bloqueado. In Access True is -1 and False is 0, so
                ' ordering by that expression ascending lists unlocked records (-1) before locked
                ' ones (0). Within each group, IdMin is sorted descending when OrdenDES is True.
                ' For example, an unlocked IdMin 7 comes before a locked IdMin 2.
                SQL = "SELECT IIf([Coleccion de minerales].[Bloqueado]=True,False,True) AS Imprimir, [IdMin], [Mineral], [Variedad], [Yacimiento], [Pais], [Fecha], [Precio], [Dimensiones], [Info] FROM [Coleccion de minerales] ORDER BY IIf([Coleccion de minerales].[Bloqueado]=True,False,True), [IdMin] DESC"
            Else
                SQL = "SELECT IIf([Coleccion de minerales].[Bloqueado]=True,False,True) AS Imprimir, [IdMin], [Mineral], [Variedad], [Yacimiento], [Pais], [Fecha], [Precio], [Dimensiones], [Info] FROM [Coleccion de minerales] ORDER BY IIf([Coleccion de minerales].[Bloqueado]=True,False,True), [IdMin]"
            End If

            Dim DS As New DataSet
            ' Imprimir is read into a Yes/No column: the check box cell draws a tick only for True,
            ' not for the -1 the expression gives.
            DS.Tables.Add("Table").Columns.Add("Imprimir", GetType(Boolean))


            Conexion.Open()
            Adaptador = New OleDbDataAdapter(SQL, Conexion)
            ' Fill writes to the table named Table, which is the one created above. The query's
            ' Imprimir values therefore land in the Boolean column, and the adapter adds the
            ' remaining columns.
            Adaptador.Fill(DS)
            Conexion.Close()

            ' Columns are rebuilt on each load with AutoGenerateColumns off, so binding adds no
            ' extra columns. Their order fixes the positional indices used elsewhere: 0 Imprimir,
            ' 1 IdMin, 2 Mineral, 3 Variedad, 4 Yacimiento, 5 Pais, 6 Fecha, 7 Precio, 8
            ' Dimensiones, 9 Info. The names also matter because cells are read by name. On a
            ' reopening the grid is unbound first, so no row stays current while its columns go.
            DataGridView1.DataSource = Nothing
            DataGridView1.Columns.Clear()
            ' Configurar columnas manualmente
            DataGridView1.AutoGenerateColumns = False
            DataGridView1.AllowUserToAddRows = False

            ' Primera columna — checkbox
            Dim chk As New DataGridViewCheckBoxColumn()
            chk.Name = "Imprimir"
            chk.HeaderText = "Imp."
            chk.DataPropertyName = "Imprimir" ' campo bit del DataTable
            chk.TrueValue = True
            chk.FalseValue = False
            chk.Width = 70
            DataGridView1.Columns.Add(chk)

            ' --- Resto de columnas ---
            DataGridView1.Columns.Add(New DataGridViewTextBoxColumn() With {.Name = "IdMin", .HeaderText = "IdMin", .DataPropertyName = "IdMin", .Width = 70})
            DataGridView1.Columns.Add(New DataGridViewTextBoxColumn() With {.Name = "Mineral", .HeaderText = "Mineral", .DataPropertyName = "Mineral"})
            DataGridView1.Columns.Add(New DataGridViewTextBoxColumn() With {.Name = "Variedad", .HeaderText = "Variedad", .DataPropertyName = "Variedad"})
            DataGridView1.Columns.Add(New DataGridViewTextBoxColumn() With {.Name = "Yacimiento", .HeaderText = "Yacimiento", .DataPropertyName = "Yacimiento", .Width = 300})
            DataGridView1.Columns.Add(New DataGridViewTextBoxColumn() With {.Name = "Pais", .HeaderText = "País", .DataPropertyName = "Pais", .Width = 100})
            DataGridView1.Columns.Add(New DataGridViewTextBoxColumn() With {.Name = "Fecha", .HeaderText = "Fecha", .DataPropertyName = "Fecha", .Width = 100})
            DataGridView1.Columns.Add(New DataGridViewTextBoxColumn() With {.Name = "Precio", .HeaderText = "Precio", .DataPropertyName = "Precio", .Width = 100})
            DataGridView1.Columns.Add(New DataGridViewTextBoxColumn() With {.Name = "Dimensiones", .HeaderText = "Dimensiones", .DataPropertyName = "Dimensiones", .Width = 100})
            DataGridView1.Columns.Add(New DataGridViewTextBoxColumn() With {.Name = "Info", .HeaderText = "Info", .DataPropertyName = "Info", .Width = 400})

            ' Always true here, because the table was added to DS before the Fill.
            If DS.Tables.Count > 0 Then
                DataGridView1.DataSource = DS.Tables(0)
            Else
                DataGridView1.DataSource = Nothing
            End If

            With DataGridView1
                .RowHeadersVisible = False
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                ' The header font is a bold copy of the grid's own font.
                .ColumnHeadersDefaultCellStyle.Font = New Font(.Font, FontStyle.Bold)
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Imprimir").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("IdMin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Pais").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Fecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Dimensiones").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Info").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .BorderStyle = BorderStyle.Fixed3D
                .EditMode = DataGridViewEditMode.EditOnEnter
            End With

            ' Counts ticked rows, which right after loading are exactly the unlocked records. The
            ' result becomes the starting value that CellContentClick and Button1_Click adjust
            ' later.
            Dim nObjects As Integer = 0
            ' SI ESTÁ MOSTRANDO TODOS LOS REGISTROS
            For Each fila As DataGridViewRow In DataGridView1.Rows
                If Not fila.IsNewRow Then ' !!no se cuenta la línea en blanco donde se dan de alta los nuevos datos para el auto incremento ID
                    If fila.Cells("Imprimir").Value IsNot Nothing AndAlso CBool(fila.Cells("Imprimir").Value) Then
                        nObjects += 1
                    End If
                End If
            Next
            ' The integer is converted implicitly to text. The label then serves as the counter's
            ' only storage.
            lblTotalObjects.Text = nObjects

        Catch ex As Exception
            ' Only the message is shown. Finally still closes the connection if the failure
            ' happened while it was open, and restores the cursor.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Conexion.State = ConnectionState.Open Then
                Conexion.Close()
            End If
            Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub ButtonCancel2_Click(sender As Object, e As EventArgs) Handles ButtonCancel2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the counter in step with clicks on the check box column. The counter is adjusted from
    ''' the value before the toggle, so a ticked row that gets unticked lowers it by one.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' A click on the header text comes with RowIndex -1 and changes nothing.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = DataGridView1.Columns(0).Index Then
            ' Obtener la celda del CheckBox
            Dim checkBoxCell As DataGridViewCheckBoxCell = DirectCast(DataGridView1.Rows(e.RowIndex).Cells(0), DataGridViewCheckBoxCell)
            ' Actualizar el contador según el estado actual del CheckBox
            If checkBoxCell.Value = True Then
                ' The label text is converted to a number and back. For example, 5 minus 1 stores
                ' the text 4.
                lblTotalObjects.Text -= 1
            Else
                lblTotalObjects.Text += 1
            End If
            ' Invertir el estado del CheckBox
            checkBoxCell.Value = Not checkBoxCell.Value
        End If
    End Sub

    ''' <summary>
    ''' Builds dtEtiqueta with one label per ticked row of DataGridView1, in grid order, reading
    ''' cells by column name. Each value is turned into a string first, so a DBNull cell becomes an
    ''' empty string.
    ''' </summary>
    Private Sub CargaEtiquetasANVERSO()
        dsEtiqueta = New DataSet
        dtEtiqueta = New DataTable("etiqueta")
        dtEtiqueta.Columns.Add(New DataColumn("IdMin"))
        dtEtiqueta.Columns.Add(New DataColumn("Mineral"))
        dtEtiqueta.Columns.Add(New DataColumn("Variedad"))
        dtEtiqueta.Columns.Add(New DataColumn("Yacimiento"))
        dtEtiqueta.Columns.Add(New DataColumn("Pais"))
        dtEtiqueta.Columns.Add(New DataColumn("Fecha"))
        '--------------------------------------------------
        Dim dataval As Object
        For Each myrow As DataGridViewRow In DataGridView1.Rows
            If myrow.Cells(0).Value = True Then
                Dim fila As DataRow = dtEtiqueta.NewRow()
                ' ToString here needs every cell of a ticked row to hold a value object. A bound
                ' row gives DBNull rather than Nothing for empty fields.
                dataval = myrow.Cells("IdMin").Value.ToString
                fila("IdMin") = If(dataval Is DBNull.Value, DBNull.Value, dataval)
                dataval = myrow.Cells("Mineral").Value.ToString
                fila("Mineral") = If(dataval Is DBNull.Value, DBNull.Value, dataval)
                dataval = myrow.Cells("Variedad").Value.ToString
                fila("Variedad") = If(dataval Is DBNull.Value, DBNull.Value, dataval)
                ' Same prefix character and spacing as the preview, so the printed location
                ' matches it.
                dataval = Char.ConvertFromUtf32(9874) & "  " & myrow.Cells("Yacimiento").Value.ToString
                fila("Yacimiento") = If(dataval Is DBNull.Value, DBNull.Value, dataval)
                dataval = myrow.Cells("Pais").Value.ToString
                fila("Pais") = If(dataval Is DBNull.Value, DBNull.Value, dataval)
                dataval = myrow.Cells("Fecha").Value.ToString
                ' Only the year is kept, and an empty date stays empty. A non-empty value that is
                ' not a date throws here.
                fila("Fecha") = If(dataval = "", "", Microsoft.VisualBasic.Year(dataval))
                dtEtiqueta.Rows.Add(fila)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds dtEtiqueta for the back of the labels from DataGridView2, reading cells by position
    ''' in the column order set in CargaMinerales: 1 IdMin, 6 Fecha, 7 Precio, 8 Dimensiones, 9
    ''' Info. The six columns are reused for other content. Yacimiento holds the size line, Fecha
    ''' the date line, Mineral those two lines followed by Info, and Variedad the price.
    ''' </summary>
    Private Sub CargaEtiquetasREVERSO()
        dsEtiqueta = New DataSet
        dtEtiqueta = New DataTable("etiqueta")
        dtEtiqueta.Columns.Add(New DataColumn("IdMin"))
        dtEtiqueta.Columns.Add(New DataColumn("Mineral"))
        dtEtiqueta.Columns.Add(New DataColumn("Variedad"))
        dtEtiqueta.Columns.Add(New DataColumn("Yacimiento"))
        dtEtiqueta.Columns.Add(New DataColumn("Pais"))
        dtEtiqueta.Columns.Add(New DataColumn("Fecha"))
        '--------------------------------------------------
        Dim dataval As String
        For Each myrow As DataGridViewRow In DataGridView2.Rows
            ' Convert.ToBoolean accepts True or any nonzero number as ticked. Padding rows from
            ' ReordenarAOtroDataGridView are ticked, so they are kept too.
            If Convert.ToBoolean(myrow.Cells(0).Value) = True Then
                Dim fila As DataRow = dtEtiqueta.NewRow()
                dataval = myrow.Cells(1).Value.ToString
                fila("IdMin") = If(dataval Is DBNull.Value, DBNull.Value, dataval)
                dataval = myrow.Cells(8).Value.ToString
                ' Padding rows carry a single space in every cell. They skip this block and become
                ' labels with only IdMin set to a space, which keeps the page positions. A real
                ' record with no dimensions has an empty string, not a space, and still goes
                ' through.
                If dataval <> " " Then
                    Select Case My.Settings.Lenguaje
                        Case 1
                            ' For dimensions 60x40 this gives Ejemplar de dimensiones 60x40 mm.
                            ' followed by a line break. An empty value gives an empty string.
                            fila("Yacimiento") = If(dataval = "", "", "Ejemplar de dimensiones " & dataval & " mm." & vbCrLf)
                        Case 2
                            fila("Yacimiento") = If(dataval = "", "", "Size: " & dataval & " mm." & vbCrLf)
                    End Select
                    dataval = myrow.Cells(6).Value.ToString
                    If CheckFecha.Checked = True Then
                        Select Case My.Settings.Lenguaje
                            Case 1
                                ' CDate parses the stored text with the current culture and Format
                                ' writes it as day/month/year. For example, 14 March 2015 becomes
                                ' 14/03/2015. A non-empty value that is not a date makes CDate
                                ' throw.
                                fila("Fecha") = If(dataval = "", "", "Incorporado a la colección el " & Format(CDate(dataval), "dd/MM/yyyy") & "." & vbCrLf)
                            Case 2
                                fila("Fecha") = If(dataval = "", "", "Date: " & Format(CDate(dataval), "dd/MM/yyyy") & vbCrLf)
                        End Select
                    Else
                        fila("Fecha") = ""
                    End If
                    dataval = myrow.Cells(9).Value.ToString
                    ' The size line, the date line and the Info text are joined in that order. For
                    ' example, a size line, an empty date and the Info value abc give the size
                    ' line followed directly by abc.
                    fila("Mineral") = If(dataval Is DBNull.Value, DBNull.Value, fila("Yacimiento") & fila("Fecha") & dataval)
                    dataval = myrow.Cells(7).Value.ToString
                    Select Case My.Settings.Lenguaje
                        Case 1
                            ' With Moneda equal to € the symbol follows the amount after a space,
                            ' as in Precio: 12 €. Any other symbol goes in front with no space, as
                            ' in Price: $12.
                            If Moneda = "€" Then
                                fila("Variedad") = If(dataval = "", "", "Precio: " & dataval & " " & Moneda)
                            Else
                                fila("Variedad") = If(dataval = "", "", "Precio: " & Moneda & dataval)
                            End If
                        Case 2
                            If Moneda = "€" Then
                                fila("Variedad") = If(dataval = "", "", "Price: " & dataval & " " & Moneda)
                            Else
                                fila("Variedad") = If(dataval = "", "", "Price: " & Moneda & dataval)
                            End If
                    End Select
                End If
                ' Every ticked row is added, padding rows included, so each label keeps its
                ' position on the page.
                dtEtiqueta.Rows.Add(fila)
            End If
        Next
    End Sub
    ' =======================================================================================================
    ' ================             FUNCIONES CONVERSIÓNS TABLA 24 A 9 X3 PARA IMPROMIR  ===============
    ' =======================================================================================================
    Sub ReordenarDataGridViewNofiltrado(dgv As DataGridView, ByVal dgvsalida As DataGridView)
        ' Copies every row of dgv, ticked or not, into dgvsalida. It pads the rows to a multiple
        ' of 24 and, in each block of 24, writes positions 16 to 23, then 8 to 15, then 0 to 7.
        ' Inside each group of eight the order is kept. The output columns are plain text columns
        ' created through ColumnCount, with headers copied from dgv.
        Dim tamanoPagina As Integer = 24 ' Cambia aquí si cambias la disposición
        ' 1. Clonar filas con datos
        Dim filasClonadas As New List(Of DataGridViewRow)
        For Each filaOriginal As DataGridViewRow In dgv.Rows
            If Not filaOriginal.IsNewRow Then
                filasClonadas.Add(DirectCast(filaOriginal.Clone(), DataGridViewRow))
                For c As Integer = 0 To filaOriginal.Cells.Count - 1
                    ' Cell values are copied one by one into the cloned row.
                    filasClonadas(filasClonadas.Count - 1).Cells(c).Value = filaOriginal.Cells(c).Value
                Next
            End If
        Next
        ' 2. Calcular filas vacías necesarias para completar múltiplo de 24
        Dim sobrantes As Integer = filasClonadas.Count Mod tamanoPagina
        ' With no rows the remainder is 0 and no padding is made, so dgv.Rows(0), used only as a
        ' template for padding rows, is reached only when a row exists.
        If sobrantes <> 0 Then
            Dim filasVaciasNecesarias As Integer = tamanoPagina - sobrantes
            For i As Integer = 1 To filasVaciasNecesarias
                Dim filaVacia As DataGridViewRow = DirectCast(dgv.Rows(0).Clone(), DataGridViewRow)
                For c As Integer = 0 To dgv.Columns.Count - 1
                    filaVacia.Cells(c).Value = " "
                Next
                filasClonadas.Add(filaVacia)
            Next
        End If
        ' 3. Reorganizar en bloques de 24 usando ordenación en columna
        Dim filasReordenadas As New List(Of DataGridViewRow)
        ' Stepping by 24 stays in range, because the padding above made the count a multiple of
        ' 24.
        For i As Integer = 0 To filasClonadas.Count - 1 Step tamanoPagina
            Dim bloque(23) As DataGridViewRow
            For fila As Integer = 0 To 23
                bloque(fila) = filasClonadas(i + fila)
            Next
            For col As Integer = 16 To 23
                filasReordenadas.Add(bloque(col))
            Next
            For col As Integer = 8 To 15
                filasReordenadas.Add(bloque(col))
            Next
            For col As Integer = 0 To 7
                filasReordenadas.Add(bloque(col))
            Next
        Next
        ' 4. Mostrar en DataGridView2
        dgvsalida.Rows.Clear()
        dgvsalida.AutoGenerateColumns = True
        dgvsalida.ColumnCount = dgv.ColumnCount
        For i As Integer = 0 To dgv.ColumnCount - 1
            dgvsalida.Columns(i).HeaderText = dgv.Columns(i).HeaderText
        Next
        ' Añadir filas reordenadas
        For Each fila As DataGridViewRow In filasReordenadas
            Dim nuevaFila As Integer = dgvsalida.Rows.Add()
            For i As Integer = 0 To fila.Cells.Count - 1
                dgvsalida.Rows(nuevaFila).Cells(i).Value = fila.Cells(i).Value
            Next
        Next
        With dgvsalida
            .AutoGenerateColumns = True
            .AllowUserToAddRows = False
            .RowHeadersVisible = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .ColumnHeadersDefaultCellStyle.Font = New Font(.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' The column indices styled here follow the ten-column order built in CargaMinerales.
            If .Columns.Count > 0 Then
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(0).Width = 70
                .Columns(1).Width = 70
                .Columns(4).Width = 300
                .Columns(5).Width = 100
                .Columns(6).Width = 100
                .Columns(7).Width = 100
                .Columns(8).Width = 100
                .Columns(9).Width = 400
            End If
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .BorderStyle = BorderStyle.Fixed3D
            .EditMode = DataGridViewEditMode.EditOnEnter
        End With
    End Sub
    ''' <summary>
    ''' Same 24-row layout as ReordenarDataGridViewNofiltrado, but only ticked rows are copied. The
    ''' destination gets clones of the source columns, so the check box column is kept. Padding rows
    ''' are ticked so later readers keep them as blank positions.
    ''' </summary>
    Sub ReordenarAOtroDataGridView24(dgvOrigen As DataGridView, dgvDestino As DataGridView)
        Dim tamanoPagina As Integer = 24
        ' 1. Copiar columnas al destino
        dgvDestino.Columns.Clear()
        For Each columna As DataGridViewColumn In dgvOrigen.Columns
            dgvDestino.Columns.Add(DirectCast(columna.Clone(), DataGridViewColumn))
        Next
        ' 2. Clonar filas seleccionadas con datos (checkbox = True)
        Dim filasClonadas As New List(Of DataGridViewRow)
        For Each filaOriginal As DataGridViewRow In dgvOrigen.Rows
            ' IsNewRow excludes the blank entry row. Convert.ToBoolean treats True or any nonzero
            ' number as ticked and Nothing as unticked.
            If Not filaOriginal.IsNewRow AndAlso Convert.ToBoolean(filaOriginal.Cells(0).Value) Then
                Dim filaClon As DataGridViewRow = DirectCast(filaOriginal.Clone(), DataGridViewRow)
                For c As Integer = 0 To filaOriginal.Cells.Count - 1
                    filaClon.Cells(c).Value = filaOriginal.Cells(c).Value
                Next
                filasClonadas.Add(filaClon)
            End If
        Next
        ' 3. Completar con filas vacías si el total no es múltiplo de 24
        Dim sobrantes As Integer = filasClonadas.Count Mod tamanoPagina
        If sobrantes <> 0 Then
            Dim faltantes As Integer = tamanoPagina - sobrantes
            For i As Integer = 1 To faltantes
                ' Reached only when at least one row was ticked, because zero ticked rows leave a
                ' remainder of 0. Rows(0) therefore exists as a template.
                Dim filaVacia As DataGridViewRow = DirectCast(dgvOrigen.Rows(0).Clone(), DataGridViewRow)
                For c As Integer = 0 To dgvOrigen.Columns.Count - 1
                    filaVacia.Cells(c).Value = " "
                Next
                ' The tick is set after the spaces, so the padding row is read as ticked by
                ' CargaEtiquetasREVERSO and by Convert.ToBoolean.
                filaVacia.Cells(0).Value = True
                filasClonadas.Add(filaVacia)
            Next
        End If
        ' 4. Reordenar por bloques del tamaño de hoja real
        Dim filasReordenadas As New List(Of DataGridViewRow)
        ' Stepping by 24 stays in range, because padding made the count a multiple of 24. Each
        ' block is written as positions 16 to 23, 8 to 15, then 0 to 7.
        For i As Integer = 0 To filasClonadas.Count - 1 Step tamanoPagina
            Dim bloque(23) As DataGridViewRow
            For fila As Integer = 0 To 23
                bloque(fila) = filasClonadas(i + fila)
            Next
            For col As Integer = 16 To 23
                filasReordenadas.Add(bloque(col))
            Next
            For col As Integer = 8 To 15
                filasReordenadas.Add(bloque(col))
            Next
            For col As Integer = 0 To 7
                filasReordenadas.Add(bloque(col))
            Next
        Next
        ' 5. Agregar filas al DataGridView destino
        dgvDestino.Rows.Clear()
        For Each fila As DataGridViewRow In filasReordenadas
            Dim nuevaFila As Integer = dgvDestino.Rows.Add()
            For i As Integer = 0 To fila.Cells.Count - 1
                dgvDestino.Rows(nuevaFila).Cells(i).Value = fila.Cells(i).Value
            Next
        Next
        ' 6. Estilo visual
        With dgvDestino
            .AutoGenerateColumns = True
            .AllowUserToAddRows = False
            .RowHeadersVisible = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .ColumnHeadersDefaultCellStyle.Font = New Font(.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If .Columns.Count > 0 Then
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(0).Width = 70
                .Columns(1).Width = 70
                .Columns(4).Width = 300
                .Columns(5).Width = 100
                .Columns(6).Width = 100
                .Columns(7).Width = 100
                .Columns(8).Width = 100
                .Columns(9).Width = 400
            End If
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .BorderStyle = BorderStyle.Fixed3D
            .EditMode = DataGridViewEditMode.EditOnEnter
        End With
    End Sub
    ''' <summary>
    ''' Builds DataGridView2 for the back side from the ticked rows of dgvOrigen, in pages of 21
    ''' arranged as three groups of seven. The order of the groups is reversed within each page
    ''' while the order inside each group is kept. For example, 23 ticked rows leave a remainder of
    ''' 2. Nineteen ticked padding rows make 42, which is two pages, and the first page lists source
    ''' positions 14 to 20, then 7 to 13, then 0 to 6.
    ''' </summary>
    Sub ReordenarAOtroDataGridView(dgvOrigen As DataGridView, dgvDestino As DataGridView)
        Dim tamanoPagina As Integer = 21
        ' 1. Copiar columnas al destino
        dgvDestino.Columns.Clear()
        For Each columna As DataGridViewColumn In dgvOrigen.Columns
            dgvDestino.Columns.Add(DirectCast(columna.Clone(), DataGridViewColumn))
        Next
        ' 2. Clonar filas seleccionadas con datos (checkbox = True)
        Dim filasClonadas As New List(Of DataGridViewRow)
        For Each filaOriginal As DataGridViewRow In dgvOrigen.Rows
            ' True or any nonzero value counts as ticked, which also covers the -1 that
            ' Button1_Click writes.
            If Not filaOriginal.IsNewRow AndAlso Convert.ToBoolean(filaOriginal.Cells(0).Value) Then
                Dim filaClon As DataGridViewRow = DirectCast(filaOriginal.Clone(), DataGridViewRow)
                For c As Integer = 0 To filaOriginal.Cells.Count - 1
                    filaClon.Cells(c).Value = filaOriginal.Cells(c).Value
                Next
                filasClonadas.Add(filaClon)
            End If
        Next
        ' 3. Completar con filas vacías si el total no es múltiplo de 21
        Dim sobrantes As Integer = filasClonadas.Count Mod tamanoPagina
        If sobrantes <> 0 Then
            Dim faltantes As Integer = tamanoPagina - sobrantes
            For i As Integer = 1 To faltantes
                ' Reached only when at least one row was ticked, since otherwise the remainder is
                ' 0. Rows(0) therefore exists as the template.
                Dim filaVacia As DataGridViewRow = DirectCast(dgvOrigen.Rows(0).Clone(), DataGridViewRow)
                For c As Integer = 0 To dgvOrigen.Columns.Count - 1
                    filaVacia.Cells(c).Value = " "
                Next
                ' Padding rows are ticked and filled with a single space. CargaEtiquetasREVERSO
                ' turns them into blank labels that keep the page positions.
                filaVacia.Cells(0).Value = True
                filasClonadas.Add(filaVacia)
            Next
        End If
        ' 4. Reordenar por bloques del tamaño de hoja real
        Dim filasReordenadas As New List(Of DataGridViewRow)
        ' Stepping by 21 stays in range, because padding made the count a multiple of 21.
        For i As Integer = 0 To filasClonadas.Count - 1 Step tamanoPagina
            Dim bloque(20) As DataGridViewRow
            For fila As Integer = 0 To 20
                bloque(fila) = filasClonadas(i + fila)
            Next
            For col As Integer = 14 To 20
                filasReordenadas.Add(bloque(col))
            Next
            For col As Integer = 7 To 13
                filasReordenadas.Add(bloque(col))
            Next
            For col As Integer = 0 To 6
                filasReordenadas.Add(bloque(col))
            Next
        Next
        ' 5. Agregar filas al DataGridView destino
        dgvDestino.Rows.Clear()
        For Each fila As DataGridViewRow In filasReordenadas
            Dim nuevaFila As Integer = dgvDestino.Rows.Add()
            For i As Integer = 0 To fila.Cells.Count - 1
                dgvDestino.Rows(nuevaFila).Cells(i).Value = fila.Cells(i).Value
            Next
        Next
        ' 6. Estilo visual
        With dgvDestino
            ' The column indices styled here assume the ten-column order from CargaMinerales,
            ' copied through the cloned columns.
            .AutoGenerateColumns = True
            .AllowUserToAddRows = False
            .RowHeadersVisible = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .ColumnHeadersDefaultCellStyle.Font = New Font(.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If .Columns.Count > 0 Then
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(0).Width = 70
                .Columns(1).Width = 70
                .Columns(4).Width = 300
                .Columns(5).Width = 100
                .Columns(6).Width = 100
                .Columns(7).Width = 100
                .Columns(8).Width = 100
                .Columns(9).Width = 400
            End If
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .BorderStyle = BorderStyle.Fixed3D
            .EditMode = DataGridViewEditMode.EditOnEnter
        End With
    End Sub
    ' ======================================================================================
    Private Sub Cara1_Click(sender As Object, e As EventArgs) Handles Cara1.Click
        ' Cara1 and Cara2 act as an exclusive pair. Choosing the front shows DataGridView1, where
        ' ticks are edited, and hides the reordered back-side grid.
        Cara1.Checked = True
        DataGridView1.Visible = True
        If Cara1.Checked = True Then
            Cara2.Checked = False
            DataGridView2.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Choosing the back shows the reordered grid and hides DataGridView1. It also unchecks Cara1,
    ''' which ButtonImprimir_Click checks to decide whether to print the front.
    ''' </summary>
    Private Sub Cara2_Click(sender As Object, e As EventArgs) Handles Cara2.Click
        Cara2.Checked = True
        DataGridView2.Visible = True
        ' DataGridView2 is rebuilt from the current ticks on every click, and again by Imprimir.
        ReordenarAOtroDataGridView(DataGridView1, DataGridView2)
        If Cara2.Checked = True Then
            Cara1.Checked = False
            DataGridView1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' At most one side is printed per click, because the two side buttons uncheck each other. The
    ''' back side is printed only for size index 1, the only size for which the side buttons are
    ''' shown.
    ''' </summary>
    Private Sub ButtonImprimir_Click(sender As Object, e As EventArgs) Handles ButtonImprimir.Click
        ' REVERSO is set before the table is built and FrmVisualizarReport is shown. Front labels
        ' print for every size. A preview still open is closed, so the new one loads the new
        ' labels.
        FrmVisualizarReport.Close()
        If Cara1.Checked = True Then
            REVERSO = 1
            CargaEtiquetasANVERSO()
            FrmVisualizarReport.Show()
        End If
        ' DataGridView2 is rebuilt here from the current ticks, so changes made since Cara2 was
        ' clicked are included before the back-side table is built.
        If ComboBox1.SelectedIndex = 1 Then
            If Cara2.Checked = True Then
                REVERSO = 2
                ReordenarAOtroDataGridView(DataGridView1, DataGridView2)
                CargaEtiquetasREVERSO()
                FrmVisualizarReport.Show()
            End If
        End If
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The side choice is hidden for sizes that have no back side, and set back to the front so
        ' Imprimir still prints.
        If ComboBox1.SelectedIndex <> 1 Then
            Cara1_Click(Cara1, e)
            Cara1.Visible = False
            Cara2.Visible = False
        Else
            Cara1.Visible = True
            Cara2.Visible = True
        End If
        ' The preview is redrawn with the layout and background of the newly chosen size.
        MostrarEtiquetaSeleccionada()
    End Sub
    ''' <summary>
    ''' Alternates between ticking and unticking every record, writing -1 or 0 into the check box
    ''' cell. The counter is set to the total row count or to 0. Because AllowUserToAddRows is off,
    ''' the row count equals the number of records. Nothing happens for a language other than 1 or
    ''' 2.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Select Case My.Settings.Lenguaje
            Case 1
                ' The select or unselect state comes from the button text, so these literals must
                ' match the ones set in FrmImprimir_Load exactly.
                If Button1.Text = "Seleccionar todos los registros" Then
                    For Each reg As DataGridViewRow In DataGridView1.Rows
                        If Not reg.IsNewRow Then
                            reg.Cells(0).Value = -1
                        End If
                    Next
                    lblTotalObjects.Text = DataGridView1.Rows.Count
                    Button1.Text = "Desmarcar todos los registros"
                Else
                    For Each reg As DataGridViewRow In DataGridView1.Rows
                        If Not reg.IsNewRow Then
                            reg.Cells(0).Value = 0
                        End If
                    Next
                    lblTotalObjects.Text = "0"
                    Button1.Text = "Seleccionar todos los registros"
                End If
            Case 2
                ' Same toggle as the Spanish case, driven by the English texts set in
                ' FrmImprimir_Load.
                If Button1.Text = "Select all the records" Then
                    For Each reg As DataGridViewRow In DataGridView1.Rows
                        If Not reg.IsNewRow Then
                            reg.Cells(0).Value = -1
                        End If
                    Next
                    lblTotalObjects.Text = DataGridView1.Rows.Count
                    Button1.Text = "Unselect all the records"
                Else
                    For Each reg As DataGridViewRow In DataGridView1.Rows
                        If Not reg.IsNewRow Then
                            reg.Cells(0).Value = 0
                        End If
                    Next
                    Button1.Text = "Select all the records"
                    lblTotalObjects.Text = "0"
                End If
        End Select
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub
End Class

' Imports rows from the first sheet of an Excel workbook into one of seven tables of the Access
' database at RutaBD, chosen with RadioButton1 to RadioButton7. Clicking a radio button reloads
' DataGridView2 with that table and stores its column count in columnasTablaAccess. Picking a
' workbook through Button4 fills DataGridView1 from the sheet and stores its column count in
' columasExcel. Button3 asks for confirmation and runs the matching Importar routine, which
' refuses to start unless both counts agree. That routine then reads each source row by cell
' position, stops at the first empty, non-positive or existing id, and inserts the rows before
' that point one by one.
Imports System.ComponentModel

Public Class FrmActualizarBD

    ''' <summary>
    ''' Column count of the sheet last loaded into DataGridView1, set in OpenFileDialog1_FileOk; it
    ''' stays 0 until a workbook has been read, and every Importar routine compares it with
    ''' columnasTablaAccess before inserting anything.
    ''' </summary>
    Dim columasExcel As Integer
    ''' <summary>
    ''' Column count of the destination table most recently shown in DataGridView2; each
    ''' Ver...BDNueva routine that reaches its end overwrites it, so it describes whichever table
    ''' was displayed last, not necessarily the one the import will write to if the display was
    ''' skipped.
    ''' </summary>
    Dim columnasTablaAccess As Integer

    ''' <summary>
    ''' Connection shared by the Ver...BDNueva routines; each call replaces it with a new connection
    ''' to RutaBD and closes it at the end, while the Importar routines open their own local
    ''' connections per row.
    ''' </summary>
    Dim DB As OleDb.OleDbConnection
    Dim Dc As New OleDb.OleDbCommand
    Dim Da As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Ds stays bound to DataGridView2 after DB is closed, because a filled DataSet keeps its rows
    ''' in memory; each display call replaces Da and Ds with new instances.
    ''' </summary>
    Dim Ds As New DataSet

    ''' <summary>
    ''' Loads the whole minerals table, ordered by Idmin, into DataGridView2, writes its row count
    ''' to lblTotalObjects2 and records its column count for ImportarMinerales; it runs on form
    ''' load, when RadioButton1 is chosen and at the end of a minerals import, so the grid then
    ''' reflects the table after inserting.
    ''' </summary>
    Private Sub VerMineralesBDNueva()

        DataGridView2.DataSource = Nothing 'para que no muestre las filas previamente seleccionadas

        ' The brackets stay in the DataTable name, so Fill, DataMember and Tables(nombreTabla)
        ' below all use this exact string, brackets included, and must agree with one another.
        Dim nombreTabla As String = "[Coleccion de minerales]"

        Dim sql As String = "SELECT [Coleccion de minerales].* FROM [Coleccion de minerales] ORDER BY [Coleccion de minerales].Idmin"

        ' Connection string for the ACE OLE DB provider, built from the database path held in
        ' RutaBD; the same form is rebuilt in every routine that touches the database.
        Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        ' A failed Open is reported and the grid is left empty.
        Try
            DB = New OleDb.OleDbConnection(connection)
            Dc = New OleDb.OleDbCommand(sql)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Exit Sub
        End Try

        Dc.Connection = DB

        ' The adapter runs the query; because DB is already open, Fill uses it as it is and leaves
        ' it open, so the explicit Close at the end of the routine is what releases it.
        Da = New OleDb.OleDbDataAdapter(sql, DB)
        Ds = New DataSet(nombreTabla)

        Da.Fill(Ds, nombreTabla)

        ' AutoGenerateColumns creates one grid column per table column in table order, and turning
        ' off AllowUserToAddRows keeps this view free of an empty entry row.
        With DataGridView2

            .AutoGenerateColumns = True
            .DataSource = Ds
            .DataMember = nombreTabla
            .AllowUserToAddRows = False
            .RowHeadersVisible = False

            ' Automatic column sizing is switched off so the fixed 50-pixel widths set below for
            ' the first two columns hold; the other columns keep their generated widths.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

            ' Indexing Columns(0) and Columns(1) requires the table to have at least two columns,
            ' which holds for every table this form shows, each being read through the same steps.
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Header text uses a bold copy of DataGridView1's font, so the source and destination
            ' grids share a typeface.
            .ColumnHeadersDefaultCellStyle.Font = New Font(Me.DataGridView1.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).Width = 50
            .Columns(1).Width = 50

            ' Row heights are fitted to the content of the cells currently on screen rather than
            ' to every row of the table.
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

            .BorderStyle = BorderStyle.Fixed3D

            ' Lenguaje 1 gives Spanish text and 2 English; any other value leaves Label2 with
            ' whatever text it already had.
            Select Case My.Settings.Lenguaje
                Case 1
                    Label2.Text = "Número total de elementos:"
                Case 2
                    Label2.Text = "Total Number of registers:"
            End Select
            ' The Integer row count is converted to text on assignment, e.g. 57 rows gives "57";
            ' the import routines later prefix this value with the number of rows they inserted.
            lblTotalObjects2.Text = Ds.Tables(nombreTabla).Rows.Count
            ' This is the count each Importar routine compares with columasExcel; a table of 18
            ' columns only accepts a sheet that also has 18.
            columnasTablaAccess = Ds.Tables(nombreTabla).Columns.Count
        End With
        ' Closing the connection does not empty the grid, since Ds already holds the rows it
        ' displays.
        DB.close
    End Sub

    ''' <summary>
    ''' Displays the table of mineral photos ordered by IdFoto in DataGridView2 in the same way as
    ''' VerMineralesBDNueva; used when RadioButton4 is chosen and by ImportarFotosMinerales to show
    ''' the result.
    ''' </summary>
    Private Sub VerFotosMineralesBDNueva()

        DataGridView2.DataSource = Nothing 'para que no muestre las filas previamente seleccionadas

        Dim nombreTabla As String = "[Fotos de minerales]"

        Dim sql As String = "SELECT [Fotos de minerales].* FROM [Fotos de minerales] ORDER BY [Fotos de minerales].IdFoto"

        Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Try
            DB = New OleDb.OleDbConnection(connection)
            Dc = New OleDb.OleDbCommand(sql)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try

        Dc.Connection = DB

        Da = New OleDb.OleDbDataAdapter(sql, DB)
        ' A new DataSet per call means Ds only ever holds the table just read, so
        ' Tables(nombreTabla) cannot pick up a table from an earlier display.
        Ds = New DataSet(nombreTabla)

        Da.Fill(Ds, nombreTabla)

        With DataGridView2
            .AutoGenerateColumns = True
            .DataSource = Ds
            .DataMember = nombreTabla
            .AllowUserToAddRows = False
            .RowHeadersVisible = False

            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .ColumnHeadersDefaultCellStyle.Font = New Font(Me.DataGridView1.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).Width = 50
            .Columns(1).Width = 50

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

            .BorderStyle = BorderStyle.Fixed3D

            Select Case My.Settings.Lenguaje
                Case 1
                    Label2.Text = "Número total de elementos:"
                Case 2
                    Label2.Text = "Total Number of registers:"
            End Select
            lblTotalObjects2.Text = Ds.Tables(nombreTabla).Rows.Count
            ' ImportarFotosMinerales reads four cells per row (IdFoto, Idminer, path and title),
            ' and this count must equal the sheet's column count before it will run.
            columnasTablaAccess = Ds.Tables(nombreTabla).Columns.Count
        End With
        DB.close
    End Sub


    ''' <summary>
    ''' Displays the localities table ordered by Id in DataGridView2 in the same way as
    ''' VerMineralesBDNueva; used when RadioButton2 is chosen and after a localities import.
    ''' </summary>
    Private Sub VerYacimientosBDNueva()

        DataGridView2.DataSource = Nothing 'para que no muestre las filas previamente seleccionadas

        Dim nombreTabla As String = "[Yacimientos]"

        ' Yacimientos has no spaces, so the SQL needs no brackets here, while nombreTabla keeps
        ' them because it is used as the DataTable name.
        Dim sql As String = "SELECT Yacimientos.* FROM Yacimientos ORDER BY " & "Yacimientos.Id"
        Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Try
            DB = New OleDb.OleDbConnection(connection)
            Dc = New OleDb.OleDbCommand(sql)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try

        Dc.Connection = DB

        Da = New OleDb.OleDbDataAdapter(sql, DB)
        Ds = New DataSet(nombreTabla)

        Da.Fill(Ds, nombreTabla)

        With DataGridView2

            .AutoGenerateColumns = True
            .DataSource = Ds
            .DataMember = nombreTabla
            .AllowUserToAddRows = False
            .RowHeadersVisible = False

            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .ColumnHeadersDefaultCellStyle.Font = New Font(Me.DataGridView1.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).Width = 50
            .Columns(1).Width = 50

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

            .BorderStyle = BorderStyle.Fixed3D

            Select Case My.Settings.Lenguaje
                Case 1
                    Label2.Text = "Número total de elementos:"
                Case 2
                    Label2.Text = "Total Number of registers:"
            End Select
            lblTotalObjects2.Text = Ds.Tables(nombreTabla).Rows.Count
            ' ImportarYacimientos reads twelve cells, 0 to 11, from each source row and compares
            ' this count with the sheet's before starting.
            columnasTablaAccess = Ds.Tables(nombreTabla).Columns.Count
        End With
        DB.close
    End Sub


    ''' <summary>
    ''' Displays the trips table ordered by IdSal in DataGridView2 in the same way as
    ''' VerMineralesBDNueva; used when RadioButton3 is chosen and after a trips import.
    ''' </summary>
    Private Sub VerSalidasBDNueva()

        DataGridView2.DataSource = Nothing 'para que no muestre las filas previamente seleccionadas

        Dim nombreTabla As String = "[Salidas]"

        Dim sql As String = "SELECT Salidas.* FROM Salidas ORDER BY Salidas.IdSal"
        Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Try
            DB = New OleDb.OleDbConnection(connection)
            Dc = New OleDb.OleDbCommand(sql)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try

        Dc.Connection = DB

        Da = New OleDb.OleDbDataAdapter(sql, DB)
        Ds = New DataSet(nombreTabla)

        Da.Fill(Ds, nombreTabla)

        With DataGridView2

            .AutoGenerateColumns = True
            .DataSource = Ds
            .DataMember = nombreTabla
            .AllowUserToAddRows = False
            .RowHeadersVisible = False

            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .ColumnHeadersDefaultCellStyle.Font = New Font(Me.DataGridView1.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).Width = 50
            .Columns(1).Width = 50

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

            .BorderStyle = BorderStyle.Fixed3D

            Select Case My.Settings.Lenguaje
                Case 1
                    Label2.Text = "Número total de elementos:"
                Case 2
                    Label2.Text = "Total Number of registers:"
            End Select
            lblTotalObjects2.Text = Ds.Tables(nombreTabla).Rows.Count
            ' ImportarSalidas reads seven cells, 0 to 6, from each source row, with the date in
            ' cell 1.
            columnasTablaAccess = Ds.Tables(nombreTabla).Columns.Count
        End With
        DB.close
    End Sub

    ''' <summary>
    ''' Displays the bibliography table ordered by Id in DataGridView2 in the same way as
    ''' VerMineralesBDNueva; used when RadioButton7 is chosen and after a bibliography import.
    ''' </summary>
    Private Sub VerBibliografiaBDNueva()

        DataGridView2.DataSource = Nothing 'para que no muestre las filas previamente seleccionadas

        Dim nombreTabla As String = "[Biblio]"

        ' The ORDER BY uses the bare column name Id, which is unambiguous because the query reads
        ' a single table.
        Dim sql As String = "SELECT Biblio.* FROM Biblio ORDER BY Id"

        Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Try
            DB = New OleDb.OleDbConnection(connection)
            Dc = New OleDb.OleDbCommand(sql)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try

        Dc.Connection = DB

        Da = New OleDb.OleDbDataAdapter(sql, DB)
        Ds = New DataSet(nombreTabla)

        Da.Fill(Ds, nombreTabla)

        With DataGridView2

            .AutoGenerateColumns = True
            .DataSource = Ds
            .DataMember = nombreTabla
            .AllowUserToAddRows = False
            .RowHeadersVisible = False

            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .ColumnHeadersDefaultCellStyle.Font = New Font(Me.DataGridView1.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).Width = 50
            .Columns(1).Width = 50

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

            .BorderStyle = BorderStyle.Fixed3D

            Select Case My.Settings.Lenguaje
                Case 1
                    Label2.Text = "Número total de elementos:"
                Case 2
                    Label2.Text = "Total Number of registers:"
            End Select
            lblTotalObjects2.Text = Ds.Tables(nombreTabla).Rows.Count
            ' ImportarBiblio reads three cells per row: Id, Idyac and the Pdf text.
            columnasTablaAccess = Ds.Tables(nombreTabla).Columns.Count
        End With
        DB.close
    End Sub


    ''' <summary>
    ''' Displays the table of locality photos ordered by IdFoto in DataGridView2 in the same way as
    ''' VerMineralesBDNueva; used when RadioButton5 is chosen and after a locality-photo import.
    ''' </summary>
    Private Sub VerFotosYacimientosBDNueva()

        DataGridView2.DataSource = Nothing 'para que no muestre las filas previamente seleccionadas

        Dim nombreTabla As String = "[Fotos de Yacimientos]"

        Dim sql As String = "SELECT [Fotos de Yacimientos].* FROM [Fotos de Yacimientos] ORDER BY [Fotos de Yacimientos].IdFoto"

        Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Try
            DB = New OleDb.OleDbConnection(connection)
            Dc = New OleDb.OleDbCommand(sql)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try

        Dc.Connection = DB

        Da = New OleDb.OleDbDataAdapter(sql, DB)
        Ds = New DataSet(nombreTabla)

        Da.Fill(Ds, nombreTabla)

        With DataGridView2

            .AutoGenerateColumns = True
            .DataSource = Ds
            .DataMember = nombreTabla
            .AllowUserToAddRows = False
            .RowHeadersVisible = False

            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .ColumnHeadersDefaultCellStyle.Font = New Font(Me.DataGridView1.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).Width = 50
            .Columns(1).Width = 50

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

            .BorderStyle = BorderStyle.Fixed3D

            Select Case My.Settings.Lenguaje
                Case 1
                    Label2.Text = "Número total de elementos:"
                Case 2
                    Label2.Text = "Total Number of registers:"
            End Select
            lblTotalObjects2.Text = Ds.Tables(nombreTabla).Rows.Count
            ' ImportarFotosYacimientos reads four cells per row, IdFoto, IdYac, path and notes,
            ' and checks this count against the sheet's first.
            columnasTablaAccess = Ds.Tables(nombreTabla).Columns.Count
        End With
        DB.close
    End Sub

    ''' <summary>
    ''' Displays the table of trip photos ordered by IdFoto in DataGridView2 in the same way as
    ''' VerMineralesBDNueva; used when RadioButton6 is chosen and after a trip-photo import.
    ''' </summary>
    Private Sub VerFotosSalidasBDNueva()

        DataGridView2.DataSource = Nothing 'para que no muestre las filas previamente seleccionadas

        Dim nombreTabla As String = "[Fotos de salidas]"

        Dim sql As String = "SELECT [Fotos de salidas].* FROM [Fotos de salidas] ORDER BY [Fotos de salidas].IdFoto"

        Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Try
            DB = New OleDb.OleDbConnection(connection)
            Dc = New OleDb.OleDbCommand(sql)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try

        Dc.Connection = DB

        Da = New OleDb.OleDbDataAdapter(sql, DB)
        Ds = New DataSet(nombreTabla)

        Da.Fill(Ds, nombreTabla)

        With DataGridView2

            .AutoGenerateColumns = True
            .DataSource = Ds
            .DataMember = nombreTabla
            .AllowUserToAddRows = False
            .RowHeadersVisible = False

            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .ColumnHeadersDefaultCellStyle.Font = New Font(Me.DataGridView1.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).Width = 50
            .Columns(1).Width = 50

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

            .BorderStyle = BorderStyle.Fixed3D

            Select Case My.Settings.Lenguaje
                Case 1
                    Label2.Text = "Número total de elementos:"
                Case 2
                    Label2.Text = "Total Number of registers:"
            End Select
            lblTotalObjects2.Text = Ds.Tables(nombreTabla).Rows.Count
            ' ImportarFotosSalidas reads four cells per row, IdFoto, IdSal, path and notes, and
            ' compares this count with the sheet's.
            columnasTablaAccess = Ds.Tables(nombreTabla).Columns.Count
        End With
        DB.close
    End Sub

    ''' <summary>
    ''' Only prepares and shows the file dialog; the workbook is read in OpenFileDialog1_FileOk,
    ''' which fires only when the user confirms a file, so cancelling leaves DataGridView1 and
    ''' columasExcel as they were.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Filter entry 1 lists .xlsx files and entry 2 .xls files; FileOk picks the provider from
        ' the chosen file's extension, not from the filter in use.
        OpenFileDialog1.Filter = "Excel 2007 (*.xlsx)|*.xlsx|Excel 98-2003 (*.xls)|*.xls"
        OpenFileDialog1.Title = "Seleccionar Archivo Excel"
        ' Clearing FileName keeps the dialog from pre-filling the previously chosen workbook.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the destination table matching the checked radio button, but only when RutaBD is
    ''' non-empty and names an existing file; otherwise DataGridView2 and columnasTablaAccess keep
    ''' their previous contents. The ElseIf chain runs at most one display, testing RadioButton1
    ''' first.
    ''' </summary>
    Private Sub BuscaTablaBDNueva()

        If RutaBD <> "" And My.Computer.FileSystem.FileExists(RutaBD) Then

            If RadioButton1.Checked = True Then 'selecciona TABLA Coleccion de minerales
                VerMineralesBDNueva()
            ElseIf RadioButton2.Checked = True Then 'selecciona TABLA Yacimientos 
                VerYacimientosBDNueva()
            ElseIf RadioButton3.Checked = True Then 'selecciona TABLA Salidas 
                VerSalidasBDNueva()
            ElseIf RadioButton4.Checked = True Then 'selecciona TABLA Fotos de minerales
                VerFotosMineralesBDNueva()
            ElseIf RadioButton5.Checked = True Then 'selecciona TABLA Fotos de Yacimientos
                VerFotosYacimientosBDNueva()
            ElseIf RadioButton6.Checked = True Then 'selecciona TABLA Fotos de salidas
                VerFotosSalidasBDNueva()
            ElseIf RadioButton7.Checked = True Then 'selecciona TABLA Bibliografía
                VerBibliografiaBDNueva()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Click rather than CheckedChanged drives the reload, so every click refreshes the table and
    ''' its column count, even when the button was already checked; the other radio handlers below
    ''' work the same way.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click

        BuscaTablaBDNueva()
    End Sub

    Private Sub RadioButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.Click

        BuscaTablaBDNueva()
    End Sub

    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click

        BuscaTablaBDNueva()
    End Sub

    Private Sub RadioButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.Click

        BuscaTablaBDNueva()
    End Sub

    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        BuscaTablaBDNueva()
    End Sub

    Private Sub RadioButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
        BuscaTablaBDNueva()
    End Sub

    Private Sub RadioButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.Click

        BuscaTablaBDNueva()
    End Sub

    ''' <summary>
    ''' Inserts each source row of DataGridView1 into [Coleccion de minerales], mapping cells 0 to
    ''' 17 to its fields. The run stops at the first row whose IdMin is empty, not above zero or
    ''' already in the table; rows inserted before that stay. A row whose insert fails is reported
    ''' and skipped. Reaching the grid's last row ends the run, showing the refreshed table and
    ''' "imported / total".
    ''' </summary>
    Private Sub ImportarMinerales()

        Me.Cursor = Cursors.WaitCursor

        'estableceMos el formato de nuestras fechas
        Dim formatoUsa As System.Globalization.CultureInfo = _
        System.Globalization.CultureInfo.CreateSpecificCulture("en-US")

        ' Both counts come from the last loads of the two grids: a sheet of 18 columns against a
        ' table of 18 passes, while 17 against 18 stops before any row is touched.
        If columasExcel <> columnasTablaAccess Then
            Me.Cursor = Cursors.Default
            MsgBox("¡Error! El número de columnas del Fichero Excel no coincide con el número de columnas de la tabla elegida!. ¡NO SE IMPORTARÁ NINGÚN REGISTRO!", MsgBoxStyle.Information, "Error")

            Exit Sub
        End If

        Dim sql As String
        Dim idRegistro As Long
        ' Counts successful inserts only; rows whose insert fails and rows after a stop are not
        ' included.
        Dim importados As Long = 0

        ' Declared once outside the loop; every one of these is reassigned on each pass before the
        ' INSERT is built, so no value leaks from one row to the next.
        Dim Mineral As String, Variedad As String, Min_asociado As String, Yacimiento As String, Pais As String, Fecha As String, Precio As Long, Dimensiones As String, Cristal As String, Peso As Integer, Info As String, ValorT As Integer, FechaT As String, Tasador As String, Notas As String, Bloqueado As Boolean, LocTipo As Boolean

        ' Rows are visited in grid order, which is the order the provider returned them from the
        ' sheet.
        For Each row As DataGridViewRow In DataGridView1.Rows

            ' The last grid row is never imported: reaching it shows the result and leaves the
            ' method. With 4 grid rows, rows 0 to 2 are processed and row 3 ends the run. Because
            ' of this exit, the code after the loop runs only when the grid has no rows.
            If row.Index = DataGridView1.Rows.Count - 1 Then

                Me.Cursor = Cursors.Default
                ' The table is reloaded first so lblTotalObjects2 holds the new total, which the
                ' lines below then prefix with the imported count.
                VerMineralesBDNueva()

                lblTotalObjects2.Refresh()
                Select Case My.Settings.Lenguaje
                    Case 1
                        Label2.Text = "Número de elementos importados:"
                    Case 2
                        Label2.Text = "Number of imported registers:"
                End Select

                ' Example: 3 rows inserted into a table that now has 120 rows shows "3 / 120".
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text
                Exit Sub
            End If

            ' FormattedValue is the cell's displayed text, so a DBNull cell, which displays as
            ' empty, counts as missing; an empty Id stops the whole import instead of skipping
            ' just this row.
            If String.IsNullOrEmpty(row.Cells(0).FormattedValue.ToString()) Then
                MsgBox("¡Error! se ha identificado un Id nulo!. El Número identificativo del ejemplar no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                VerMineralesBDNueva()

                lblTotalObjects2.Refresh()
                Label2.Text = "Número de elementos importados:"
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                ' Cells map to table columns by position, not by header: cell 0 is IdMin, up to
                ' cell 17 for LocTipo, in the order of the table.
                idRegistro = CType(row.Cells(0).Value, Long)
            End If

            ' Each text field follows the same rule: an empty cell becomes "", and "" later means
            ' the column is left out of the INSERT.
            If String.IsNullOrEmpty(row.Cells(1).FormattedValue.ToString()) Then
                Mineral = ""
            Else
                ' CType to String of a numeric cell gives its text form, so a number read into
                ' this field, e.g. 12, is kept as "12".
                Mineral = CType(row.Cells(1).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(2).FormattedValue.ToString()) Then
                Variedad = ""
            Else
                Variedad = CType(row.Cells(2).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(3).FormattedValue.ToString()) Then
                Min_asociado = ""
            Else
                Min_asociado = CType(row.Cells(3).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(4).FormattedValue.ToString()) Then
                Yacimiento = ""
            Else
                Yacimiento = CType(row.Cells(4).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(5).FormattedValue.ToString()) Then
                Pais = ""
            Else
                Pais = CType(row.Cells(5).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(6).FormattedValue.ToString()) Then
                ' Nothing, not "", marks a missing date; the INSERT tests IsNot Nothing, so an
                ' empty cell leaves Fecha out of the statement entirely.
                Fecha = Nothing
            Else
                ' CDate takes a Date value as it is and parses text according to the current
                ' culture, so a date held as text is read in the machine's regional day/month
                ' order.
                Dim Fecha2 As Date = CDate(row.Cells(6).Value)
                ' The "d" pattern of en-US gives month/day/year without padding, e.g. 25 March
                ' 2021 becomes "3/25/2021", the order Access reads inside a #...# date literal.
                Fecha = Fecha2.ToString("d", formatoUsa)
            End If

            If String.IsNullOrEmpty(row.Cells(7).FormattedValue.ToString()) Then
                ' A missing price becomes 0, and 0 later counts as no price, so the column is left
                ' out and takes the table's default.
                Precio = 0
            Else
                ' Conversion to Long rounds halves to even, so 7.5 becomes 8 and 6.5 becomes 6;
                ' text that is not a number raises InvalidCastException.
                Precio = CType(row.Cells(7).Value, Long)
            End If

            If String.IsNullOrEmpty(row.Cells(8).FormattedValue.ToString()) Then
                Dimensiones = ""
            Else
                Dimensiones = CType(row.Cells(8).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(9).FormattedValue.ToString()) Then
                Cristal = ""
            Else
                Cristal = CType(row.Cells(9).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(10).FormattedValue.ToString()) Then
                Peso = 0
            Else
                ' Peso is an Integer, so values above 2,147,483,647 overflow and raise an
                ' exception, while Precio, a Long, has a much wider range.
                Peso = CType(row.Cells(10).Value, Integer)
            End If

            ' An empty cell is an unlocked record. Concatenated below, the flag gives True or
            ' False, which Access SQL takes as literals.
            If String.IsNullOrEmpty(row.Cells(11).FormattedValue.ToString()) Then
                Bloqueado = False
            Else
                ' Conversion to Boolean accepts Boolean values, numbers (0 is False, anything else
                ' True) and the texts "True" or "False".
                Bloqueado = CType(row.Cells(11).Value, Boolean)
            End If

            ' Info comes from cell 13 and Notas from cell 12, so these two blocks read the cells
            ' in reverse order; what matters is the cell index, not the order of the blocks.
            If String.IsNullOrEmpty(row.Cells(13).FormattedValue.ToString()) Then
                Info = ""
            Else
                Info = CType(row.Cells(13).Value, String)
            End If
            If String.IsNullOrEmpty(row.Cells(12).FormattedValue.ToString()) Then
                Notas = ""
            Else
                Notas = CType(row.Cells(12).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(14).FormattedValue.ToString()) Then
                ValorT = 0
            Else
                ValorT = CType(row.Cells(14).Value, Integer)
            End If

            If String.IsNullOrEmpty(row.Cells(15).FormattedValue.ToString()) Then
                ' Same date handling as Fecha, applied to cell 15; an empty cell leaves FechaT as
                ' Nothing and out of the INSERT.
                FechaT = Nothing
            Else
                Dim Fecha2t As Date = CDate(row.Cells(15).Value)
                FechaT = Fecha2t.ToString("d", formatoUsa)
            End If

            If String.IsNullOrEmpty(row.Cells(16).FormattedValue.ToString()) Then
                Tasador = ""
            Else
                Tasador = CType(row.Cells(16).Value, String)
            End If

            ' Like Bloqueado, an empty cell is False.
            If String.IsNullOrEmpty(row.Cells(17).FormattedValue.ToString()) Then
                LocTipo = False
            Else
                LocTipo = CType(row.Cells(17).Value, Boolean)
            End If

            ' Catches ids that converted to zero or a negative number, e.g. a cell holding 0 or
            ' -3; unlike the empty-id branch, this exit does not redisplay the table or the count.
            If idRegistro <= 0 Then
                MsgBox("¡Error! se ha identificado un Id nulo!. ¡El Número identificativo del ejemplar no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                ' Each row opens its own connection and closes it in the Finally below, so no
                ' connection stays open across rows and there is no transaction: a later stop
                ' leaves earlier inserts in place.
                Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
                Dim oConnection = New System.Data.OleDb.OleDbConnection(connection)

                oConnection.Open()

                ' idRegistro is a Long, so concatenating it yields digits only, e.g. 12 gives
                ' "...IdMin =12".
                Dim oDataAdapter As New OleDb.OleDbDataAdapter("select * from [Coleccion de minerales] where [Coleccion de minerales].IdMin =" & idRegistro, oConnection)
                Dim oDataSet As New DataSet("check")
                oDataAdapter.Fill(oDataSet, "check")
                ' Any existing row with this IdMin stops the whole import instead of skipping the
                ' row, so the rows after a duplicate are not imported either.
                If oDataSet.Tables("check").Rows.Count <> 0 Then
                    MsgBox("¡El número identificativo Id" & idRegistro & " del ejemplar, YA EXISTE!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                    ' The connection is closed by hand here because this exit lies outside the Try
                    ' whose Finally closes it.
                    oConnection.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' añade
                sql = ""
                ' The column list starts with IdMin and the value list with the literal id, so
                ' each optional field appends "name, " and "value, ", and the fixed Bloqueado,
                ' LocTipo tail closes both lists.
                Dim sql0 As String = "INSERT INTO [Coleccion de minerales] ( IdMin, "
                Dim sql2 As String = idRegistro & ", "
                ' parametros holds the string values in the order their ? markers are appended;
                ' OLE DB binds ? markers by position, so this list must stay in step with sql2.
                Dim parametros As New List(Of String)

                ' An empty text field is left out altogether, so the table applies its default
                ' instead of storing an empty string.
                If Mineral <> "" Then
                    sql0 = sql0 & "Mineral, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Mineral)
                End If

                If Variedad <> "" Then
                    sql0 = sql0 & "Variedad, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Variedad)
                End If

                If Min_asociado <> "" Then
                    sql0 = sql0 & "Min_asociado, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Min_asociado)
                End If

                If Yacimiento <> "" Then
                    sql0 = sql0 & "Yacimiento, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Yacimiento)
                End If

                If Pais <> "" Then
                    sql0 = sql0 & "Pais, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Pais)
                End If

                ' Dates are written as #...# literals rather than parameters, so they add nothing
                ' to parametros and do not shift the positions of the ? markers.
                If Fecha IsNot Nothing Then
                    sql0 = sql0 & "Fecha, "
                    sql2 = sql2 & "#" & Fecha & "#, "
                End If

                ' Numbers are concatenated as literals in plain digits, e.g. Precio 30 adds "30, "
                ' to the value list and no parameter.
                If Precio <> 0 Then
                    sql0 = sql0 & "Precio, "
                    sql2 = sql2 & Precio & ", "
                End If

                If Dimensiones <> "" Then
                    sql0 = sql0 & "Dimensiones, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Dimensiones)
                End If

                If Cristal <> "" Then
                    sql0 = sql0 & "Cristal, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Cristal)
                End If

                If Peso <> 0 Then
                    sql0 = sql0 & "Peso, "
                    sql2 = sql2 & Peso & ", "
                End If

                ' Notas is placed before Info in the statement; column order here only has to
                ' agree between sql0, sql2 and parametros, not with the cell order.
                If Notas <> "" Then
                    sql0 = sql0 & "Notas, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Notas)
                End If

                If Info <> "" Then
                    sql0 = sql0 & "Info, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Info)
                End If

                If ValorT <> 0 Then
                    sql0 = sql0 & "ValorT, "
                    sql2 = sql2 & ValorT & ", "
                End If

                If FechaT IsNot Nothing Then
                    sql0 = sql0 & "FechaT, "
                    sql2 = sql2 & "#" & FechaT & "#, "
                End If

                ' Comparing a String with Nothing in VB treats Nothing as "", so this test behaves
                ' like the <> "" tests on the other text fields.
                If Tasador <> Nothing Then
                    sql0 = sql0 & "Tasador, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Tasador)
                End If

                ' Bloqueado and LocTipo are always written and close both lists, which is why
                ' they have no trailing comma.
                sql0 = sql0 & "Bloqueado, LocTipo"
                sql2 = sql2 & Bloqueado & ", " & LocTipo

                ' Example: IdMin 12, Mineral "Cuarzo", Precio 30, Bloqueado False, LocTipo True
                ' and everything else empty give INSERT INTO [Coleccion de minerales] ( IdMin,
                ' Mineral, Precio, Bloqueado, LocTipo ) VALUES (12, ?, 30, False, True), with
                ' "Cuarzo" as the only parameter.
                sql = sql0 & " ) VALUES (" & sql2 & ")"

                Dim comando As Data.OleDb.OleDbCommand

                Try
                    comando = New Data.OleDb.OleDbCommand(sql, oConnection)
                    For Each valor As String In parametros
                        ' Names such as @p0 and @p1 only label the parameters; with OLE DB they
                        ' fill the ? markers in the order they are added.
                        comando.Parameters.AddWithValue("@p" & comando.Parameters.Count, valor)
                    Next
                    comando.ExecuteNonQuery() 'graba el nuevo registro
                    ' Only a successful ExecuteNonQuery is counted; a failure goes to the Catch,
                    ' is reported, and the loop moves on to the next row.
                    importados = importados + 1

                Catch ex As Exception
                    ' The message carries the provider's own error text, and import then continues
                    ' with the next row.
                    MessageBox.Show("Error al grabar el registro..." + ex.Message, "Insertar nuevo ejemplar")

                Finally
                    ' Se asegura que se lleguen a cerrar las conexiones
                    oConnection.Close()
                End Try

            End If

        Next

        ' Runs only when the loop ends without meeting the last-row branch, which means
        ' DataGridView1 had no rows at all.
        VerMineralesBDNueva()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Inserts each source row into Yacimientos, with Id from cell 0 and eleven text fields from
    ''' cells 1 to 11. The stop rules match ImportarMinerales: an empty, non-positive or existing Id
    ''' ends the run, and earlier inserts remain. Rows whose insert fails are reported and skipped,
    ''' and the last grid row ends the run with "imported / total".
    ''' </summary>
    Private Sub ImportarYacimientos()

        Me.Cursor = Cursors.WaitCursor

        ' The sheet must have exactly as many columns as the table last shown, which after
        ' choosing RadioButton2 is Yacimientos.
        If columasExcel <> columnasTablaAccess Then
            Me.Cursor = Cursors.Default
            MsgBox("¡Error! El número de columnas del Fichero Excel no coincide con el número de columnas de la tabla elegida!. ¡NO SE IMPORTARÁ NINGÚN REGISTRO!", MsgBoxStyle.Information, "Error")

            Exit Sub
        End If

        Dim sql As String
        Dim idRegistro As Long
        Dim importados As Long = 0

        ' All fields but the Id are text, so every value other than the Id travels as a parameter.
        Dim Yacimiento As String, Mina As String, Localidad As String, Municipio As String, Provincia As String, Region As String, Pais As String, Mineralogia As String, Notas As String, Coordenadas As String, Link As String

        For Each row As DataGridViewRow In DataGridView1.Rows


            ' Same end condition as the other imports: the last grid row is never inserted and
            ' triggers the summary.
            If row.Index = DataGridView1.Rows.Count - 1 Then

                Me.Cursor = Cursors.Default
                VerYacimientosBDNueva()

                lblTotalObjects2.Refresh()
                Select Case My.Settings.Lenguaje
                    Case 1
                        Label2.Text = "Número de elementos importados:"
                    Case 2
                        Label2.Text = "Number of imported registers:"
                End Select
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text

                Exit Sub
            End If

            ' An empty Id cell stops the import after redisplaying the table, so the count shown
            ' covers the rows inserted so far.
            If String.IsNullOrEmpty(row.Cells(0).FormattedValue.ToString()) Then
                MsgBox("¡Error! se ha identificado un Id nulo!. ¡El Número identificativo del yacimiento no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")
                VerYacimientosBDNueva()

                lblTotalObjects2.Refresh()
                Label2.Text = "Número de elementos importados:"
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                idRegistro = CType(row.Cells(0).Value, Long)
            End If

            ' Cells 1 to 11 are read in table order: Yacimiento, Mina, Localidad, Municipio,
            ' Provincia, Region, Pais, Mineralogia, Notas, Coordenadas and Link.
            If String.IsNullOrEmpty(row.Cells(1).FormattedValue.ToString()) Then
                Yacimiento = ""
            Else
                Yacimiento = CType(row.Cells(1).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(2).FormattedValue.ToString()) Then
                Mina = ""
            Else
                Mina = CType(row.Cells(2).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(3).FormattedValue.ToString()) Then
                Localidad = ""
            Else
                Localidad = CType(row.Cells(3).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(4).FormattedValue.ToString()) Then
                Municipio = ""
            Else
                Municipio = CType(row.Cells(4).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(5).FormattedValue.ToString()) Then
                Provincia = ""
            Else
                Provincia = CType(row.Cells(5).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(6).FormattedValue.ToString()) Then
                Region = ""
            Else
                Region = CType(row.Cells(6).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(7).FormattedValue.ToString()) Then
                Pais = ""
            Else
                Pais = CType(row.Cells(7).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(8).FormattedValue.ToString()) Then
                Mineralogia = ""
            Else
                Mineralogia = CType(row.Cells(8).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(9).FormattedValue.ToString()) Then
                Notas = ""
            Else
                Notas = CType(row.Cells(9).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(10).FormattedValue.ToString()) Then
                ' Coordenadas and Link use Nothing for an empty cell; the later <> "" tests treat
                ' Nothing as "", so both are skipped in the same way as empty strings.
                Coordenadas = Nothing
            Else
                Coordenadas = CType(row.Cells(10).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(11).FormattedValue.ToString()) Then
                Link = Nothing
            Else
                Link = CType(row.Cells(11).Value, String)
            End If


            ' A zero or negative Id stops the run here without redisplaying the table.
            If idRegistro <= 0 Then
                MsgBox("¡Error! se ha identificado un Id nulo!.¡El Número identificativo del yacimiento no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                ' One connection per row, closed either by the duplicate exit or by the Finally
                ' after the insert.
                Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
                Dim oConnection = New System.Data.OleDb.OleDbConnection(connection)

                oConnection.Open()

                ' The duplicate check looks up Yacimientos.Id; the nested parentheses are the
                ' style Access writes and do not change the condition.
                Dim oDataAdapter As New OleDb.OleDbDataAdapter("SELECT Yacimientos.* FROM Yacimientos WHERE (((Yacimientos.Id)=" & idRegistro & "))", oConnection)
                Dim oDataSet As New DataSet("check")
                oDataAdapter.Fill(oDataSet, "check")
                If oDataSet.Tables("check").Rows.Count <> 0 Then
                    MsgBox("¡El número identificativo Id" & idRegistro & " del yacimiento, YA EXISTE!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                    oConnection.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' añade
                sql = ""
                ' Here Id goes last, so both lists start empty, and the final "Id" and id value
                ' take the place after the trailing comma of the last optional field.
                Dim sql0 As String = "INSERT INTO [Yacimientos] ( "
                Dim sql2 As String = ""
                Dim parametros As New List(Of String)

                If Yacimiento <> "" Then
                    sql0 = sql0 & "Yacimiento, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Yacimiento)
                End If
                If Mina <> "" Then
                    sql0 = sql0 & "Mina, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Mina)
                End If
                If Localidad <> "" Then
                    sql0 = sql0 & "Localidad, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Localidad)
                End If
                If Municipio <> "" Then
                    sql0 = sql0 & "Municipio, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Municipio)
                End If
                If Provincia <> "" Then
                    sql0 = sql0 & "Provincia, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Provincia)
                End If
                If Region <> "" Then
                    sql0 = sql0 & "Region, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Region)
                End If
                If Pais <> "" Then
                    sql0 = sql0 & "Pais, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Pais)
                End If
                If Mineralogia <> "" Then
                    sql0 = sql0 & "Mineralogia, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Mineralogia)
                End If
                If Notas <> "" Then
                    sql0 = sql0 & "Notas, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Notas)
                End If
                If Coordenadas <> "" Then
                    sql0 = sql0 & "Coordenadas, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Coordenadas)
                End If
                If Link <> "" Then
                    sql0 = sql0 & "Link, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Link)
                End If

                ' Because Id is always appended, the statement stays valid even when every text
                ' field is empty: INSERT INTO [Yacimientos] ( Id ) VALUES (5).
                sql0 = sql0 & "Id"
                sql2 = sql2 & idRegistro

                ' Example: Yacimiento "Mina A", Pais "Chile" and Id 5 give INSERT INTO
                ' [Yacimientos] ( Yacimiento, Pais, Id ) VALUES (?, ?, 5), with the two names
                ' bound in that order.
                sql = sql0 & " ) VALUES (" & sql2 & ")"


                Dim comando As Data.OleDb.OleDbCommand

                Try
                    comando = New Data.OleDb.OleDbCommand(sql, oConnection)
                    For Each valor As String In parametros
                        ' Parameters are added in the order their ? markers were written, which is
                        ' what positional binding requires.
                        comando.Parameters.AddWithValue("@p" & comando.Parameters.Count, valor)
                    Next
                    comando.ExecuteNonQuery() 'graba el nuevo registro
                    importados = importados + 1

                    ' The label shows the running count while the import proceeds; the last-row
                    ' branch later replaces it with "imported / total".
                    lblTotalObjects2.Refresh()
                    lblTotalObjects2.Text = importados
                Catch ex As Exception
                    MessageBox.Show("Error al grabar el registro..." + ex.Message, "Insertar nuevo Yacimiento")

                Finally
                    ' Se asegura que se lleguen a cerrar las conexiones
                    oConnection.Close()
                End Try

            End If
        Next

        ' Reached only when DataGridView1 has no rows, since otherwise the last-row branch leaves
        ' the method first.
        VerYacimientosBDNueva()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Inserts each source row into Salidas, with IdSal from cell 0, a date from cell 1 and five
    ''' text fields from cells 2 to 6. The stop rules are those of the other imports, and the date
    ''' is written as an en-US #...# literal like the mineral dates.
    ''' </summary>
    Private Sub ImportarSalidas()
        Me.Cursor = Cursors.WaitCursor

        'estableceMos el formato de nuestras fechas
        Dim formatoUsa As System.Globalization.CultureInfo = _
        System.Globalization.CultureInfo.CreateSpecificCulture("en-US")

        ' The sheet's column count must equal the table's, which after choosing RadioButton3 is
        ' that of Salidas.
        If columasExcel <> columnasTablaAccess Then
            Me.Cursor = Cursors.Default
            MsgBox("¡Error! El número de columnas del Fichero Excel no coincide con el número de columnas de la tabla elegida!. ¡NO SE IMPORTARÁ NINGÚN REGISTRO!", MsgBoxStyle.Information, "Error")

            Exit Sub
        End If

        Dim sql As String
        Dim idRegistro As Long
        Dim importados As Long = 0

        ' Fecha is a String holding the formatted date or Nothing, not a Date, because it is
        ' spliced into the SQL text.
        Dim Fecha As String, Salida As String, Companeros As String, Minerales As String, Notas1 As String, Notas2 As String


        For Each row As DataGridViewRow In DataGridView1.Rows


            If row.Index = DataGridView1.Rows.Count - 1 Then

                Me.Cursor = Cursors.Default
                VerSalidasBDNueva()

                lblTotalObjects2.Refresh()
                Select Case My.Settings.Lenguaje
                    Case 1
                        Label2.Text = "Número de elementos importados:"
                    Case 2
                        Label2.Text = "Number of imported registers:"
                End Select
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text

                Exit Sub
            End If

            If String.IsNullOrEmpty(row.Cells(0).FormattedValue.ToString()) Then
                MsgBox("¡Error! se ha identificado un Id nulo!. El Número identificativo de la salida no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")
                VerSalidasBDNueva()

                lblTotalObjects2.Refresh()
                Label2.Text = "Número de elementos importados:"
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                idRegistro = CType(row.Cells(0).Value, Long)
            End If


            ' The text cells 2 to 6 are read before the date in cell 1; the reading order does not
            ' matter since each field has its own fixed cell.
            If String.IsNullOrEmpty(row.Cells(2).FormattedValue.ToString()) Then
                Salida = ""

            Else
                Salida = CType(row.Cells(2).Value, String)

            End If

            If String.IsNullOrEmpty(row.Cells(3).FormattedValue.ToString()) Then
                Companeros = ""

            Else
                Companeros = CType(row.Cells(3).Value, String)

            End If

            If String.IsNullOrEmpty(row.Cells(4).FormattedValue.ToString()) Then
                Minerales = ""

            Else
                Minerales = CType(row.Cells(4).Value, String)

            End If

            If String.IsNullOrEmpty(row.Cells(5).FormattedValue.ToString()) Then
                Notas1 = ""

            Else
                Notas1 = CType(row.Cells(5).Value, String)

            End If

            If String.IsNullOrEmpty(row.Cells(6).FormattedValue.ToString()) Then
                Notas2 = ""

            Else
                Notas2 = CType(row.Cells(6).Value, String)

            End If


            ' An empty date cell leaves Fecha as Nothing, so the Fecha column is left out of the
            ' INSERT.
            If String.IsNullOrEmpty(row.Cells(1).FormattedValue.ToString()) Then
                Fecha = Nothing
            Else
                Dim Fecha2 As Date = CDate(row.Cells(1).Value)
                ' With en-US "d", 7 January 2022 becomes "1/7/2022", read by Access as month 1,
                ' day 7.
                Fecha = Fecha2.ToString("d", formatoUsa)
            End If


            ' Catches an IdSal that converted to zero or a negative value and stops without
            ' redisplaying the table.
            If idRegistro <= 0 Then
                MsgBox("¡El Número identificativo de la salida no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
                Dim oConnection = New System.Data.OleDb.OleDbConnection(connection)

                oConnection.Open()

                ' Any existing row with this IdSal stops the import; rows inserted earlier stay.
                Dim oDataAdapter As New OleDb.OleDbDataAdapter("select * from [Salidas] where [Salidas].IdSal =" & idRegistro, oConnection)
                Dim oDataSet As New DataSet("check")
                oDataAdapter.Fill(oDataSet, "check")
                If oDataSet.Tables("check").Rows.Count <> 0 Then
                    MsgBox("¡El número identificativo IdSal" & idRegistro & " de la salida, YA EXISTE. ¡NO SE IMPORTARÁN MÁS REGISTROS!!", MsgBoxStyle.Information, "Error")
                    oConnection.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' añade
                sql = ""
                ' As with Yacimientos, the lists start empty and IdSal closes them.
                Dim sql0 As String = "INSERT INTO [Salidas] ( "
                Dim sql2 As String = ""
                Dim parametros As New List(Of String)

                ' The date, when present, comes first as a #M/d/yyyy# literal and adds no
                ' parameter.
                If Fecha IsNot Nothing Then
                    sql0 = sql0 & "Fecha, "
                    sql2 = sql2 & "#" & Fecha & "#, "
                End If
                If Salida <> "" Then
                    sql0 = sql0 & "Salida, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Salida)
                End If

                If Companeros <> "" Then
                    ' The column is named Compañeros, with ñ, while the variable holding its value
                    ' is Companeros.
                    sql0 = sql0 & "Compañeros, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Companeros)
                End If

                If Minerales <> "" Then
                    sql0 = sql0 & "Minerales, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Minerales)
                End If

                If Notas1 <> "" Then
                    ' Column names containing spaces need square brackets in Access SQL.
                    sql0 = sql0 & "[Notas 1], "
                    sql2 = sql2 & "?, "
                    parametros.Add(Notas1)
                End If
                If Notas2 <> "" Then
                    sql0 = sql0 & "[Notas 2], "
                    sql2 = sql2 & "?, "
                    parametros.Add(Notas2)
                End If

                sql0 = sql0 & "IdSal"
                sql2 = sql2 & idRegistro

                ' Example: date 3/25/2021, Salida "Sierra" and IdSal 8 give INSERT INTO [Salidas]
                ' ( Fecha, Salida, IdSal ) VALUES (#3/25/2021#, ?, 8).
                sql = sql0 & " ) VALUES (" & sql2 & ")"

                Dim comando As Data.OleDb.OleDbCommand

                Try
                    comando = New Data.OleDb.OleDbCommand(sql, oConnection)
                    For Each valor As String In parametros
                        comando.Parameters.AddWithValue("@p" & comando.Parameters.Count, valor)
                    Next
                    comando.ExecuteNonQuery() 'graba el nuevo registro
                    importados = importados + 1


                    lblTotalObjects2.Refresh()
                    lblTotalObjects2.Text = importados
                Catch ex As Exception
                    MessageBox.Show("Error al grabar el registro..." + ex.Message, "Insertar nueva salida")

                Finally
                    ' Se asegura que se lleguen a cerrar las conexiones
                    oConnection.Close()
                End Try

            End If
        Next

        ' Reached only for an empty source grid, since any row leads to the last-row exit first.
        VerSalidasBDNueva()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Inserts each source row into Biblio, with Id from cell 0, Idyac from cell 1 and Pdf from
    ''' cell 2. The same stop rules apply: an empty, non-positive or existing Id ends the run, and
    ''' rows already inserted remain.
    ''' </summary>
    Private Sub ImportarBiblio()

        Me.Cursor = Cursors.WaitCursor

        If columasExcel <> columnasTablaAccess Then
            Me.Cursor = Cursors.Default
            MsgBox("¡Error! El número de columnas del Fichero Excel no coincide con el número de columnas de la tabla elegida!. ¡NO SE IMPORTARÁ NINGÚN REGISTRO!", MsgBoxStyle.Information, "Error")

            Exit Sub
        End If

        Dim sql As String
        Dim idRegistro As Long
        Dim importados As Long = 0

        ' Idyac is numeric and written as a literal; only Pdf travels as a parameter.
        Dim idYac As Long, Pdf As String

        For Each row As DataGridViewRow In DataGridView1.Rows


            If row.Index = DataGridView1.Rows.Count - 1 Then

                Me.Cursor = Cursors.Default
                VerBibliografiaBDNueva()
                lblTotalObjects2.Refresh()
                Select Case My.Settings.Lenguaje
                    Case 1
                        Label2.Text = "Número de elementos importados:"
                    Case 2
                        Label2.Text = "Number of imported registers:"
                End Select
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text
                Exit Sub
            End If

            If String.IsNullOrEmpty(row.Cells(0).FormattedValue.ToString()) Then
                MsgBox("¡Error! se ha identificado un Id nulo!. El Número identificativo del pdf no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")
                VerBibliografiaBDNueva()
                lblTotalObjects2.Refresh()
                Label2.Text = "Número de elementos importados:"
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                idRegistro = CType(row.Cells(0).Value, Long)
            End If

            ' An empty Idyac becomes 0, and 0 leaves the column out of the insert.
            If String.IsNullOrEmpty(row.Cells(1).FormattedValue.ToString()) Then
                idYac = 0
            Else
                idYac = CType(row.Cells(1).Value, Long)
            End If

            If String.IsNullOrEmpty(row.Cells(2).FormattedValue.ToString()) Then
                Pdf = ""
            Else
                Pdf = CType(row.Cells(2).Value, String)
            End If

            If idRegistro <= 0 Then
                MsgBox("¡Error! se ha identificado un Id nulo!. ¡El Número identificativo del pdf no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
                Dim oConnection = New System.Data.OleDb.OleDbConnection(connection)

                oConnection.Open()

                ' The duplicate check is by Biblio.Id, the same value that is inserted.
                Dim oDataAdapter As New OleDb.OleDbDataAdapter("select * from [Biblio] where [Biblio].Id =" & idRegistro, oConnection)
                Dim oDataSet As New DataSet("check")
                oDataAdapter.Fill(oDataSet, "check")
                If oDataSet.Tables("check").Rows.Count <> 0 Then
                    MsgBox("¡El número identificativo Id" & idRegistro & " del pdf, YA EXISTE!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                    oConnection.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' añade
                sql = ""
                Dim sql0 As String = "INSERT INTO [Biblio] ( "
                Dim sql2 As String = ""
                Dim parametros As New List(Of String)


                ' A zero Idyac is treated as absent, so the table default applies to that column.
                If idYac <> 0 Then
                    sql0 = sql0 & "Idyac, "
                    sql2 = sql2 & idYac & ", "
                End If
                If Pdf <> "" Then
                    sql0 = sql0 & "Pdf, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Pdf)
                End If

                ' Id is always written last and closes both lists.
                sql0 = sql0 & "Id"
                sql2 = sql2 & idRegistro

                ' Example: Id 9, Idyac 4 and Pdf "guia.pdf" give INSERT INTO [Biblio] ( Idyac,
                ' Pdf, Id ) VALUES (4, ?, 9).
                sql = sql0 & " ) VALUES (" & sql2 & ")"


                Dim comando As Data.OleDb.OleDbCommand

                Try
                    comando = New Data.OleDb.OleDbCommand(sql, oConnection)
                    For Each valor As String In parametros
                        comando.Parameters.AddWithValue("@p" & comando.Parameters.Count, valor)
                    Next
                    comando.ExecuteNonQuery() 'graba el nuevo registro
                    importados = importados + 1

                    lblTotalObjects2.Refresh()
                    lblTotalObjects2.Text = importados
                Catch ex As Exception
                    MessageBox.Show("Error al grabar el registro..." + ex.Message, "Insertar nuevo Pdf")

                Finally
                    ' Se asegura que se lleguen a cerrar las conexiones
                    oConnection.Close()
                End Try

            End If
        Next

        ' Reached only when the source grid has no rows.
        VerBibliografiaBDNueva()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Inserts each source row into [Fotos de minerales], with IdFoto from cell 0, Idminer from
    ''' cell 1, the path from cell 2 and a title from cell 3. The stop rules match the other
    ''' imports, and Idminer is always written, even when its cell is empty.
    ''' </summary>
    Private Sub ImportarFotosMinerales()

        Me.Cursor = Cursors.WaitCursor

        If columasExcel <> columnasTablaAccess Then
            Me.Cursor = Cursors.Default
            MsgBox("¡Error! El número de columnas del Fichero Excel no coincide con el número de columnas de la tabla elegida!. ¡NO SE IMPORTARÁ NINGÚN REGISTRO!", MsgBoxStyle.Information, "Error")

            Exit Sub
        End If


        Dim sql As String
        Dim idRegistro As Long
        Dim importados As Long = 0
        ' Numeric link to the mineral record, written as a literal at the end of the INSERT.
        Dim idminer As Long

        Dim Ruta As String, Titulo As String


        For Each row As DataGridViewRow In DataGridView1.Rows


            If row.Index = DataGridView1.Rows.Count - 1 Then

                Me.Cursor = Cursors.Default
                VerFotosMineralesBDNueva()
                lblTotalObjects2.Refresh()
                Select Case My.Settings.Lenguaje
                    Case 1
                        Label2.Text = "Número de elementos importados:"
                    Case 2
                        Label2.Text = "Number of imported registers:"
                End Select
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text
                Exit Sub
            End If

            If String.IsNullOrEmpty(row.Cells(0).FormattedValue.ToString()) Then
                MsgBox("¡Error! se ha identificado un Id nulo!. El Número identificativo de la foto no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")
                VerFotosMineralesBDNueva()

                lblTotalObjects2.Refresh()
                Label2.Text = "Número de elementos importados:"
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                idRegistro = CType(row.Cells(0).Value, Long)
            End If

            If String.IsNullOrEmpty(row.Cells(1).FormattedValue.ToString()) Then
                ' An empty Idminer becomes 0 and, unlike Idyac in ImportarBiblio, is still
                ' written, because Idminer always closes the insert.
                idminer = 0
            Else
                idminer = CType(row.Cells(1).Value, Long)
            End If


            If String.IsNullOrEmpty(row.Cells(2).FormattedValue.ToString()) Then
                Ruta = ""
            Else
                Ruta = CType(row.Cells(2).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(3).FormattedValue.ToString()) Then
                Titulo = ""
            Else
                Titulo = CType(row.Cells(3).Value, String)
            End If

            If idRegistro <= 0 Then
                MsgBox("¡Error! se ha identificado un Id nulo!¡El Número identificativo de la foto del mineral no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
                Dim oConnection = New System.Data.OleDb.OleDbConnection(connection)

                oConnection.Open()

                ' The duplicate check is by IdFoto; an existing photo id stops the whole import.
                Dim oDataAdapter As New OleDb.OleDbDataAdapter("Select * from [Fotos de minerales] where [Fotos de minerales].IdFoto =" & idRegistro, oConnection)
                Dim oDataSet As New DataSet("check")
                oDataAdapter.Fill(oDataSet, "check")
                If oDataSet.Tables("check").Rows.Count <> 0 Then
                    MsgBox("¡El número identificativo Id" & idRegistro & " de la foto del mineral, YA EXISTE!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                    oConnection.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' añade
                sql = ""
                Dim sql0 As String = "INSERT INTO [Fotos de minerales] ( "
                Dim sql2 As String = ""
                Dim parametros As New List(Of String)

                ' idRegistro is above zero at this point, so this test always passes and IdFoto is
                ' always the first column.
                If idRegistro <> 0 Then
                    sql0 = sql0 & "IdFoto, "
                    sql2 = sql2 & idRegistro & ", "
                End If

                If Ruta <> "" Then
                    sql0 = sql0 & "Foto, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Ruta)
                End If

                If Titulo <> "" Then
                    ' The title from cell 3 is stored in the Observaciones column.
                    sql0 = sql0 & "Observaciones, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Titulo)
                End If

                ' Idminer closes both lists, so no trailing comma is left behind by the optional
                ' fields.
                sql0 = sql0 & "Idminer"
                sql2 = sql2 & idminer

                ' Example: IdFoto 30, path "m30.jpg", no title and Idminer 12 give INSERT INTO
                ' [Fotos de minerales] ( IdFoto, Foto, Idminer ) VALUES (30, ?, 12).
                sql = sql0 & " ) VALUES (" & sql2 & ")"


                Dim comando As Data.OleDb.OleDbCommand

                Try
                    comando = New Data.OleDb.OleDbCommand(sql, oConnection)
                    For Each valor As String In parametros
                        comando.Parameters.AddWithValue("@p" & comando.Parameters.Count, valor)
                    Next
                    comando.ExecuteNonQuery() 'graba el nuevo registro
                    importados = importados + 1

                Catch ex As Exception
                    MessageBox.Show("Error al grabar el registro..." + ex.Message, "Insertar nueva foto de mineral")

                Finally
                    ' Se asegura que se lleguen a cerrar las conexiones
                    oConnection.Close()
                End Try

            End If
        Next
        ' Runs only for an empty source grid; the label then shows the plain count, replacing the
        ' total that the display routine just wrote.
        VerFotosMineralesBDNueva()
        lblTotalObjects2.Refresh()
        lblTotalObjects2.Text = importados
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Inserts each source row into [Fotos de Yacimientos], with IdFoto from cell 0, IdYac from
    ''' cell 1, the path from cell 2 and notes from cell 3. The stop rules match the other imports,
    ''' and IdYac is always written, as 0 when its cell is empty.
    ''' </summary>
    Private Sub ImportarFotosYacimientos()

        Me.Cursor = Cursors.WaitCursor

        If columasExcel <> columnasTablaAccess Then
            Me.Cursor = Cursors.Default
            MsgBox("¡Error! El número de columnas del Fichero Excel no coincide con el número de columnas de la tabla elegida!. ¡NO SE IMPORTARÁ NINGÚN REGISTRO!", MsgBoxStyle.Information, "Error")

            Exit Sub
        End If

        Dim sql As String
        Dim idRegistro As Long
        Dim importados As Long = 0
        ' Numeric link to the locality, written as a literal at the end of the INSERT.
        Dim Idyac As Long

        Dim Ruta As String, Titulo As String

        For Each row As DataGridViewRow In DataGridView1.Rows

            If row.Index = DataGridView1.Rows.Count - 1 Then


                Me.Cursor = Cursors.Default
                VerFotosYacimientosBDNueva()
                lblTotalObjects2.Refresh()
                Select Case My.Settings.Lenguaje
                    Case 1
                        Label2.Text = "Número de elementos importados:"
                    Case 2
                        Label2.Text = "Number of imported registers:"
                End Select
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text

                Exit Sub
            End If

            If String.IsNullOrEmpty(row.Cells(0).FormattedValue.ToString()) Then
                MsgBox("¡Error! se ha identificado un Id nulo!. El Número identificativo de la foto no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")
                VerFotosYacimientosBDNueva()

                lblTotalObjects2.Refresh()
                Label2.Text = "Número de elementos importados:"
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                idRegistro = CType(row.Cells(0).Value, Long)
            End If

            ' An empty IdYac becomes 0, which is still written because IdYac closes the statement.
            If String.IsNullOrEmpty(row.Cells(1).FormattedValue.ToString()) Then
                Idyac = 0
            Else
                Idyac = CType(row.Cells(1).Value, Long)
            End If


            If String.IsNullOrEmpty(row.Cells(2).FormattedValue.ToString()) Then
                Ruta = ""
            Else
                Ruta = CType(row.Cells(2).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(3).FormattedValue.ToString()) Then
                Titulo = ""
            Else
                Titulo = CType(row.Cells(3).Value, String)
            End If

            If idRegistro <= 0 Then
                MsgBox("¡Error! se ha identificado un Id nulo!. ¡El Número identificativo de la foto del yacimiento no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
                Dim oConnection = New System.Data.OleDb.OleDbConnection(connection)

                oConnection.Open()

                Dim oDataAdapter As New OleDb.OleDbDataAdapter("select * from [Fotos de Yacimientos] where [Fotos de Yacimientos].IdFoto =" & idRegistro, oConnection)
                Dim oDataSet As New DataSet("check")
                oDataAdapter.Fill(oDataSet, "check")
                If oDataSet.Tables("check").Rows.Count <> 0 Then
                    MsgBox("¡El número identificativo Id" & idRegistro & " de la foto del yacimiento, YA EXISTE!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                    oConnection.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' añade
                sql = ""
                Dim sql0 As String = "INSERT INTO [Fotos de Yacimientos] ( "
                Dim sql2 As String = ""
                Dim parametros As New List(Of String)

                ' idRegistro is above zero here, so IdFoto is always included first.
                If idRegistro <> 0 Then
                    sql0 = sql0 & "IdFoto, "
                    sql2 = sql2 & idRegistro & ", "
                End If

                If Ruta <> "" Then
                    sql0 = sql0 & "Foto, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Ruta)
                End If

                If Titulo <> "" Then
                    ' The title cell is stored in the Notas column for locality photos.
                    sql0 = sql0 & "Notas, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Titulo)
                End If

                ' IdYac closes both lists and is written even when it is 0.
                sql0 = sql0 & "IdYac"
                sql2 = sql2 & Idyac

                ' Example: IdFoto 4, path "y4.jpg", notes "vista" and IdYac 5 give INSERT INTO
                ' [Fotos de Yacimientos] ( IdFoto, Foto, Notas, IdYac ) VALUES (4, ?, ?, 5).
                sql = sql0 & " ) VALUES (" & sql2 & ")"


                Dim comando As Data.OleDb.OleDbCommand

                Try
                    comando = New Data.OleDb.OleDbCommand(sql, oConnection)
                    For Each valor As String In parametros
                        comando.Parameters.AddWithValue("@p" & comando.Parameters.Count, valor)
                    Next
                    comando.ExecuteNonQuery() 'graba el nuevo registro
                    importados = importados + 1

                Catch ex As Exception
                    MessageBox.Show("Error al grabar el registro..." + ex.Message, "Insertar nueva foto de yacimiento")

                Finally
                    ' Se asegura que se lleguen a cerrar las conexiones
                    oConnection.Close()
                End Try


            End If
        Next
        ' Runs only for an empty source grid, leaving the plain imported count in the label.
        VerFotosYacimientosBDNueva()
        lblTotalObjects2.Refresh()
        lblTotalObjects2.Text = importados
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Inserts each source row into [Fotos de salidas], with IdFoto from cell 0, IdSal from cell 1,
    ''' the path from cell 2 and notes from cell 3. The stop rules match the other imports, and
    ''' IdSal is always written, as 0 when its cell is empty.
    ''' </summary>
    Private Sub ImportarFotosSalidas()

        Me.Cursor = Cursors.WaitCursor

        If columasExcel <> columnasTablaAccess Then
            Me.Cursor = Cursors.Default
            MsgBox("¡Error! El número de columnas del Fichero Excel no coincide con el número de columnas de la tabla elegida!. ¡NO SE IMPORTARÁ NINGÚN REGISTRO!", MsgBoxStyle.Information, "Error")

            Exit Sub
        End If


        Dim sql As String
        Dim idRegistro As Long
        Dim importados As Long = 0
        ' Numeric link to the trip, written as a literal at the end of the INSERT.
        Dim idSal As Long

        Dim Ruta As String, Titulo As String


        For Each row As DataGridViewRow In DataGridView1.Rows

            If row.Index = DataGridView1.Rows.Count - 1 Then

                Me.Cursor = Cursors.Default
                VerFotosSalidasBDNueva()

                lblTotalObjects2.Refresh()
                Select Case My.Settings.Lenguaje
                    Case 1
                        Label2.Text = "Número de elementos importados:"
                    Case 2
                        Label2.Text = "Number of imported registers:"
                End Select
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text
                Exit Sub
            End If

            If String.IsNullOrEmpty(row.Cells(0).FormattedValue.ToString()) Then
                MsgBox("¡Error! se ha identificado un Id nulo!. El Número identificativo de la foto no puede ser vacío!. ¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")
                VerFotosSalidasBDNueva()

                lblTotalObjects2.Refresh()
                Label2.Text = "Número de elementos importados:"
                lblTotalObjects2.Text = importados & " / " & lblTotalObjects2.Text
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                idRegistro = CType(row.Cells(0).Value, Long)
            End If

            ' An empty IdSal becomes 0 and is still written, since IdSal closes the statement.
            If String.IsNullOrEmpty(row.Cells(1).FormattedValue.ToString()) Then
                idSal = 0
            Else
                idSal = CType(row.Cells(1).Value, Long)
            End If


            If String.IsNullOrEmpty(row.Cells(2).FormattedValue.ToString()) Then
                Ruta = ""
            Else
                Ruta = CType(row.Cells(2).Value, String)
            End If

            If String.IsNullOrEmpty(row.Cells(3).FormattedValue.ToString()) Then
                Titulo = ""
            Else
                Titulo = CType(row.Cells(3).Value, String)
            End If

            If idRegistro <= 0 Then
                MsgBox("¡Error! se ha identificado un Id nulo!. ¡El Número identificativo de la foto de la salida no puede ser vacío!.¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
                Dim oConnection = New System.Data.OleDb.OleDbConnection(connection)

                oConnection.Open()

                Dim oDataAdapter As New OleDb.OleDbDataAdapter("select * from [Fotos de salidas] where [Fotos de salidas].IdFoto =" & idRegistro, oConnection)
                Dim oDataSet As New DataSet("check")
                oDataAdapter.Fill(oDataSet, "check")
                If oDataSet.Tables("check").Rows.Count <> 0 Then
                    MsgBox("¡El número identificativo Id" & idRegistro & " de la foto de la salida, YA EXISTE!.¡NO SE IMPORTARÁN MÁS REGISTROS!", MsgBoxStyle.Information, "Error")

                    oConnection.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' añade
                sql = ""
                Dim sql0 As String = "INSERT INTO [Fotos de salidas] ( "
                Dim sql2 As String = ""
                Dim parametros As New List(Of String)

                ' idRegistro is above zero here, so IdFoto is always the first column.
                If idRegistro <> 0 Then
                    sql0 = sql0 & "IdFoto, "
                    sql2 = sql2 & idRegistro & ", "
                End If

                If Ruta <> "" Then
                    sql0 = sql0 & "Foto, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Ruta)
                End If

                If Titulo <> "" Then
                    ' The title cell is stored in the Notas column for trip photos.
                    sql0 = sql0 & "Notas, "
                    sql2 = sql2 & "?, "
                    parametros.Add(Titulo)
                End If

                ' IdSal closes both lists and is written even when it is 0.
                sql0 = sql0 & "IdSal"
                sql2 = sql2 & idSal

                ' Example: IdFoto 2, path "s2.jpg", no notes and IdSal 8 give INSERT INTO [Fotos
                ' de salidas] ( IdFoto, Foto, IdSal ) VALUES (2, ?, 8).
                sql = sql0 & " ) VALUES (" & sql2 & ")"


                Dim comando As Data.OleDb.OleDbCommand

                Try
                    comando = New Data.OleDb.OleDbCommand(sql, oConnection)
                    For Each valor As String In parametros
                        comando.Parameters.AddWithValue("@p" & comando.Parameters.Count, valor)
                    Next
                    comando.ExecuteNonQuery() 'graba el nuevo registro
                    importados = importados + 1

                    ' Shows the running count; the last-row branch later replaces it with
                    ' "imported / total".
                    lblTotalObjects2.Text = importados

                Catch ex As Exception
                    MessageBox.Show("Error al grabar el registro..." + ex.Message, "Insertar nueva foto de salida")

                Finally
                    ' Se asegura que se lleguen a cerrar las conexiones
                    oConnection.Close()
                End Try

            End If
        Next
        ' Reached only when the source grid has no rows.
        VerFotosSalidasBDNueva()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Confirms and then runs the import for the checked radio button, provided the database at
    ''' RutaBD exists; the column-count check and all row handling happen inside the chosen Importar
    ''' routine.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If My.Computer.FileSystem.FileExists(RutaBD) Then
            ' Answering No leaves the method before the source grid is cleared, so the loaded
            ' sheet stays available for another try.
            If MessageBox.Show("¿Desea importar estos registros?", "Importar datos", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

            ' The ElseIf chain runs one import at most, testing RadioButton1 first, so the checked
            ' button decides both the destination table and the cell mapping.
            If RadioButton1.Checked = True Then 'Actualiza TABLA Coleccion de minerales
                ImportarMinerales()
            ElseIf RadioButton2.Checked = True Then 'Actualiza TABLA Yacimientos 
                ImportarYacimientos()
            ElseIf RadioButton3.Checked = True Then 'Actualiza TABLA Salidas 
                ImportarSalidas()
            ElseIf RadioButton4.Checked = True Then 'Actualiza TABLA Fotos de minerales
                ImportarFotosMinerales()
            ElseIf RadioButton5.Checked = True Then 'Actualiza TABLA Fotos de Yacimientos
                ImportarFotosYacimientos()
            ElseIf RadioButton6.Checked = True Then 'Actualiza TABLA Fotos de salidas
                ImportarFotosSalidas()
            ElseIf RadioButton7.Checked = True Then 'Actualiza TABLA Bibliografia
                ImportarBiblio()
            End If
        Else
            ' When the destination is missing, TextBD5, the workbook path stored by FileOk, is
            ' also checked, so both problems can be reported together; the source check runs only
            ' in this branch.
            If TextBD5.Text = "" Or Not (My.Computer.FileSystem.FileExists(TextBD5.Text)) Then
                MessageBox.Show("El archivo de la base de datos de origen no existe!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            If Not (My.Computer.FileSystem.FileExists(RutaBD)) Then
                MessageBox.Show("El archivo de la base de datos de destino no existe!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        ' Runs after any import or error message, but not after a No answer, and removes the
        ' source grid's columns so the imported sheet is no longer shown.
        DataGridView1.Columns.Clear()
        DataGridView1.ClearSelection()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies the window colour and interface language, shows RutaBD and displays the minerals
    ''' table, so columnasTablaAccess has a value before the first import.
    ''' </summary>
    Private Sub FrmActualizarBD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If TrueColorVentana Then
            ' CInt converts ColorVentana to the Integer that Color.FromArgb(Integer) reads as a
            ' packed ARGB value.
            Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        End If

        ' 1 is Spanish and 2 English; any other value keeps the texts set in the designer.
        Select Case My.Settings.Lenguaje
            Case 1
                'Castellano

                Me.Text = "Importar datos"
                Label3.Text = "Archivo Excel:"

                Label4.Text = "* El fichero Excel debe tener el mismo número de campos que la tabla inferior:"

                Label1.Text = "Base de datos AgMiner Pro"
                lblNumberObjects.Text = "Número de elementos"
                Button3.Text = "Importar"
                Button2.Text = "Salir"

                RadioButton1.Text = "Datos Minerales"
                RadioButton2.Text = "Datos Yacimientos"
                RadioButton3.Text = "Datos Salidas"
                RadioButton7.Text = "Bibliografía"
                RadioButton4.Text = "Fotos de Minerales"
                RadioButton5.Text = "Fotos de Yacimientos"
                RadioButton6.Text = "Fotos de Salidas"

            Case 2
                'Inglés

                Me.Text = "Import data"
                Label3.Text = "Excel file:"

                Label1.Text = "AgMiner Pro database"
                lblNumberObjects.Text = "Number of registers"
                Button3.Text = "Import"
                Button2.Text = "Exit"

                RadioButton1.Text = "Mineral data"
                RadioButton2.Text = "Localities data"
                RadioButton3.Text = "Trips data"
                RadioButton7.Text = "Bibliography"
                RadioButton4.Text = "Mineral photos"
                RadioButton5.Text = "Localities photos"
                RadioButton6.Text = "Trips photos"

                Label4.Text = "* The Excel file must have the same number of fields as the table below:"

        End Select

        ' Shows the destination database path; every display and import routine reads RutaBD
        ' itself, not this text box.
        TextBoxBDNueva.Text = RutaBD

        ' Loads the minerals table directly, whichever radio button is checked at startup.
        VerMineralesBDNueva()
    End Sub

    ''' <summary>
    ''' Reads the first table the Excel provider lists for the chosen workbook into DataGridView1
    ''' and stores its column count in columasExcel for the import check. Two connections are used:
    ''' the first only reads the schema to find the sheet name, and the second runs SELECT * on that
    ''' sheet.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim strFilePath As String = OpenFileDialog1.FileName

        ' GetExtension keeps the leading dot, e.g. "C:\datos\lista.xlsx" gives ".xlsx", which is
        ' what the Select Case below compares.
        Dim ext As String = System.IO.Path.GetExtension(strFilePath)

        ' HDR=YES, used only when RadioButton1 is checked, makes the provider take the first sheet
        ' row as column names; with HDR=NO that row is returned as data and the columns get
        ' generic names, so a header row in the sheet becomes the first source row.
        Dim hdr = If(RadioButton1.Checked, "YES", "NO")

        Dim stCon As String

        ' Jet 4.0 opens .xls files and ACE 12.0 opens .xlsx files; {0} takes the path and {1} the
        ' HDR value.
        Const strCon07 As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source={0};Extended Properties='Excel 8.0;HDR={1}'"
        Const strCon12 As String = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source={0};Extended Properties='Excel 8.0;HDR={1}'"

        ' TextBD5 keeps the workbook path, which Button3_Click checks when reporting a missing
        ' source file.
        TextBD5.Text = strFilePath

        stCon = String.Empty

        ' Only the exact lower-case extensions match; with any other, stCon stays empty and
        ' opening the connection raises an exception.
        Select Case ext
            Case ".xls"
                stCon = String.Format(strCon07, strFilePath, hdr)
            Case ".xlsx"
                stCon = String.Format(strCon12, strFilePath, hdr)
        End Select
        Dim SheetName As String
        ' This first connection is opened only to read the schema and is disposed by Using even if
        ' the schema call raises.
        Using con As New OleDb.OleDbConnection(stCon)
            Using cmd As New OleDb.OleDbCommand()
                cmd.Connection = con
                con.Open()
                ' Rows(0) is the first entry of the provider's table list, so with several sheets
                ' the one read is whichever the provider lists first; a workbook exposing no
                ' tables makes Rows(0) raise.
                SheetName = con.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, Nothing).Rows(0)("TABLE_NAME").ToString()
                con.Close()
            End Using
        End Using

        ' Unbinding clears the previous sheet from the grid before the new one is read.
        DataGridView1.DataSource = Nothing

        ' The second connection reads the data; all three objects are disposed by the nested Using
        ' blocks.
        Using con As New OleDb.OleDbConnection(stCon)
            Using cmd As New OleDb.OleDbCommand()
                Using oda As New OleDb.OleDbDataAdapter()
                    Dim dt As New DataTable()
                    ' The sheet name is wrapped in brackets because sheet names may contain
                    ' spaces.
                    cmd.CommandText = "SELECT * From [" & SheetName & "]"
                    cmd.Connection = con
                    con.Open()
                    oda.SelectCommand = cmd
                    oda.Fill(dt)
                    con.Close()
                    DataGridView1.DataSource = dt
                    ' Counts data rows only; with HDR=YES the header row is not among them.
                    lblTotalObjects.Text = dt.Rows.Count
                    ' This column count is what every Importar routine compares with the
                    ' destination table's count before inserting.
                    columasExcel = dt.Columns.Count
                End Using
            End Using
        End Using

    End Sub
End Class

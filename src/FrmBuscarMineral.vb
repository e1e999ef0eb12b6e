''' <summary>
''' Searches the mineral collection in the Access database at RutaBD and shows the matches in
''' DataGridView1. On load, the form fills the country combo with the distinct countries, loads the
''' whole table through ConectaMDB and sets the texts for the chosen language. Ticking a filter box,
''' or typing in one of the text filters or the number box, makes FiltrarMineral build a SQL string
''' from the ticked boxes, refill the grid and keep that string in SQLBusqueda. The number filter
''' CheckBoxN clears and disables the field filters while it is on. Button1 hands the last query to
''' SQLFiltroMinerales and has FrmMinerales apply it through FiltraMDB before closing.
''' </summary>
Public Class FrmBuscarMineral

    ''' <summary>
    ''' DB, Dc, Da and Ds serve only ConectaMDB, which replaces each of them on every call.
    ''' FiltrarMineral and the Load handler declare locals of their own, and their local Ds and Da
    ''' hide these fields.
    ''' </summary>
    Dim DB As OleDb.OleDbConnection
    Dim Dc As OleDb.OleDbCommand = New OleDb.OleDbCommand
    Dim Da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
    Dim Ds As DataSet = New DataSet
    ' The query of the last search. Only Aplicar hands it to SQLFiltroMinerales.
    Dim SQLBusqueda As String

    ''' <summary>
    ''' Rebuilds the grid from the checked filters and stores the query in SQLBusqueda. The
    ''' CheckedChanged, CheckStateChanged and TextChanged handlers call it, so it runs on every
    ''' keystroke and tick.
    ''' </summary>
    Private Sub FiltrarMineral()

        ' These locals are rebuilt on each call, so every refresh starts from a fresh DataSet
        ' instead of adding rows to the previous one.
        Dim Com As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim Ada As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
        Dim Ds As DataSet = New DataSet
        Dim Sql As String ' variable para almacenar la consulta sql
        Dim HayCondicion As Boolean = False
        Dim NombreTabla As String = "[Coleccion de minerales]"
        ' conectar con la base de datos acces


        Dim fecha1, fecha2 As Date

        ' Access reads a #...# date literal as month/day/year, so dates are written with the en-US
        ' short format whatever the user's culture is.
        Dim usa = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")

        ' Each refresh opens its own connection, and the Finally block closes it whether the query
        ' succeeds or fails.
        Dim Cadena As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Dim Conexion As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(Cadena)

        Try
            Conexion.Open()

            ' With no box ticked, CheckBloqueados included, the whole table is shown, ordered by
            ' IdMin in the direction given by the shared OrdenDES flag.
            If CheckBoxN.Checked = False And CheckBoxMineral.Checked = False And CheckBloqueados.Checked = False And CheckBoxVariedad.Checked = False And CheckBoxYacimiento.Checked = False And CheckBoxPais.Checked = False And CheckBoxFecha.Checked = False Then
                If OrdenDES = True Then ' mostramos los minerales ordenados de forma decreciente
                    Sql = "Select * from " & NombreTabla & " ORDER BY [Coleccion de minerales].IdMin DESC"
                Else
                    Sql = "Select * from " & NombreTabla & " ORDER BY [Coleccion de minerales].IdMin ASC" ' Ascendente
                End If

            ElseIf CheckBoxN.Checked = True Then
                ' The number search wins over every other filter, including unprotected records.
                ' TextNum_KeyPress only lets digits and control keys into TextNum, and an empty box
                ' is number 0, which no record has.
                Sql = "SELECT [Coleccion de minerales].* FROM [Coleccion de minerales] WHERE ((([Coleccion de minerales].IdMin)=" & Val(TextNum.Text) & "))"

            Else
                ' This branch is reached only when CheckBoxN is off and at least one other box is
                ' ticked. Each of those boxes adds a condition, so the WHERE( ... ) is never
                ' empty. For example, Mineral "Cuarzo" plus País "Brasil" gives
                ' WHERE(((...[Mineral]) Like '%Cuarzo%') And ((...[Pais]) Like '%Brasil%')).
                Sql = "Select [Coleccion de minerales].* FROM [Coleccion de minerales] WHERE("

                If CheckBoxMineral.Checked = True Then
                    ' Each single quote is doubled so that it stays inside the SQL literal, so a'b
                    ' becomes '%a''b%'. An empty box gives Like '%%', which matches every non-null
                    ' value but still drops the rows whose field is null.
                    Sql = Sql & "(([Coleccion de minerales].[Mineral]) Like '%" & TextMineral.Text.Replace("'", "''") & "%')"
                    ' HayCondicion records that a condition is already written, so every later one
                    ' is joined with And.
                    HayCondicion = True
                End If

                If CheckBoxVariedad.Checked = True Then
                    If HayCondicion = True Then
                        Sql = Sql & " And (([Coleccion de minerales].[Variedad]) Like '%" & TextVariedad.Text.Replace("'", "''") & "%')"
                    Else
                        Sql = Sql & " (([Coleccion de minerales].[Variedad]) Like '%" & TextVariedad.Text.Replace("'", "''") & "%')"
                        HayCondicion = True
                    End If
                End If

                If CheckBoxYacimiento.Checked = True Then
                    If HayCondicion = True Then
                        Sql = Sql & " And (([Coleccion de minerales].[Yacimiento]) Like '%" & TextBoxYac.Text.Replace("'", "''") & "%')"
                    Else
                        Sql = Sql & " (([Coleccion de minerales].[Yacimiento]) Like '%" & TextBoxYac.Text.Replace("'", "''") & "%')"
                        HayCondicion = True
                    End If
                End If

                If CheckBoxPais.Checked = True Then
                    If HayCondicion = True Then
                        Sql = Sql & " And (([Coleccion de minerales].[Pais]) Like '%" & ComboBoxPais.Text.Replace("'", "''") & "%')"
                    Else
                        Sql = Sql & " (([Coleccion de minerales].[Pais]) Like '%" & ComboBoxPais.Text.Replace("'", "''") & "%')"
                        HayCondicion = True
                    End If
                End If

                ' Ticking CheckBloqueados keeps only the rows whose Bloqueado field is False, so
                ' blocked records are hidden.
                If CheckBloqueados.Checked = True Then
                    If HayCondicion = True Then
                        Sql = Sql & " And (([Coleccion de minerales].[Bloqueado]) = False)"
                    Else
                        Sql = Sql & " (([Coleccion de minerales].[Bloqueado]) = False)"
                        HayCondicion = True
                    End If
                End If


                If CheckBoxFecha.Checked = True Then

                    ' A blank masked box holds "  /  /", not "": only a complete box counts as
                    ' given, and only a given date is converted, with the current culture.
                    If TextFechainf.MaskCompleted Then fecha1 = TextFechainf.Text
                    ' Converting a complete but impossible date throws, and the Catch below
                    ' reports it, leaving the grid as it was.
                    If TextFechasup.MaskCompleted Then fecha2 = TextFechasup.Text

                    ' With both boxes complete the range is inclusive at both ends, and with only
                    ' the upper box complete there is a <= bound. In every other case the
                    ' lower-bound form is written.
                    If HayCondicion = True Then
                        If TextFechasup.MaskCompleted And TextFechainf.MaskCompleted Then
                            ' In a day-first culture, a box typed as dd/mm/yyyy comes out in the
                            ' literal as m/d/yyyy because of the en-US "d" format.
                            Sql = Sql & " And (([Coleccion de minerales].[Fecha])>= #" & fecha1.ToString("d", usa) & "# And ([Coleccion de minerales].Fecha)<=#" & fecha2.ToString("d", usa) & "#)"
                        ElseIf TextFechasup.MaskCompleted Then
                            Sql = Sql & " And (([Coleccion de minerales].[Fecha])<= #" & fecha2.ToString("d", usa) & "#)"
                        Else
                            Sql = Sql & " And (([Coleccion de minerales].[Fecha])>= #" & fecha1.ToString("d", usa) & "#)"
                        End If

                    Else
                        If TextFechasup.MaskCompleted And TextFechainf.MaskCompleted Then
                            Sql = Sql & " (([Coleccion de minerales].[Fecha])>= #" & fecha1.ToString("d", usa) & "# And ([Coleccion de minerales].Fecha)<=#" & fecha2.ToString("d", usa) & "#)"
                        ElseIf TextFechasup.MaskCompleted Then
                            Sql = Sql & " (([Coleccion de minerales].[Fecha])<= #" & fecha2.ToString("d", usa) & "#)"
                        Else
                            Sql = Sql & " (([Coleccion de minerales].[Fecha])>= #" & fecha1.ToString("d", usa) & "#)"
                        End If


                    End If

                End If

                ' Closes the parenthesis that was opened right after WHERE.
                Sql = Sql & ")"

                If OrdenDES = True Then ' mostramos los minerales ordenados de forma decreciente
                    Sql = Sql & " ORDER BY [Coleccion de minerales].IdMin DESC"
                Else
                    Sql = Sql & " ORDER BY [Coleccion de minerales].IdMin ASC" ' Ascendente
                End If

            End If

            ' Holds the exact query shown in the grid.
            SQLBusqueda = Sql
            Com.Connection = Conexion
            Ada = New OleDb.OleDbDataAdapter(Sql, Conexion)
            Ds = New DataSet(NombreTabla)
            ' The table is named with the bracketed NombreTabla text, and DataMember below must
            ' use that same string to find it.
            Ada.Fill(Ds, NombreTabla)


            ' AutoGenerateColumns rebuilds the columns on each rebind, so the widths and
            ' alignments are set again after every fill. The column indexes up to 16 need at least
            ' 17 columns in the table; with fewer, the Catch reports the exception.
            With DataGridView1
                .AutoGenerateColumns = True
                .DataSource = Ds
                .DataMember = NombreTabla
                .AllowUserToAddRows = False         ' sin posibilidad de a#adir filas
                .RowHeadersVisible = False          ' sin cabecera de filas
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None ' columnas con el ancho que queremos
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
                .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
                .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
                .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
                .ColumnHeadersDefaultCellStyle.Font = New Font(DataGridView1.Font, FontStyle.Bold)
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter 'centra la cabecera
                .Columns(0).Width = 50
                .Columns(4).Width = 300
                .Columns(6).Width = 100
                .Columns(14).Width = 100
                .Columns(15).Width = 100
                .Columns(16).Width = 100


                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders ' filas a su contenido
                .BorderStyle = BorderStyle.Fixed3D  ' caja tipo relieve
                .EditMode = DataGridViewEditMode.EditOnEnter ' modo de edicion
            End With

            ' After a successful fill, the label shows how many rows match the current filter.
            lblTotalObjects.Text = Ds.Tables(NombreTabla).Rows.Count


        Catch ex As Exception
            ' A failure before the SQLBusqueda assignment leaves that field holding the previous
            ' query, or Nothing if no query has run yet.
            MessageBox.Show("Error al hacer la consulta..." & ex.Message, "Filtrar")
        Finally
            Conexion.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Reruns the query on demand, for example after editing the date boxes, which none of the
    ''' shown TextChanged handlers watch.
    ''' </summary>
    Private Sub ButtonFiltro_Click(sender As Object, e As EventArgs) Handles ButtonFiltro.Click

        FiltrarMineral()

    End Sub

    Private Sub ButtonCancel2_Click(sender As Object, e As EventArgs) Handles ButtonCancel2.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' For a CheckBox, CheckedChanged fires before CheckStateChanged, so the text box is already
    ''' shown when the refresh runs. Clearing CheckBoxN here fires its own handlers, which re-enable
    ''' the field boxes and refresh the grid.
    ''' </summary>
    Private Sub CheckBoxMineral_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxMineral.CheckedChanged
        If CheckBoxMineral.Checked = True Then
            TextMineral.Visible = True ' desplegamos la caja de texto

            CheckBoxN.Checked = False
        Else
            TextMineral.Visible = False ' ocultamos la caja de texto

        End If
    End Sub

    Private Sub CheckBoxMineral_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBoxMineral.CheckStateChanged
        FiltrarMineral()
    End Sub

    ''' <summary>
    ''' Unchecking refreshes the grid here, and the CheckStateChanged handler for this box refreshes
    ''' it again.
    ''' </summary>
    Private Sub CheckBoxVariedad_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxVariedad.CheckedChanged
        If CheckBoxVariedad.Checked = True Then
            TextVariedad.Visible = True ' desplegamos la caja de texto
            CheckBoxN.Checked = False
        Else
            TextVariedad.Visible = False ' ocultamos la caja de texto
            FiltrarMineral()
        End If


    End Sub

    Private Sub CheckBoxYacimiento_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxYacimiento.CheckedChanged
        If CheckBoxYacimiento.Checked = True Then
            TextBoxYac.Visible = True ' desplegamos la caja de texto
            CheckBoxN.Checked = False
        Else
            TextBoxYac.Visible = False ' ocultamos la caja de texto
            FiltrarMineral()
        End If


    End Sub

    Private Sub CheckBoxPais_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxPais.CheckedChanged
        If CheckBoxPais.Checked = True Then
            ComboBoxPais.Visible = True ' desplegamos la caja de texto
            CheckBoxN.Checked = False
        Else
            ComboBoxPais.Visible = False ' ocultamos la caja de texto
            FiltrarMineral()
        End If
    End Sub

    ''' <summary>
    ''' The three date controls are shown and hidden together. Their contents are kept while hidden
    ''' but are ignored because the box is unticked.
    ''' </summary>
    Private Sub CheckBoxFecha_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxFecha.CheckedChanged
        If CheckBoxFecha.Checked = True Then
            TextFechasup.Visible = True ' desplegamos la caja de texto
            Label5.Visible = True
            TextFechainf.Visible = True
            CheckBoxN.Checked = False
        Else
            TextFechasup.Visible = False  ' ocultamos la caja de texto
            Label5.Visible = False
            TextFechainf.Visible = False
            FiltrarMineral()
        End If
    End Sub

    ''' <summary>
    ''' Each keystroke runs a full query against the database, because FiltrarMineral opens a
    ''' connection and refills the grid on every call.
    ''' </summary>
    Private Sub TextMineral_TextChanged(sender As Object, e As EventArgs) Handles TextMineral.TextChanged
        FiltrarMineral()
    End Sub

    Private Sub TextVariedad_TextChanged(sender As Object, e As EventArgs) Handles TextVariedad.TextChanged
        FiltrarMineral()
    End Sub

    Private Sub TextBoxYac_TextChanged(sender As Object, e As EventArgs) Handles TextBoxYac.TextChanged
        FiltrarMineral()
    End Sub

    Private Sub ComboBoxPais_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxPais.TextChanged
        FiltrarMineral()
    End Sub

    ''' <summary>
    ''' FiltrarMineral runs first so that SQLBusqueda matches the controls as they are now. Only
    ''' then is the query handed on and FrmMinerales told to show, tick and apply its filter.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        FiltrarMineral()
        SQLFiltroMinerales = SQLBusqueda
        FrmMinerales.CheckBoxFilter.Visible = True
        FrmMinerales.CheckBoxFilter.Checked = True
        FrmMinerales.FiltraMDB()
        Me.Close()


    End Sub

    ''' <summary>
    ''' Loads the unfiltered table into the grid with the same layout that FiltrarMineral uses, and
    ''' keeps the connection, command, adapter and DataSet in the form's fields.
    ''' </summary>
    Private Sub ConectaMDB()

        Dim Sql As String ' variable para almacenar la consulta sql
        Dim NombreTabla As String = "[Coleccion de minerales]"

        If OrdenDES = True Then ' mostramos los minerales ordenados de forma decreciente
            Sql = "Select * from " & NombreTabla & " ORDER BY [Coleccion de minerales].IdMin DESC"
        Else
            Sql = "Select * from " & NombreTabla & " ORDER BY [Coleccion de minerales].IdMin ASC" ' Ascendente
        End If

        ' conectar con la base de datos acces
        Dim Cadena As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"

        Try

            DB = New OleDb.OleDbConnection(Cadena)
            Dc = New OleDb.OleDbCommand(Sql)
            DB.Open()

        Catch Excep As Exception
            ' If the connection cannot be opened, the message is shown and End then terminates the
            ' whole application, not just this form.
            MsgBox(Excep.Message, MsgBoxStyle.Information, "")
            DB.Close()
            End
        End Try

        Dc.Connection = DB

        Da = New OleDb.OleDbDataAdapter(Sql, DB)
        Ds = New DataSet(NombreTabla)
        ' Fill runs outside the Try, so any exception from here on reaches the caller; the Load
        ' handler's Catch reports it.
        Da.Fill(Ds, NombreTabla)

        With DataGridView1
            .AutoGenerateColumns = True
            .DataSource = Ds
            .DataMember = NombreTabla
            .AllowUserToAddRows = False         ' sin posibilidad de a#adir filas
            .RowHeadersVisible = False          ' sin cabecera de filas
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None ' columnas con el ancho que queremos
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' Centra el control
            .ColumnHeadersDefaultCellStyle.Font = New Font(DataGridView1.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter 'centra la cabecera
            .Columns(0).Width = 50
            .Columns(4).Width = 300
            .Columns(6).Width = 100
            .Columns(14).Width = 100
            .Columns(15).Width = 100
            .Columns(16).Width = 100

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders ' filas a su contenido
            .BorderStyle = BorderStyle.Fixed3D  ' caja tipo relieve
            .EditMode = DataGridViewEditMode.EditOnEnter ' modo de edicion
        End With

        ' Shows the total number of records, since no filter applies here.
        lblTotalObjects.Text = Ds.Tables(NombreTabla).Rows.Count

        DB.Close()   ' se cierra la conexion

    End Sub

    ''' <summary>
    ''' Only Lenguaje values 1 and 2 change the texts. Any other value leaves the texts set in the
    ''' designer.
    ''' </summary>
    Private Sub Cambiar_Idioma()

        Select Case My.Settings.Lenguaje

            Case 1 ' IDIOMA ESPAÑOL
                Me.Text = "Buscar Mineral"
                CheckBoxMineral.Text = "Especie"
                CheckBoxVariedad.Text = "Variedad"
                CheckBoxYacimiento.Text = "Yacimiento"
                CheckBoxPais.Text = "País"
                CheckBoxFecha.Text = "Fecha de adquisición"
                Label5.Text = "< Fecha de adquisición <"
                ButtonFiltro.Text = "Filtrar"
                Button1.Text = "Aplicar"
                ButtonCancel2.Text = "Cancelar"
                lblNumberObjects.Text = "Número de ejemplares:"

            Case 2 ' IDIOMA INGLES
                Me.Text = "Look for..."
                CheckBoxMineral.Text = "Specie"
                CheckBoxVariedad.Text = "Variety"
                CheckBoxYacimiento.Text = "Locality"
                CheckBoxPais.Text = "Country"
                CheckBoxFecha.Text = "Acquisition date"
                Label5.Text = "<   Acquisition date   <"
                ButtonFiltro.Text = "Filter"
                Button1.Text = "Apply"
                ButtonCancel2.Text = "Close"
                lblNumberObjects.Text = "Number of Items:"

        End Select

    End Sub

    ''' <summary>
    ''' Ticking the number filter clears every field filter except CheckBloqueados and disables
    ''' them, so they cannot be combined with the number. Unticking re-enables them but leaves them
    ''' unticked, and TextNum keeps its text while hidden.
    ''' </summary>
    Private Sub CheckBoxN_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxN.CheckedChanged

        If CheckBoxN.Checked = True Then
            TextNum.Visible = True ' desplegamos la caja de texto
            CheckBoxMineral.Checked = False
            CheckBoxVariedad.Checked = False
            CheckBoxYacimiento.Checked = False
            CheckBoxPais.Checked = False
            CheckBoxFecha.Checked = False

            CheckBoxMineral.Enabled = False
            CheckBoxVariedad.Enabled = False
            CheckBoxYacimiento.Enabled = False
            CheckBoxPais.Enabled = False
            CheckBoxFecha.Enabled = False

        Else
            CheckBoxMineral.Enabled = True
            CheckBoxVariedad.Enabled = True
            CheckBoxYacimiento.Enabled = True
            CheckBoxPais.Enabled = True
            CheckBoxFecha.Enabled = True
            TextNum.Visible = False ' ocultamos la caja de texto
        End If
    End Sub

    Private Sub TextNum_TextChanged(sender As Object, e As EventArgs) Handles TextNum.TextChanged

        FiltrarMineral()

    End Sub

    ''' <summary>
    ''' Digits and control characters such as Backspace get through. Any other key is swallowed by
    ''' setting Handled.
    ''' </summary>
    Private Sub TextNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextNum.KeyPress

        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False 'digitos numericos si pueden introducirse

        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False

        Else
            e.Handled = True ' el resto de tipos de caracteres no

        End If

    End Sub

    ''' <summary>
    ''' Applies the window colour, fills the country combo, then loads the grid and the language
    ''' texts, in that order.
    ''' </summary>
    Private Sub FrmBuscarMineral_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If TrueColorVentana = True Then ' color fondo ventana principal
            ' ColorVentana is read as a packed ARGB integer.
            Me.BackColor = Color.FromArgb(ColorVentana)
        End If

        Dim Conn As OleDb.OleDbConnection ' Declara la conexión.
        Dim Cmd As OleDb.OleDbCommand
        Dim Da As OleDb.OleDbDataAdapter
        Dim Sql As String
        Dim NombreTabla As String = "[Coleccion de minerales]"
        Dim Cadena As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Dim Set1 As DataSet = New DataSet

        ' GROUP BY with HAVING Is Not Null yields each country once, without a null entry, sorted
        ' alphabetically, for the combo list.
        Sql = "Select " & NombreTabla & ".Pais FROM " & NombreTabla & " GROUP BY " & NombreTabla & ".Pais HAVING(((" & NombreTabla & ".Pais) Is Not Null)) ORDER BY " & NombreTabla & ".Pais"

        Conn = New OleDb.OleDbConnection(Cadena)
        Try

            Conn.Open() ' Abre la conexión.
            Cmd = New OleDb.OleDbCommand(Sql, Conn)
            Da = New OleDb.OleDbDataAdapter(Cmd)
            Da.Fill(Set1, NombreTabla)

            ' With no countries the combo stays unbound, but the grid and the texts are still
            ' loaded.
            If (Set1.Tables(NombreTabla).Rows.Count = 0) Then 'la tabla no tiene datos
                ConectaMDB()
                Cambiar_Idioma()
                ' Exit Sub inside the Try still runs the Finally block, so Conn is closed on this
                ' path as well.
                Exit Sub
            End If

            ComboBoxPais.DataSource = Set1

            With ComboBoxPais
                ' This assignment replaces the DataSet set just above, so the combo binds to the
                ' country table itself.
                .DataSource = Set1.Tables(0)
                .DisplayMember = "Pais"
                .ValueMember = "Pais"
                ' Starting with no selection leaves the country filter text empty until the user
                ' picks or types a country.
                .SelectedIndex = -1
            End With

            ' The country connection is closed before ConectaMDB opens its own, and the Finally
            ' block closing it again is harmless.
            Conn.Close()

            ConectaMDB() ' cargamos el grid de minerales

            Cambiar_Idioma()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Conn.Close()
        End Try
    End Sub

    Private Sub CheckBoxVariedad_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBoxVariedad.CheckStateChanged
        FiltrarMineral()
    End Sub

    Private Sub CheckBoxYacimiento_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBoxYacimiento.CheckStateChanged
        FiltrarMineral()
    End Sub

    ''' <summary>
    ''' Ticking or unticking the number filter reruns the query, so the grid switches between number
    ''' search and the field filters at once.
    ''' </summary>
    Private Sub CheckBoxN_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBoxN.CheckStateChanged
        FiltrarMineral()
    End Sub

    Private Sub CheckBoxPais_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBoxPais.CheckStateChanged
        FiltrarMineral()
    End Sub

    Private Sub CheckBoxFecha_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBoxFecha.CheckStateChanged
        FiltrarMineral()
    End Sub

    ''' <summary>
    ''' The CheckedChanged handler for this box is empty, so this handler alone refreshes the grid
    ''' when CheckBloqueados changes.
    ''' </summary>
    Private Sub CheckBloqueados_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBloqueados.CheckStateChanged
        FiltrarMineral()
    End Sub

    Private Sub CheckBloqueados_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBloqueados.CheckedChanged

    End Sub


End Class

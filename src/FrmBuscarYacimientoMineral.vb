' Lets the user look up records in the Yacimientos table of the Access database at RutaBD and pass
' one record's name and country back to FrmMineralNuevo. Ticking a criterion box shows its input,
' and every edit of an input reruns FiltrarYac, which builds a WHERE clause from the ticked boxes,
' fills DataGridView1 and stores the query in SQLFiltroYacimiento. Entering a grid cell calls
' SeleccionaYac, which copies the current row into TextYacimientoMineral and TextPais. Button1
' then copies those two values into FrmMineralNuevo.
Imports System.Data.OleDb

Public Class FrmBuscarYacimientoMineral
    ''' <summary>
    ''' Rebuilds the grid from the ticked criteria, opening and closing its own connection on every
    ''' call.
    ''' </summary>
    Private Sub FiltrarYac()

        ' With no box ticked the method returns before touching the database, so the grid keeps
        ' its previous rows and SQLFiltroYacimiento is not updated.
        If CheckBoxMina.Checked = False And CheckBoxLocalidad.Checked = False And
           CheckBoxMunicipio.Checked = False And CheckBoxPais.Checked = False And
           CheckBoxRegion.Checked = False And CheckBoxYacimiento.Checked = False Then
            Exit Sub
        End If

        Dim Condicion1 As String = ""
        Dim Condicion2 As String = ""

        Dim Condicion1Municipio As String = ""
        Dim Condicion1Pais As String = ""
        Dim Condicion1Region As String = ""

        Dim Condicion1Yac As String = ""

        Dim Condicion2Municipio As String = ""
        Dim Condicion2Pais As String = ""
        Dim Condicion2Region As String = ""

        Dim Condicion2Yac As String = ""

        Dim SQLString As String

        Dim myCommand As New OleDbCommand

        Dim myDataset As New DataSet
        Dim MyDataAdaptador As OleDbDataAdapter
        Dim NombreTabla = "[Yacimientos]"
        ' Continuar becomes True once any condition has been appended. Later conditions use their
        ' " And " form, so the first one never starts with And.
        Dim Continuar As Boolean = False
        Dim Cnstring As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Dim MyCon As OleDbConnection = New OleDbConnection(Cnstring)

        Try
            ' A connection that fails to open is reported by the Catch below.
            MyCon.Open()

            SQLString = "SELECT [Yacimientos].* " & "FROM [Yacimientos] WHERE("

            'Mina
            If CheckBoxMina.Checked = True Then

                ' Doubling single quotes keeps a value such as O'Higgins inside the literal as
                ' 'O''Higgins'. The % on both sides lets the text match anywhere in the field.
                ' Empty text gives '%%', which matches every non-null value. Mina is tested first,
                ' so it never needs the And form.
                Condicion1 = "(([Yacimientos].[Mina])" & " Like '%" & Replace(TextMina.Text, "'", "''") & "%')"
                SQLString = SQLString & Condicion1
                Continuar = True

            End If


            'Localidad
            If CheckBoxLocalidad.Checked = True Then

                Condicion1 = " (([Yacimientos].[Localidad])" & " Like '%" & Replace(TextLocalidad.Text, "'", "''") & "%')"
                Condicion2 = " And (([Yacimientos].[Localidad])" & " Like '%" & Replace(TextLocalidad.Text, "'", "''") & "%')"

                If Continuar = True Then
                    SQLString = SQLString & Condicion2
                Else : SQLString = SQLString & Condicion1
                    Continuar = True
                End If

            End If

            'Municipio
            If CheckBoxMunicipio.Checked = True Then

                Condicion1Municipio = " (([Yacimientos].[Municipio])" & " Like '%" & Replace(TextMunicipio.Text, "'", "''") & "%')"
                Condicion2Municipio = " And (([Yacimientos].[Municipio])" & " Like '%" & Replace(TextMunicipio.Text, "'", "''") & "%')"

                If Continuar = True Then
                    SQLString = SQLString & Condicion2Municipio
                Else : SQLString = SQLString & Condicion1Municipio
                    Continuar = True
                End If

            End If

            'Region
            If CheckBoxRegion.Checked = True Then

                Condicion1Region = " (([Yacimientos].[Region])" & " Like '%" & Replace(TextRegion.Text, "'", "''") & "%')"
                Condicion2Region = " And (([Yacimientos].[Region])" & " Like '%" & Replace(TextRegion.Text, "'", "''") & "%')"

                If Continuar = True Then
                    SQLString = SQLString & Condicion2Region
                Else : SQLString = SQLString & Condicion1Region
                    Continuar = True
                End If

            End If

            'país
            If CheckBoxPais.Checked = True Then

                Condicion1Pais = " (([Yacimientos].[Pais])" & " Like '%" & Replace(ComboBoxPais.Text, "'", "''") & "%')"
                Condicion2Pais = " And (([Yacimientos].[Pais])" & " Like '%" & Replace(ComboBoxPais.Text, "'", "''") & "%')"

                If Continuar = True Then
                    SQLString = SQLString & Condicion2Pais
                Else : SQLString = SQLString & Condicion1Pais
                    Continuar = True
                End If

            End If

            'Yacimientos
            If CheckBoxYacimiento.Checked = True Then

                Condicion1Yac = " (([Yacimientos].[Yacimiento])" & " Like '%" & Replace(TextYacimiento.Text, "'", "''") & "%')"
                Condicion2Yac = " And (([Yacimientos].[Yacimiento])" & " Like '%" & Replace(TextYacimiento.Text, "'", "''") & "%')"

                If Continuar = True Then
                    SQLString = SQLString & Condicion2Yac
                Else : SQLString = SQLString & Condicion1Yac
                    Continuar = True
                End If

            End If

            ' Closes the parenthesis opened after WHERE. For example, Mina "Cu" plus Pais "Chile"
            ' gives WHERE((([Yacimientos].[Mina]) Like '%Cu%') And (([Yacimientos].[Pais]) Like
            ' '%Chile%')).
            SQLString = SQLString & ")"

            SQLFiltroYacimiento = SQLString

            myCommand.Connection = MyCon

            MyDataAdaptador = New OleDbDataAdapter(SQLString, MyCon)
            myDataset = New DataSet(NombreTabla)

            MyDataAdaptador.Fill(myDataset, NombreTabla)

            With DataGridView1
                .AutoGenerateColumns = True
                .DataSource = myDataset
                .DataMember = NombreTabla
                .AllowUserToAddRows = False
                .RowHeadersVisible = False
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                ' These fixed indices need the query to return at least 11 columns. Otherwise
                ' indexing throws and the Catch reports it as a query error.
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(DataGridView1.Font, FontStyle.Bold)
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(0).Width = 50
                .Columns(1).Width = 300
                .Columns(2).Width = 100
                .Columns(3).Width = 100
                .Columns(4).Width = 100
                .Columns(5).Width = 100
                .Columns(6).Width = 100
                .Columns(7).Width = 100


                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .BorderStyle = BorderStyle.Fixed3D
                .EditMode = DataGridViewEditMode.EditOnEnter
            End With


            ' The row count is implicitly converted to text for the label.
            lblTotalObjects.Text = myDataset.Tables(NombreTabla).Rows.Count


        Catch ex As Exception
            MessageBox.Show("Error al hacer la consulta..." & ex.Message, "Filtrar")
        Finally
            ' Runs on success and on error, so each call releases the connection it opened.
            MyCon.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Applies the saved window colour, fills the country list and applies the chosen language.
    ''' </summary>
    Private Sub FrmBuscarYacimientoMineral_Load(sender As Object, e As EventArgs) Handles Me.Load

        If TrueColorVentana = True Then
            Me.BackColor = Color.FromArgb(ColorVentana)
        End If


        Dim NombreTabla = "[Yacimientos]"

        ' GROUP BY yields one row per distinct country, sorted, for the country filter list.
        Dim consulta As String = "SELECT Yacimientos.Pais FROM Yacimientos GROUP BY Yacimientos.Pais ORDER BY Yacimientos.Pais"

        Dim Cnstring As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"

        Dim dts As DataSet = New DataSet
        Dim conexion As OleDbConnection = New OleDbConnection(Cnstring)

        Try
            conexion.Open()
            Dim comando As OleDbCommand = New OleDbCommand(consulta, conexion)
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(comando)

            adp.Fill(dts, NombreTabla)

            If dts.Tables(NombreTabla).Rows.Count = 0 Then
                ' With no countries the method returns here, so the combo stays unbound and
                ' neither language routine runs.
                Exit Sub
            End If

            ComboBoxPais.DataSource = dts

            With ComboBoxPais

                ' Binding the table replaces the DataSet assigned just above, and Pais serves as
                ' both the shown text and the value.
                .DataSource = dts.Tables(0)
                .DisplayMember = "Pais"
                .ValueMember = "Pais"

                ' Clearing the selection leaves the combo blank. Binding and this reset can raise
                ' SelectedIndexChanged, and the FiltrarYac call that follows does nothing unless a
                ' box is already ticked.
                .SelectedIndex = -1

            End With

            conexion.Close()

            ' 1 calls Idioma_es and 2 calls Idioma_en. Any other value leaves the designer texts.
            Select Case My.Settings.Lenguaje
                Case 1
                    Idioma_es()

                Case 2
                    Idioma_en()
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            conexion.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Hiding an input does not clear its text. FiltrarYac ignores it only because it reads inputs
    ''' of ticked boxes alone, and unticking does not rerun the filter.
    ''' </summary>
    Private Sub CheckBoxMina_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxMina.CheckedChanged

        If CheckBoxMina.Checked Then
            TextMina.Visible = True
        Else
            TextMina.Visible = False

        End If

    End Sub


    Private Sub CheckBoxLocalidad_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxLocalidad.CheckedChanged

        If CheckBoxLocalidad.Checked Then
            TextLocalidad.Visible = True
        Else
            TextLocalidad.Visible = False

        End If

    End Sub

    Private Sub CheckBoxMunicipio_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxMunicipio.CheckedChanged

        If CheckBoxMunicipio.Checked Then
            TextMunicipio.Visible = True
        Else
            TextMunicipio.Visible = False

        End If

    End Sub

    Private Sub CheckBoxRegion_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxRegion.CheckedChanged

        If CheckBoxRegion.Checked Then
            TextRegion.Visible = True
        Else
            TextRegion.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' The country combo plays the same role as the text inputs for the other criteria.
    ''' </summary>
    Private Sub CheckBoxPais_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxPais.CheckedChanged

        If CheckBoxPais.Checked Then
            ComboBoxPais.Visible = True
        Else
            ComboBoxPais.Visible = False

        End If

    End Sub

    Private Sub CheckBoxYacimiento_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxYacimiento.CheckedChanged

        If CheckBoxYacimiento.Checked Then
            TextYacimiento.Visible = True
        Else
            TextYacimiento.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Each keystroke reruns the full query against the database.
    ''' </summary>
    Private Sub TextMina_TextChanged(sender As Object, e As EventArgs) Handles TextMina.TextChanged

        FiltrarYac()

    End Sub

    Private Sub TextLocalidad_TextChanged(sender As Object, e As EventArgs) Handles TextLocalidad.TextChanged

        FiltrarYac()

    End Sub

    Private Sub TextMunicipio_TextChanged(sender As Object, e As EventArgs) Handles TextMunicipio.TextChanged

        FiltrarYac()

    End Sub

    Private Sub TextRegion_TextChanged(sender As Object, e As EventArgs) Handles TextRegion.TextChanged

        FiltrarYac()

    End Sub

    ''' <summary>
    ''' Filters on selection change, so typed combo text alone does not refilter until a list item
    ''' is picked.
    ''' </summary>
    Private Sub ComboBoxPais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPais.SelectedIndexChanged

        FiltrarYac()

    End Sub

    Private Sub TextYacimiento_TextChanged(sender As Object, e As EventArgs) Handles TextYacimiento.TextChanged

        FiltrarYac()

    End Sub


    ''' <summary>
    ''' Closes without passing anything back to FrmMineralNuevo.
    ''' </summary>
    Private Sub ButtonCancel2_Click(sender As Object, e As EventArgs) Handles ButtonCancel2.Click

        Me.Close()

    End Sub


    ''' <summary>
    ''' Treats cell 1 as the deposit name and cell 7 as the country, so both depend on the column
    ''' order of the Yacimientos table.
    ''' </summary>
    Private Sub SeleccionaYac()

        ' Rows.Count excludes a new-row placeholder here because FiltrarYac turns
        ' AllowUserToAddRows off.
        If DataGridView1.Rows.Count > 0 Then

            Try

                ' Convert.ToString turns a DBNull cell into an empty string, so a null cell clears
                ' the field instead of throwing. If CurrentRow is Nothing, the Catch shows the
                ' exception message.
                If Convert.ToString(DataGridView1.CurrentRow.Cells(1).Value) = "" Then
                    TextYacimientoMineral.Text = ""
                Else
                    TextYacimientoMineral.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(1).Value)
                End If

                If Convert.ToString(DataGridView1.CurrentRow.Cells(7).Value) = "" Then
                    TextPais.Text = ""
                Else
                    TextPais.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(7).Value)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        Else
            ' An empty result clears both fields, so no stale selection is passed back.
            No_registros()
        End If

    End Sub

    Private Sub No_registros()

        TextYacimientoMineral.Text = ""
        TextPais.Text = ""

    End Sub

    ''' <summary>
    ''' Fires on every cell entry, including when the grid is rebound, so the two fields track
    ''' whichever row is current.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter

        SeleccionaYac()

    End Sub

    ''' <summary>
    ''' Writes into the default instance of FrmMineralNuevo, putting the deposit name into its
    ''' locality box and the country into ComboBoxPais1, then closes this form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        FrmMineralNuevo.TextLocalidad.Text = TextYacimientoMineral.Text
        FrmMineralNuevo.ComboBoxPais1.Text = TextPais.Text
        Me.Close()

    End Sub

End Class

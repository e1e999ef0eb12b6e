' Loads the mineral collection from an Access database through OLE DB into a DataSet bound to
' DataGridView1, and copies the grid's current row into the detail fields. ConectaMDB loads the
' whole table ordered by IdMin, and FiltraMDB loads whatever query Principal.SQLFiltroMinerales
' holds. Both reuse the form-level DB, Dc, Da and Ds fields, style the grid by fixed column
' positions, close the connection once the data is filled, and write the "position / total" label.
' An empty result goes through No_registros, which blanks the detail fields and unbinds the grid.
' SeleccionaMineral reads cells 0 to 17 by position, so it depends on the table's column order and
' on the grid having a current row.
Imports System.Data.OleDb

Partial Public Class FrmMinerales
    Inherits System.Windows.Forms.Form

    '============================================================================
    Sub ConectaMDB()
        '============================================================================

        NextRegistro = 0
        PrevRegistro = 0

        ' The table name contains spaces, so it needs the brackets; the same bracketed text names
        ' the DataSet, the filled DataTable and the grid's DataMember, and all three must match.
        Dim Tabla As String = "[Coleccion de minerales]"
        Dim SQL As String
        ' Principal.OrdenDES chooses descending or ascending IdMin, which sets the order the
        ' navigation buttons walk through.
        If Principal.OrdenDES = True Then
            SQL = "Select * from " + Tabla + " ORDER BY " + Tabla + ".IdMin DESC"
        Else
            SQL = "Select * from " + Tabla + " ORDER BY " + Tabla + ".IdMin ASC"
        End If
        ' The ACE provider opens the file whose path is in Principal.RutaBD, joined into the
        ' connection string as is.
        Dim sConDB As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Principal.RutaBD + ";"

        ' If the connection cannot be opened, the error is shown and the method returns before
        ' Fill, so the grid keeps whatever it was bound to before.
        Try
            DB = New OleDbConnection(sConDB)
            Dc = New OleDbCommand(SQL)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Exit Sub
        End Try

        With Dc
            .Connection = DB

        End With

        ' The adapter uses the already open connection; Fill leaves a connection it did not open
        ' still open, which is why DB.Close follows later.
        Da = New OleDbDataAdapter(SQL, DB)
        Ds = New DataSet(Tabla)
        Da.Fill(Ds, Tabla)

        ' AutoGenerateColumns creates one grid column per query field in field order, so the
        ' indices below are field positions and the table must have at least 17 fields for
        ' Columns(16) to exist.
        With DataGridView1
            .AutoGenerateColumns = True
            .DataSource = Ds
            .DataMember = Tabla
            ' prohíbe añadir filas
            .AllowUserToAddRows = False
            .RowHeadersVisible = False
            ' With auto sizing off, the fixed pixel widths set below are kept instead of being
            ' recomputed from the content.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .Columns(0).DefaultCellStyle.ForeColor = Color.DarkBlue
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .ColumnHeadersDefaultCellStyle.Font = New Font(DataGridView1.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).Width = 50
            .Columns(4).Width = 300
            .Columns(6).Width = 100
            .Columns(14).Width = 100
            .Columns(15).Width = 100
            .Columns(16).Width = 100

            ' Row heights follow the cells on screen only, which keeps resizing cheap on long
            ' tables.
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .BorderStyle = BorderStyle.Fixed3D
            ' oculta la línea de edición de la primera columna
            .EditMode = DataGridViewEditMode.EditOnEnter
        End With

        ' The row count is stored in the label as text and later reused as the denominator of
        ' every "n / total" string.
        lblTotalObjects.Text = Ds.Tables(Tabla).Rows.Count
        ' Closing here is enough because all rows already live in Ds; later navigation reads the
        ' grid, not the database.
        DB.Close()

        ' With no rows there is no current row to show, so editing and navigation are switched off
        ' and MatrizFotos shrinks to a single row of three slots before PonFotoMin(0) is called.
        If Ds.Tables(Tabla).Rows.Count = 0 Then
            No_registros()
            ' Lenguaje 1 gives the Spanish text and 2 the English one; any other value leaves
            ' TextRegistro unchanged.
            Select Case My.Settings.Lenguaje
                Case 1
                    TextRegistro.Text = "Registro nº" + vbCrLf + "0" + " / " + "0"
                Case 2
                    TextRegistro.Text = "Record No." + vbCrLf + "0" + " / " + "0"
            End Select
            btnModifyObject.Enabled = False
            btnDeleteObject.Enabled = False
            btnFindObject.Enabled = False
            btnBloquearegistros.Enabled = False
            Primero.Enabled = False
            UnoAtras.Enabled = False
            UnoAde.Enabled = False
            Ultimo.Enabled = False
            ReDim MatrizFotos(0, 2)
            PanelFoto.Visible = True
            PonFotoMin(0)
        Else
            Select Case My.Settings.Lenguaje
                Case 1
                    ' CurrentRow.Index is zero-based, so the first of 25 rows shows "Registro nº",
                    ' a line break, then "1 / 25"; this line needs the grid to have a current row
                    ' after binding.
                    TextRegistro.Text = "Registro nº" + vbCrLf + Convert.ToString(DataGridView1.CurrentRow.Index + 1) + " / " + lblTotalObjects.Text
                Case 2
                    TextRegistro.Text = "Record No." + vbCrLf + Convert.ToString(DataGridView1.CurrentRow.Index + 1) + " / " + lblTotalObjects.Text
            End Select


            ' A nonzero filaselecionadaDatagrid makes BuscarySeleccionarRegistro look for
            ' NumSeleccionado in the IdMin column, so the reload can return to a previously chosen
            ' record instead of staying on the first row.
            If filaselecionadaDatagrid <> 0 Then
                BuscarySeleccionarRegistro(NumSeleccionado, "IdMin", Me.DataGridView1)
            End If


            btnModifyObject.Enabled = True
            btnDeleteObject.Enabled = True
            btnFindObject.Enabled = True
            btnBloquearegistros.Enabled = True
            Primero.Enabled = True
            UnoAtras.Enabled = True
            UnoAde.Enabled = True
            Ultimo.Enabled = True
        End If

        ' The full table has just been loaded, so the filter check box is cleared to match.
        CheckBoxFilter.Checked = False

    End Sub

    ''' <summary>
    ''' Blanks every detail field, unbinds the grid and shows the default picture, leaving the form
    ''' in its empty-collection state.
    ''' </summary>
    Private Sub No_registros()

        TextNumero.Text = ""
        TextMineral.Text = ""
        TextVariedad.Text = ""
        TextLocalidad.Text = ""
        TextPais.Text = ""
        TextFecha.Text = ""
        CheckBoxProtegido.Checked = False
        ' Image 1 is the unprotected look; SeleccionaMineral uses image 0 for protected rows and
        ' image 1 otherwise.
        CheckBoxProtegido.Image = ImageList2.Images.Item(1)
        CheckBoxLocTipo.Checked = False
        TextPrecio.Text = ""
        TextBoxSize.Text = ""
        TextBoxCristal.Text = ""
        TextBoxPeso.Text = ""
        TextBoxNotas.Text = ""
        TextBoxInfo.Text = ""
        TextBoxTasacion.Text = ""
        TextFotojpg.Text = ""
        RichTextBoxFotoNotas.Text = ""

        ' Setting DataSource to Nothing removes the grid's rows and its generated columns until
        ' the next load binds Ds again.
        DataGridView1.DataSource = Nothing
        DataGridView1.Refresh()

        ' Both language branches write the same "0 / 0".
        Select Case My.Settings.Lenguaje
            Case 1
                LabelFoto.Text = "0 / 0"
            Case 2
                LabelFoto.Text = "0 / 0"
        End Select

        Try
            ' The placeholder picture is read from the application folder; Image.FromFile keeps
            ' the file open while the image is in use, and any load failure only shows a message.
            PictureBoxFoto.Image = Image.FromFile(My.Application.Info.DirectoryPath + "/AGMinerMin.jpg")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    '============================================================================
    Sub FiltraMDB()
        '============================================================================

        NextRegistro = 0
        PrevRegistro = 0


        ' Same load sequence as ConectaMDB, but the query text comes whole from
        ' Principal.SQLFiltroMinerales; it must return the fields in table order because the
        ' styling and SeleccionaMineral address columns by position.
        Dim Tabla As String = "[Coleccion de minerales]"
        Dim strConsulta As String = Principal.SQLFiltroMinerales
        Dim sConDB As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Principal.RutaBD + ";"

        Try
            DB = New OleDbConnection(sConDB)
            Dc = New OleDbCommand(strConsulta)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Exit Sub
        End Try

        With Dc
            .Connection = DB
        End With

        ' The filtered rows are filled under the same table name, so DataMember and
        ' Ds.Tables(Tabla) keep working unchanged.
        Da = New OleDbDataAdapter(strConsulta, DB)
        Ds = New DataSet(Tabla)
        Da.Fill(Ds, Tabla)

        With DataGridView1
            .AutoGenerateColumns = True
            .DataSource = Ds
            .DataMember = Tabla
            ' prohíbe añadir filas
            .AllowUserToAddRows = False
            .RowHeadersVisible = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            ' Unlike ConectaMDB, column 0 keeps the default text colour here.
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            .ColumnHeadersDefaultCellStyle.Font = New Font(DataGridView1.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).Width = 50
            .Columns(4).Width = 300
            .Columns(6).Width = 100
            .Columns(14).Width = 100
            .Columns(15).Width = 100
            .Columns(16).Width = 100

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .BorderStyle = BorderStyle.Fixed3D
            ' oculta la línea de edición de la primera columna
            .EditMode = DataGridViewEditMode.EditOnEnter
        End With

        Me.lblTotalObjects.Text = Ds.Tables(Tabla).Rows.Count

        DB.Close()

        ' With no filtered rows, No_registros runs first and the label then reads "0 / 0" on a
        ' single line, whereas ConectaMDB puts a line break after the caption.
        Select Case My.Settings.Lenguaje
            Case 1
                ' Because AllowUserToAddRows is False there is no placeholder new row, so the
                ' grid's row count equals the filtered table's count.
                If DataGridView1.Rows.Count > 0 Then
                    TextRegistro.Text = "Registro nº" + vbCrLf + Convert.ToString(DataGridView1.CurrentRow.Index + 1) + " / " + lblTotalObjects.Text
                Else
                    No_registros()
                    TextRegistro.Text = "Registro nº 0 / 0"
                End If
            Case 2
                If DataGridView1.Rows.Count > 0 Then
                    TextRegistro.Text = "Record No." + vbCrLf + Convert.ToString(DataGridView1.CurrentRow.Index + 1) + " / " + lblTotalObjects.Text
                Else
                    No_registros()
                    TextRegistro.Text = "Record No. 0 / 0"
                End If
        End Select

        ' With no rows there is no CurrentRow, so the navigation and edit buttons are disabled as in
        ' ConectaMDB, and the media of the previous mineral are dropped (a video stops).
        Dim hayFilas As Boolean = DataGridView1.Rows.Count > 0
        btnModifyObject.Enabled = hayFilas
        Primero.Enabled = hayFilas
        UnoAtras.Enabled = hayFilas
        UnoAde.Enabled = hayFilas
        Ultimo.Enabled = hayFilas
        ' Delete is only switched off here; when rows exist, SeleccionaMineral decides it from the
        ' protected flag in cell 11, and the find and lock buttons are left as they were.
        If Not hayFilas Then
            btnDeleteObject.Enabled = False
            ReDim MatrizFotos(0, 2)
            PonFotoMin(0)
        End If

        If filaselecionadaDatagrid <> 0 Then
            BuscarySeleccionarRegistro(NumSeleccionado, "IdMin", Me.DataGridView1)
        End If

    End Sub

    ''' <summary>
    ''' Copies the current grid row into the detail fields. Everything sits in one Try block, so a
    ''' failure part way through shows the message and leaves the fields after that point holding
    ''' the previous row's values.
    ''' </summary>
    Private Sub SeleccionaMineral()
        '*** PESTAÑA DATOS MINERAL

        Try
            Select Case My.Settings.Lenguaje
                Case 1
                    TextRegistro.Text = "Registro nº" + vbCrLf + Convert.ToString(DataGridView1.CurrentRow.Index + 1) + " / " + lblTotalObjects.Text
                Case 2
                    TextRegistro.Text = "Record No." + vbCrLf + Convert.ToString(DataGridView1.CurrentRow.Index + 1) + " / " + lblTotalObjects.Text
            End Select

            ' Convert.ToString turns DBNull into an empty string, so null and blank cells are
            ' treated the same in every field below.
            If Convert.ToString(DataGridView1.CurrentRow.Cells(0).Value) = "" Then
                TextNumero.Text = ""
            Else
                ' An IdMin of 42 is shown as "- 42 -".
                TextNumero.Text = "- " + Convert.ToString(DataGridView1.CurrentRow.Cells(0).Value) + " -"
            End If

            If Convert.ToString(DataGridView1.CurrentRow.Cells(1).Value) = "" Then
                TextMineral.Text = ""
            Else
                ' The upper-cased name is also handed to CargaGlosario, which is called only when
                ' the row has a mineral name.
                TextMineral.Text = UCase(Convert.ToString(DataGridView1.CurrentRow.Cells(1).Value)) 'Mineral
                CargaGlosario(TextMineral.Text)
            End If

            If Convert.ToString(DataGridView1.CurrentRow.Cells(2).Value) = "" Then
                TextVariedad.Text = ""
            Else
                TextVariedad.Text = "(var. " + Convert.ToString(DataGridView1.CurrentRow.Cells(2).Value) + ")"
            End If

            If Convert.ToString(DataGridView1.CurrentRow.Cells(3).Value) = "" Then
                TextBoxMinaso.Text = ""
            Else
                TextBoxMinaso.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(3).Value) 'IdMixta
            End If


            If Convert.ToString(DataGridView1.CurrentRow.Cells(4).Value) = "" Then
                TextLocalidad.Text = ""
            Else
                TextLocalidad.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(4).Value) 'Yacimiento
            End If

            If Convert.ToString(DataGridView1.CurrentRow.Cells(5).Value) = "" Then
                TextPais.Text = ""
            Else
                TextPais.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(5).Value) 'País
            End If

            If Convert.ToString(DataGridView1.CurrentRow.Cells(6).Value) = "" Then
                TextFecha.Text = ""
            Else
                ' FormatDateTime parses the cell text as a date and prints it in the short date
                ' form; text that does not parse raises an error that ends in the Catch.
                TextFecha.Text = FormatDateTime(Convert.ToString(DataGridView1.CurrentRow.Cells(6).Value), DateFormat.ShortDate) 'Fecha encuentro / adquisición
            End If

            ' Cell 11 is the protected flag: a protected row shows image 0 and cannot be deleted,
            ' otherwise image 1 shows and delete is enabled.
            If DataGridView1.CurrentRow.Cells(11).Value = True Then
                CheckBoxProtegido.Checked = True
                CheckBoxProtegido.Image = ImageList2.Images.Item(0)
                btnDeleteObject.Enabled = False
            Else
                CheckBoxProtegido.Checked = False
                CheckBoxProtegido.Image = ImageList2.Images.Item(1)
                btnDeleteObject.Enabled = True
            End If

            If Convert.ToString(DataGridView1.CurrentRow.Cells(7).Value) = "" Then
                TextPrecio.Text = ""
            Else
                ' The euro goes after the amount with a space ("12.5 €"); any other symbol goes in
                ' front with no space ("$12.5").
                If Principal.Moneda = "€" Then
                    TextPrecio.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(7).Value) + " " + Principal.Moneda 'Precio de compra
                Else
                    TextPrecio.Text = Principal.Moneda & Convert.ToString(DataGridView1.CurrentRow.Cells(7).Value)
                End If

            End If

            If Convert.ToString(DataGridView1.CurrentRow.Cells(8).Value) = "" Then
                TextBoxSize.Text = ""
            Else
                TextBoxSize.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(8).Value) + " mm" 'Size mm
            End If

            If Convert.ToString(DataGridView1.CurrentRow.Cells(9).Value) = "" Then
                TextBoxCristal.Text = ""
            Else
                TextBoxCristal.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(9).Value) + " mm" 'Size mm
            End If

            If Convert.ToString(DataGridView1.CurrentRow.Cells(10).Value) = "" Then
                TextBoxPeso.Text = ""
            Else
                TextBoxPeso.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(10).Value) + " g"
            End If

            If Convert.ToString(DataGridView1.CurrentRow.Cells(12).Value) = "" Then
                TextBoxNotas.Text = ""
            Else
                TextBoxNotas.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(12).Value) 'Notas en la pestaña de la ficha
            End If

            If Convert.ToString(DataGridView1.CurrentRow.Cells(13).Value) = "" Then
                TextBoxInfo.Text = ""
            Else
                TextBoxInfo.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(13).Value) 'Notas libres en la pestaña de la ficha
            End If

            ' The appraisal text is built in three steps: cell 15 gives the date prefix, cell 14
            ' appends the value or replaces everything with "not appraised", and cell 16 appends
            ' the appraiser.
            If Convert.ToString(DataGridView1.CurrentRow.Cells(15).Value) = "" Then
                Select Case My.Settings.Lenguaje
                    Case 1
                        TextBoxTasacion.Text = "Ha sido tasado en "
                    Case 2
                        TextBoxTasacion.Text = "Appraised value: "

                End Select
            Else
                ' A filled cell 15 puts the appraisal date into the prefix, for example "Appraised
                ' value on" plus the short date plus " of ".
                Select Case My.Settings.Lenguaje
                    Case 1
                        TextBoxTasacion.Text = "El " + FormatDateTime(Convert.ToString(DataGridView1.CurrentRow.Cells(15).Value), DateFormat.ShortDate) + " ha sido tasado en "
                    Case 2
                        TextBoxTasacion.Text = "Appraised value on " + FormatDateTime(Convert.ToString(DataGridView1.CurrentRow.Cells(15).Value), DateFormat.ShortDate) + " of "

                End Select
            End If

            ' An empty value in cell 14 discards the date prefix entirely; in English with € and a
            ' value of 300, the result is "Appraised value: 300 €".
            If Convert.ToString(DataGridView1.CurrentRow.Cells(14).Value) = "" Then
                Select Case My.Settings.Lenguaje
                    Case 1
                        TextBoxTasacion.Text = "Ejemplar no tasado"
                    Case 2
                        TextBoxTasacion.Text = "No appraised value "
                End Select
            Else
                If Principal.Moneda = "€" Then
                    TextBoxTasacion.Text = TextBoxTasacion.Text + Convert.ToString(DataGridView1.CurrentRow.Cells(14).Value) + " " + Principal.Moneda
                Else
                    TextBoxTasacion.Text = TextBoxTasacion.Text + Principal.Moneda + Convert.ToString(DataGridView1.CurrentRow.Cells(14).Value)
                End If
            End If


            ' The appraiser is appended even after "no appraised value", giving "No appraised
            ' value  by ..." when only cell 16 is filled.
            If Convert.ToString(DataGridView1.CurrentRow.Cells(16).Value) = "" Then
                TextBoxTasacion.Text = TextBoxTasacion.Text
            Else

                Select Case My.Settings.Lenguaje
                    Case 1
                        TextBoxTasacion.Text = TextBoxTasacion.Text + " por " + Convert.ToString(DataGridView1.CurrentRow.Cells(16).Value)
                    Case 2
                        TextBoxTasacion.Text = TextBoxTasacion.Text + " by " + Convert.ToString(DataGridView1.CurrentRow.Cells(16).Value)
                End Select

            End If
            ' Cell 17 drives CheckBoxLocTipo.
            If DataGridView1.CurrentRow.Cells(17).Value = True Then
                CheckBoxLocTipo.Checked = True
            Else
                CheckBoxLocTipo.Checked = False
            End If
            ' ComprobarLocenYac runs only after every field of the row has been copied.
            ComprobarLocenYac()


        Catch ex As Exception
            ' Any error in the copy, including a missing current row, is only shown to the user;
            ' no field is reset.
            MessageBox.Show(ex.Message)
        End Try


    End Sub

End Class

Public Class FrmMineralesVisualizador

    Dim Tabla As DataTable
    ' Select * column of each "Ordenar por" option: IdMin, Mineral, Yacimiento, Pais and Fecha.
    Dim ColumnasOrden() As Integer = {0, 1, 4, 5, 6}

    ''' <summary>
    ''' Loads the "Ordenar por" (and "Filtrar por") options in the current language and keeps the
    ''' chosen option. Idioma_es and Idioma_en call it on every change of language.
    ''' </summary>
    Public Sub CargaOrdenarlistbox()
        Dim Orden As Integer = Math.Max(ToolStripComboBoxOrden.SelectedIndex, 0)
        Dim Filtro As Integer = Math.Max(ToolStripComboBoxFiltro.SelectedIndex, 0)
        ToolStripComboBoxOrden.Items.Clear()
        ToolStripComboBoxFiltro.Items.Clear()
        Select Case My.Settings.Lenguaje
            Case 1
                ToolStripComboBoxOrden.Items.AddRange({"Número", "Especie", "Yacimiento", "País", "Fecha de adquisición"})
                ToolStripComboBoxFiltro.Items.AddRange({"Todos", "Localidad tipo"})
            Case 2
                ToolStripComboBoxOrden.Items.AddRange({"Number", "Specie", "Locality", "Country", "Acquisition date"})
                ToolStripComboBoxFiltro.Items.AddRange({"All", "Type Locality"})
        End Select
        ToolStripComboBoxOrden.SelectedIndex = Orden
        ToolStripComboBoxFiltro.SelectedIndex = Filtro
    End Sub

    Private Sub ConectaMDB()
        Try
            Tabla = Consulta("Select * from [Coleccion de minerales]")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        ' The grid shows the table's view (DefaultView), which Aplicar filters and sorts. Only the
        ' number, species and variety show; the record shows the rest.
        DataGridView1.DataSource = Tabla
        For i As Integer = 3 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(i).Visible = False
        Next
        Aplicar()
    End Sub

    ''' <summary>
    ''' Applies "Filtrar por" (BuscarLocTipo: only type locality specimens, column 17) and
    ''' "Ordenar por" (in the direction OrdenDES sets).
    ''' </summary>
    Private Sub Aplicar() Handles ToolStripComboBoxOrden.SelectedIndexChanged, ToolStripComboBoxFiltro.SelectedIndexChanged
        If Tabla Is Nothing OrElse ToolStripComboBoxOrden.SelectedIndex < 0 OrElse ToolStripComboBoxFiltro.SelectedIndex < 0 Then Exit Sub
        BuscarLocTipo = (ToolStripComboBoxFiltro.SelectedIndex = 1)
        Dim Vista As DataView = Tabla.DefaultView
        If BuscarLocTipo = True Then
            Vista.RowFilter = "[" & Tabla.Columns(17).ColumnName & "] = True"
        Else
            Vista.RowFilter = ""
        End If
        Vista.Sort = "[" & Tabla.Columns(ColumnasOrden(ToolStripComboBoxOrden.SelectedIndex)).ColumnName & "]" & If(OrdenDES, " DESC", " ASC")
        SeleccionaMineral()
    End Sub

    ''' <summary>
    ''' Shows the current row's specimen in the record, with its first photo in [Fotos de minerales]
    ''' that opens as an image (videos are skipped); with none, the Fotografia image stays.
    ''' </summary>
    Private Sub SeleccionaMineral() Handles DataGridView1.SelectionChanged
        Dim Fila As DataRowView = Nothing
        If DataGridView1.CurrentRow IsNot Nothing Then Fila = DataGridView1.CurrentRow.DataBoundItem
        ' Select * columns: 0 IdMin, 1 Mineral, 3 Min_asociado, 8 Dimensiones, 9 Cristal,
        ' 10 Peso, 7 Precio, 12 Notas, 13 Info.
        Dim Cajas() As TextBox = {TextNumero, TextMineral, TextBoxMinaso, TextBoxSize, TextBoxCristal, TextBoxPeso, TextBoxPrecio, TextBoxNotas, TextBoxInfo}
        Dim Columnas() As Integer = {0, 1, 3, 8, 9, 10, 7, 12, 13}
        For i As Integer = 0 To Cajas.Length - 1
            Cajas(i).Text = If(Fila Is Nothing, "", Convert.ToString(Fila(Columnas(i))))
        Next
        PictureBoxFoto.Image = My.Resources.Fotografia
        If Fila Is Nothing Then Exit Sub

        Dim Fotos As New DataTable
        Try
            Fotos = Consulta("Select [Fotos de minerales].[Foto] FROM [Fotos de minerales] WHERE((([Fotos de minerales].[Idminer]) = ?))", Fila(0))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        For Each Foto As DataRow In Fotos.Rows
            Try
                Using Archivo As New IO.FileStream(RutaFOTOS & "/" & Foto("Foto"), IO.FileMode.Open, IO.FileAccess.Read)
                    PictureBoxFoto.Image = New Bitmap(Image.FromStream(Archivo))
                End Using
                Exit For
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private Sub FrmMineralesVisualizador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select
        ConectaMDB()
    End Sub

End Class

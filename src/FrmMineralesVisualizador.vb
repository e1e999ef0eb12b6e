Public Class FrmMineralesVisualizador

    Dim Tabla As DataTable
    ' Columna de Select * de cada opción de "Ordenar por": IdMin, Mineral, Yacimiento, Pais y Fecha.
    Dim ColumnasOrden() As Integer = {0, 1, 4, 5, 6}

    ''' <summary>
    ''' Carga las opciones de "Ordenar por" (y las de "Filtrar por") en el idioma actual y conserva la
    ''' opción elegida. Idioma_es e Idioma_en la llaman en cada cambio de idioma.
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

        ' La rejilla muestra la vista de la tabla (DefaultView), que Aplicar filtra y ordena. Solo se
        ' ven número, especie y variedad; la ficha muestra el resto.
        DataGridView1.DataSource = Tabla
        For i As Integer = 3 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(i).Visible = False
        Next
        Aplicar()
    End Sub

    ''' <summary>
    ''' Aplica "Filtrar por" (BuscarLocTipo: solo los ejemplares de localidad tipo, columna 17) y
    ''' "Ordenar por" (en el sentido de OrdenDES).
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
    ''' Muestra en la ficha el ejemplar de la fila actual y su primera foto de [Fotos de minerales]
    ''' que se pueda abrir como imagen (los vídeos se saltan); sin foto queda la imagen Fotografia.
    ''' </summary>
    Private Sub SeleccionaMineral() Handles DataGridView1.SelectionChanged
        Dim Fila As DataRowView = Nothing
        If DataGridView1.CurrentRow IsNot Nothing Then Fila = DataGridView1.CurrentRow.DataBoundItem
        ' Columnas de Select *: 0 IdMin, 1 Mineral, 3 Min_asociado, 8 Dimensiones, 9 Cristal,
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
                PictureBoxFoto.Image = Image.FromFile(RutaFOTOS & "/" & Foto("Foto"))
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

''' <summary>
''' Species glossary (Glosario table). The list shows the species, which are the rows without a
''' Variedad; the varieties grid shows the rows of the current species that have one.
''' </summary>
Public Class FrmGlosario

    ' Grid of the current row (species or variety): the one the buttons edit and delete.
    Public GridActual As DataGridView
    ' Values for the ? of SQLFiltroGlosario, in order; FrmBuscarGlosario writes them.
    Public ValoresFiltroGlosario As New List(Of Object)
    ' While the varieties grid is bound, its CellEnter leaves the record alone.
    Private CargandoVariedades As Boolean

    Public Sub ConectaMDB()
        ' The species, sorted by their name in the chosen language.
        CargaEspecies("SELECT Glosario.* FROM Glosario WHERE ((Glosario.Variedad Is Null) Or (Glosario.Variedad = '')) ORDER BY Glosario." & If(My.Settings.Lenguaje = 2, "Specie", "Especie"))
    End Sub

    Public Sub FiltraMDB()
        CargaEspecies(SQLFiltroGlosario, ValoresFiltroGlosario.ToArray())
    End Sub

    ''' <summary>
    ''' Reloads the list as it was: filtered or whole.
    ''' </summary>
    Public Sub Recarga()
        If CheckBoxFilter.Checked Then FiltraMDB() Else ConectaMDB()
    End Sub

    Private Sub CargaEspecies(SentenciaSQL As String, ParamArray Valores() As Object)
        Dim Especies, Variedades As DataTable
        Try
            Especies = Consulta(SentenciaSQL, Valores)
            ' The species of each variety, to count those of the listed species.
            Variedades = Consulta("SELECT Glosario.Especie FROM Glosario WHERE (Glosario.Variedad <> '')")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Exit Sub
        End Try

        With DataGridView1
            .AutoGenerateColumns = True
            .DataSource = Especies
            ' Only the name shows, full width: column 1 (Especie) or 2 (Specie) by language.
            For Each Columna As DataGridViewColumn In .Columns
                Columna.Visible = (Columna.Index = If(My.Settings.Lenguaje = 2, 2, 1))
                Columna.Width = .Width - SystemInformation.VerticalScrollBarWidth - 5
            Next
        End With

        lblTotalObjects.Text = Especies.Rows.Count
        Dim NumVariedades As Integer = 0
        For Each Fila As DataRow In Variedades.Rows
            If Especies.Select("Especie = '" & Convert.ToString(Fila(0)).Replace("'", "''") & "'").Length > 0 Then NumVariedades += 1
        Next
        lblTotalVariedades.Text = NumVariedades

        ' No species, no current row: the record is cleared and edit and delete are disabled.
        If Especies.Rows.Count = 0 Then
            GridActual = Nothing
            MuestraFila(Nothing)
            DataGridView2.DataSource = Nothing
        End If
        btnModifyObject.Enabled = Especies.Rows.Count > 0
        btnDeleteObject.Enabled = Especies.Rows.Count > 0
    End Sub

    Private Sub CargaVariedades(Especie As String)
        Dim Variedades As DataTable = Consulta("SELECT Glosario.* FROM Glosario WHERE ((Glosario.Especie = ?) And (Glosario.Variedad <> '')) ORDER BY Glosario.Variedad", Especie)
        CargandoVariedades = True
        With DataGridView2
            .AutoGenerateColumns = True
            .DataSource = Variedades
            ' Only column 21, Variedad, shows, at full width.
            For Each Columna As DataGridViewColumn In .Columns
                Columna.Visible = (Columna.Index = 21)
                Columna.Width = .Width - SystemInformation.VerticalScrollBarWidth - 5
            Next
            ' With no current cell, a click on any variety raises CellEnter.
            .CurrentCell = Nothing
        End With
        CargandoVariedades = False
    End Sub

    ''' <summary>
    ''' Shows a glossary row, reading its columns by position as CargaGlosario of FrmMinerales
    ''' does; with no row, clears the record.
    ''' </summary>
    Private Sub MuestraFila(Fila As DataGridViewRow)
        Dim Cajas() As TextBox = {Nothing, TextEspecie, TextSpecie, TextFormula, TextDescrip, TextSistema, TextHabito, TextClaseSis, TextNotHM, TextElSim, TextClasSN, TextSubgrupo, TextGrupo, TextSupergrupo, TextFamilia, TextSubclase, TextClase, TextHistoria, TextEtimologia, TextYacTipo}
        For i As Integer = 1 To Cajas.Length - 1
            Cajas(i).Text = If(Fila Is Nothing, "", Convert.ToString(Fila.Cells(i).Value))
        Next
    End Sub

    ' A species: its record and its varieties. CellClick returns to it after a variety was shown.
    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter, DataGridView1.CellClick
        If e.RowIndex < 0 Then Exit Sub
        GridActual = DataGridView1
        MuestraFila(DataGridView1.Rows(e.RowIndex))
        CargaVariedades(Convert.ToString(DataGridView1.Rows(e.RowIndex).Cells(1).Value))
    End Sub

    Private Sub DataGridView2_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellEnter
        If CargandoVariedades Or e.RowIndex < 0 Then Exit Sub
        GridActual = DataGridView2
        MuestraFila(DataGridView2.Rows(e.RowIndex))
    End Sub

    Private Sub BtnModifyObject_Click(sender As Object, e As EventArgs) Handles btnModifyObject.Click
        FrmGlosarioModifica.ShowDialog()
        ' A closed modal dialog is only hidden; once disposed, its Load reads the current row again.
        FrmGlosarioModifica.Dispose()
    End Sub

    Private Sub BtnDeleteObject_Click(sender As Object, e As EventArgs) Handles btnDeleteObject.Click
        ' With a Lenguaje other than 1 or 2 nothing is asked or deleted.
        Dim Respuesta = MsgBoxResult.No
        Select Case My.Settings.Lenguaje
            Case 1
                Respuesta = MsgBox("¿Desea realmente eliminar esta especie del glosario?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atención")
            Case 2
                Respuesta = MsgBox("Do you really want to delete this specie from the glossary?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atention")
        End Select
        If Respuesta = MsgBoxResult.No Then Exit Sub
        Try
            ' Only the current row is deleted: a species' varieties stay.
            Ejecuta("DELETE FROM Glosario WHERE ((Glosario.IdMin) = ?)", GridActual.CurrentRow.Cells(0).Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
        Recarga()
    End Sub

    Private Sub BtnFindObject_Click(sender As Object, e As EventArgs) Handles btnFindObject.Click
        FrmBuscarGlosario.ShowDialog()
    End Sub

    Private Sub CheckBoxFilter_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxFilter.CheckedChanged
        If CheckBoxFilter.Checked = False Then
            CheckBoxFilter.Visible = False
            ConectaMDB()
        End If
    End Sub

    Private Sub FrmGlosario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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

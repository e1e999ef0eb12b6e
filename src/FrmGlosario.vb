''' <summary>
''' Glosario de especies (tabla Glosario). La lista muestra las especies, que son las filas sin
''' Variedad; la rejilla de variedades, las filas de la especie actual que sí la tienen.
''' </summary>
Public Class FrmGlosario

    ' Rejilla de la fila actual (especie o variedad): la que editan y eliminan los botones.
    Public GridActual As DataGridView
    ' Valores de los ? de SQLFiltroGlosario, en su orden; los escribe FrmBuscarGlosario.
    Public ValoresFiltroGlosario As New List(Of Object)
    ' Mientras se enlaza la rejilla de variedades, su CellEnter no cambia la ficha.
    Private CargandoVariedades As Boolean

    Public Sub ConectaMDB()
        ' Las especies, ordenadas por su nombre en el idioma elegido.
        CargaEspecies("SELECT Glosario.* FROM Glosario WHERE ((Glosario.Variedad Is Null) Or (Glosario.Variedad = '')) ORDER BY Glosario." & If(My.Settings.Lenguaje = 2, "Specie", "Especie"))
    End Sub

    Public Sub FiltraMDB()
        CargaEspecies(SQLFiltroGlosario, ValoresFiltroGlosario.ToArray())
    End Sub

    ''' <summary>
    ''' Vuelve a cargar la lista tal como estaba: filtrada o entera.
    ''' </summary>
    Public Sub Recarga()
        If CheckBoxFilter.Checked Then FiltraMDB() Else ConectaMDB()
    End Sub

    Private Sub CargaEspecies(SentenciaSQL As String, ParamArray Valores() As Object)
        Dim Especies, Variedades As DataTable
        Try
            Especies = Consulta(SentenciaSQL, Valores)
            ' La especie de cada variedad, para contar las de las especies listadas.
            Variedades = Consulta("SELECT Glosario.Especie FROM Glosario WHERE (Glosario.Variedad <> '')")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Exit Sub
        End Try

        With DataGridView1
            .AutoGenerateColumns = True
            .DataSource = Especies
            ' Solo se ve el nombre, a todo el ancho: columna 1 (Especie) o 2 (Specie) según el idioma.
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

        ' Sin especies no hay fila actual: se vacía la ficha y no se puede editar ni eliminar.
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
            ' Solo se ve la columna 21, Variedad, a todo el ancho.
            For Each Columna As DataGridViewColumn In .Columns
                Columna.Visible = (Columna.Index = 21)
                Columna.Width = .Width - SystemInformation.VerticalScrollBarWidth - 5
            Next
            ' Sin celda actual, cualquier variedad que se pulse entra en CellEnter.
            .CurrentCell = Nothing
        End With
        CargandoVariedades = False
    End Sub

    ''' <summary>
    ''' Muestra una fila del glosario leyendo sus columnas por posición, como CargaGlosario de
    ''' FrmMinerales; sin fila, vacía la ficha.
    ''' </summary>
    Private Sub MuestraFila(Fila As DataGridViewRow)
        Dim Cajas() As TextBox = {Nothing, TextEspecie, TextSpecie, TextFormula, TextDescrip, TextSistema, TextHabito, TextClaseSis, TextNotHM, TextElSim, TextClasSN, TextSubgrupo, TextGrupo, TextSupergrupo, TextFamilia, TextSubclase, TextClase, TextHistoria, TextEtimologia, TextYacTipo}
        For i As Integer = 1 To Cajas.Length - 1
            Cajas(i).Text = If(Fila Is Nothing, "", Convert.ToString(Fila.Cells(i).Value))
        Next
    End Sub

    ' Una especie: su ficha y sus variedades. El clic vuelve a ella después de ver una variedad.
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
        ' Cerrado, el diálogo modal solo se oculta; descartado, su Load carga otra vez la fila actual.
        FrmGlosarioModifica.Dispose()
    End Sub

    Private Sub BtnDeleteObject_Click(sender As Object, e As EventArgs) Handles btnDeleteObject.Click
        ' Con un Lenguaje distinto de 1 o 2 no se pregunta y no se elimina.
        Dim Respuesta = MsgBoxResult.No
        Select Case My.Settings.Lenguaje
            Case 1
                Respuesta = MsgBox("¿Desea realmente eliminar esta especie del glosario?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atención")
            Case 2
                Respuesta = MsgBox("Do you really want to delete this specie from the glossary?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atention")
        End Select
        If Respuesta = MsgBoxResult.No Then Exit Sub
        Try
            ' Se elimina solo la fila actual: una especie no arrastra sus variedades.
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

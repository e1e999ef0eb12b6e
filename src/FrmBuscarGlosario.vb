''' <summary>
''' Searches the glossary species by the ticked boxes; Aplicar leaves the query in SQLFiltroGlosario
''' for FrmGlosario.
''' </summary>
Public Class FrmBuscarGlosario

    ' Values for the ? of the query, in order.
    Private ValoresFiltro As New List(Of Object)
    ' The query of the last search.
    Private SQLBusqueda As String

    ''' <summary>
    ''' Builds the species query with one Like condition per ticked box, stores it in
    ''' SQLBusqueda and shows how many species it returns.
    ''' </summary>
    Private Sub FiltrarGlosario()
        Dim Casillas() As CheckBox = {CheckBoxEspecie, CheckBoxFormula, CheckBoxSistema, CheckBoxClase, CheckBoxSubclase}
        Dim Textos() As TextBox = {TextEspecie, TextFormula, TextSistema, TextClase, TextSubclase}
        ' Species are matched by name in the chosen language.
        Dim Columnas() As String = {If(My.Settings.Lenguaje = 2, "Specie", "Especie"), "Formula", "Sistema", "Clase", "Subclase"}
        Dim Sql As String = "SELECT Glosario.* FROM Glosario WHERE ((Glosario.Variedad Is Null) Or (Glosario.Variedad = ''))"
        ValoresFiltro = New List(Of Object)
        For i As Integer = 0 To Casillas.Length - 1
            If Casillas(i).Checked Then
                Sql &= " And (Glosario." & Columnas(i) & " Like ?)"
                ValoresFiltro.Add("%" & Textos(i).Text & "%")
            End If
        Next
        Sql &= " ORDER BY Glosario." & Columnas(0)
        SQLBusqueda = Sql

        Try
            lblTotalObjects.Text = Consulta(Sql, ValoresFiltro.ToArray()).Rows.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Casilla_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxEspecie.CheckedChanged, CheckBoxFormula.CheckedChanged, CheckBoxSistema.CheckedChanged, CheckBoxClase.CheckedChanged, CheckBoxSubclase.CheckedChanged
        TextEspecie.Visible = CheckBoxEspecie.Checked
        TextFormula.Visible = CheckBoxFormula.Checked
        TextSistema.Visible = CheckBoxSistema.Checked
        TextClase.Visible = CheckBoxClase.Checked
        TextSubclase.Visible = CheckBoxSubclase.Checked
    End Sub

    Private Sub ButtonFiltro_Click(sender As Object, e As EventArgs) Handles ButtonFiltro.Click
        FiltrarGlosario()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Filter first, so that SQLFiltroGlosario matches the boxes as they are now.
        FiltrarGlosario()
        SQLFiltroGlosario = SQLBusqueda
        FrmGlosario.ValoresFiltroGlosario = ValoresFiltro
        FrmGlosario.CheckBoxFilter.Visible = True
        FrmGlosario.CheckBoxFilter.Checked = True
        FrmGlosario.FiltraMDB()
        Me.Close()
    End Sub

    Private Sub ButtonCancel2_Click(sender As Object, e As EventArgs) Handles ButtonCancel2.Click
        Me.Close()
    End Sub

    Private Sub FrmBuscarGlosario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select
        FiltrarGlosario()
    End Sub

End Class

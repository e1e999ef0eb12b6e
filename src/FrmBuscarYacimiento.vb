''' <summary>
''' Finds localities by the ticked boxes, shows the matches and their count, and can hand the search
''' to FrmYacimientos. Load fills the country list with each country that appears in Yacimientos.
''' FiltrarYac builds the query with one ? per ticked box, so SQLBusqueda and ValoresFiltro must
''' always be replaced together. Aplicar copies both to FrmYacimientos, ticks its filter box and
''' runs its FiltraMDB.
''' </summary>
Public Class FrmBuscarYacimiento

    ''' <summary>
    ''' Values for the ? of SQLBusqueda, in order; Aplicar hands both to FrmYacimientos.
    ''' </summary>
    Public ValoresFiltro As New List(Of Object)
    Private SQLBusqueda As String

    Private Sub FrmBuscarYacimiento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        Try
            ComboBoxPais.DataSource = Consulta("SELECT Yacimientos.Pais FROM Yacimientos GROUP BY Yacimientos.Pais HAVING(((Yacimientos.Pais) Is Not Null)) ORDER BY Yacimientos.Pais")
            ComboBoxPais.DisplayMember = "Pais"
            ' With no index chosen the combo starts blank, so a ticked Pais box with empty text
            ' becomes "%%" and matches any non-null country.
            ComboBoxPais.SelectedIndex = -1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select
    End Sub

    ''' <summary>
    ''' One Like '%text%' condition per ticked box, joined with And (none: all localities). The query
    ''' is left in SQLBusqueda and its values in ValoresFiltro; the grid shows the result and
    ''' its count.
    ''' </summary>
    Private Sub FiltrarYac()
        Dim Casillas() As CheckBox = {CheckBoxMina, CheckBoxLocalidad, CheckBoxMunicipio, CheckBoxRegion, CheckBoxPais, CheckBoxYacimiento}
        ' The three arrays line up by index; the combo is read through Text like the boxes.
        Dim Cajas() As Control = {TextMina, TextLocalidad, TextMunicipio, TextRegion, ComboBoxPais, TextYacimiento}
        Dim Columnas() As String = {"Mina", "Localidad", "Municipio", "Region", "Pais", "Yacimiento"}
        Dim Condiciones As New List(Of String)
        ValoresFiltro = New List(Of Object)
        For i As Integer = 0 To Casillas.Length - 1
            If Casillas(i).Checked Then
                Condiciones.Add("(([Yacimientos].[" & Columnas(i) & "]) Like ?)")
                ValoresFiltro.Add("%" & Cajas(i).Text & "%")
            End If
        Next
        ' For example, Mina "Au" and Pais "Chile" ticked give WHERE((Mina Like ?) And (Pais Like
        ' ?)) with values "%Au%" and "%Chile%".
        SQLBusqueda = "SELECT [Yacimientos].* FROM [Yacimientos]" & If(Condiciones.Count = 0, "", " WHERE(" & String.Join(" And ", Condiciones) & ")") & " ORDER BY [Yacimientos].Id " & If(OrdenDES, "DESC", "ASC")
        Try
            DataGridView1.DataSource = Consulta(SQLBusqueda, ValoresFiltro.ToArray())
        Catch ex As Exception
            MessageBox.Show("Error al hacer la consulta..." & ex.Message, "Filtrar")
        End Try
        lblTotalObjects.Text = DataGridView1.Rows.Count
    End Sub

    Private Sub ButtonFiltro_Click(sender As Object, e As EventArgs) Handles ButtonFiltro.Click
        FiltrarYac()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Filtering again here makes the query handed over match the boxes as they are now.
        FiltrarYac()
        SQLFiltroYacimiento = SQLBusqueda
        FrmYacimientos.ValoresFiltroYacimiento = ValoresFiltro
        FrmYacimientos.CheckBoxFilter.Visible = True
        FrmYacimientos.CheckBoxFilter.Checked = True
        FrmYacimientos.FiltraMDB()
        Me.Close()
    End Sub

    Private Sub ButtonCancel2_Click(sender As Object, e As EventArgs) Handles ButtonCancel2.Click
        Me.Close()
    End Sub

End Class

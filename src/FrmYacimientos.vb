Imports System.IO
Imports MiniExcelLibs

Public Class FrmYacimientos

    ' Values for the ? of SQLFiltroYacimiento, in order; FrmBuscarYacimiento writes them.
    Public ValoresFiltroYacimiento As New List(Of Object)

    Private Sub FrmYacimientos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select
        ConectaMDB()
    End Sub

    ''' <summary>
    ''' Loads all the localities, by Id in the order OrdenDES asks for, and hides the filter box.
    ''' </summary>
    Public Sub ConectaMDB()
        CheckBoxFilter.Visible = False
        MostrarYacimientos("SELECT * FROM Yacimientos ORDER BY Yacimientos.Id " & If(OrdenDES, "DESC", "ASC"))
    End Sub

    ''' <summary>
    ''' Loads the result of the search that FrmBuscarYacimiento left in SQLFiltroYacimiento.
    ''' </summary>
    Public Sub FiltraMDB()
        MostrarYacimientos(SQLFiltroYacimiento, ValoresFiltroYacimiento.ToArray())
    End Sub

    ''' <summary>
    ''' Reloads the list as it was: filtered or whole.
    ''' </summary>
    Private Sub Recarga()
        If CheckBoxFilter.Checked Then FiltraMDB() Else ConectaMDB()
    End Sub

    Private Sub MostrarYacimientos(ByVal SQL As String, ByVal ParamArray Valores() As Object)
        Try
            DataGridView1.DataSource = Consulta(SQL, Valores)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        lblTotalObjects.Text = DataGridView1.Rows.Count
        SeleccionaYacimiento()
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        SeleccionaYacimiento()
    End Sub

    ''' <summary>
    ''' Shows the record of the current row (cells in SELECT * order: Id, Yacimiento, Mina, Localidad,
    ''' Municipio, Provincia, Region, Pais, Mineralogia, Notas, Coordenadas), its photos and its pdfs.
    ''' </summary>
    Private Sub SeleccionaYacimiento()
        Dim Fila As DataGridViewRow = DataGridView1.CurrentRow
        Dim Cajas() As TextBox = {TextNumero, TextYacimiento, TextMina, TextLocalidad, TextMunicipio, TextProvincia, TextRegion, TextPais, TextMineralogia, TextNotas, TextCoordenadas}
        For i As Integer = 0 To Cajas.Length - 1
            Cajas(i).Text = If(Fila Is Nothing, "", Convert.ToString(Fila.Cells(i).Value))
        Next
        Dim Id As Object = If(Fila Is Nothing, -1, Fila.Cells(0).Value)
        Try
            DataGridViewFotos.DataSource = Consulta("SELECT * FROM [Fotos de Yacimientos] WHERE(([Fotos de Yacimientos].[IdYac]) = ?) ORDER BY [Fotos de Yacimientos].IdFoto", Id)
            DataGridViewPDF.DataSource = Consulta("SELECT * FROM [Biblio] WHERE(([Biblio].[Idyac]) = ?) ORDER BY [Biblio].Id", Id)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        PonFoto()
    End Sub

    Private Sub DataGridViewFotos_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridViewFotos.SelectionChanged
        PonFoto()
    End Sub

    ''' <summary>
    ''' Shows the current photo, read from the YAC folder, and its notes. A video or missing file
    ''' leaves the picture box empty.
    ''' </summary>
    Private Sub PonFoto()
        Dim Fila As DataGridViewRow = DataGridViewFotos.CurrentRow
        TextFotojpg.Text = If(Fila Is Nothing, "", Convert.ToString(Fila.Cells("Foto").Value))
        TextFotoNotas.Text = If(Fila Is Nothing, "", Convert.ToString(Fila.Cells("Notas").Value))
        PictureBoxFoto.Image = Nothing
        Dim Ruta As String = RutaYAC & "\" & TextFotojpg.Text
        If TextFotojpg.Text <> "" AndAlso ComprobarFoto(TextFotojpg.Text) AndAlso File.Exists(Ruta) Then
            Try
                Using Archivo As New FileStream(Ruta, FileMode.Open, FileAccess.Read)
                    PictureBoxFoto.Image = CorrectOrientation(Image.FromStream(Archivo))
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub btnAddObject_Click(sender As Object, e As EventArgs) Handles btnAddObject.Click
        NuevoYacimiento = True
        AbrirFicha()
    End Sub

    Private Sub btnModifyObject_Click(sender As Object, e As EventArgs) Handles btnModifyObject.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        NuevoYacimiento = False
        AbrirFicha()
    End Sub

    ''' <summary>
    ''' The record opens modal and is disposed on closing, so that its Load reads the row every time.
    ''' </summary>
    Private Sub AbrirFicha()
        FrmYacimientoNuevo.ShowDialog()
        FrmYacimientoNuevo.Dispose()
        Recarga()
    End Sub

    ''' <summary>
    ''' Deletes the current locality and its photo rows; the files in the YAC folder stay.
    ''' </summary>
    Private Sub btnDeleteObject_Click(sender As Object, e As EventArgs) Handles btnDeleteObject.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim respuesta As Object = MsgBoxResult.No
        Select Case My.Settings.Lenguaje
            Case 1
                respuesta = MsgBox("¿Desea realmente eliminar este yacimiento de la base de datos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atención")
            Case 2
                respuesta = MsgBox("Do you really want to delete this locality from the database?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atention")
        End Select
        If respuesta = MsgBoxResult.No Then Exit Sub
        Dim Id As Object = DataGridView1.CurrentRow.Cells(0).Value
        Try
            Ejecuta("DELETE FROM [Yacimientos] WHERE(([Yacimientos].[Id]) = ?)", Id)
            Ejecuta("DELETE FROM [Fotos de Yacimientos] WHERE(([Fotos de Yacimientos].[IdYac]) = ?)", Id)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
        Recarga()
    End Sub

    Private Sub btnFindObject_Click(sender As Object, e As EventArgs) Handles btnFindObject.Click
        FrmBuscarYacimiento.ShowDialog()
    End Sub

    Private Sub CheckBoxFilter_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxFilter.CheckedChanged
        If CheckBoxFilter.Checked = False Then ConectaMDB()
    End Sub

    Private Sub BtnExportar_Click(sender As Object, e As EventArgs) Handles BtnExportar.Click
        Using Dialogo As New SaveFileDialog With {.Filter = "Excel 2007 (*.xlsx)|*.xlsx", .FileName = "Yacimientos.xlsx"}
            If Dialogo.ShowDialog() = DialogResult.OK Then ExportarYacimientos(Dialogo.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' Writes the listed localities to an Excel workbook, one row per locality and the columns in
    ''' table order, with no header row: that is the sheet "Importar datos de Archivos Excel" reads
    ''' for Yacimientos, which takes the first row as data (HDR=NO).
    ''' </summary>
    Private Sub ExportarYacimientos(ByVal Ruta As String)
        Try
            MiniExcel.SaveAs(Ruta, DataGridView1.DataSource, printHeader:=False, sheetName:="Yacimientos", overwriteFile:=True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class

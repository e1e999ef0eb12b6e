Imports System.IO
Public Class FrmSalidas

    ''' <summary>
    ''' Lists the trips (Select * gives IdSal, Fecha, Salida, Compañeros, Minerales, [Notas 1],
    ''' [Notas 2]); the grid shows the first three, the card the rest of the current row.
    ''' </summary>
    Public Sub ConectaMDB()
        Dim Tabla As DataTable
        Try
            Tabla = Consulta("Select * from [Salidas] ORDER BY [Salidas].IdSal " & If(OrdenDES, "DESC", "ASC"))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Exit Sub
        End Try

        lblTotalObjects.Text = Tabla.Rows.Count
        ' With no rows the grid is unbound, and Edit and Delete, which read CurrentRow, are disabled.
        If Tabla.Rows.Count = 0 Then
            DataGridView1.DataSource = Nothing
            For Each caja As Control In {TextNumero, TextFecha, TextSalida, TextCompañeros, TextMinerales, TextNotas1, TextNotas2}
                caja.Text = ""
            Next
            CargaFotos(0)
            BtnModifyObject.Enabled = False
            BtnDeleteObject.Enabled = False
            Exit Sub
        End If
        BtnModifyObject.Enabled = True
        BtnDeleteObject.Enabled = True

        With DataGridView1
            .DataSource = Tabla
            .Columns(0).Width = 45
            .Columns(1).Width = 80
            .Columns(1).DefaultCellStyle.Format = "d"
            .Columns(2).Width = .Width - 125 - SystemInformation.VerticalScrollBarWidth - 5
            For i As Integer = 3 To 6
                .Columns(i).Visible = False
            Next
        End With
    End Sub

    Private Sub SeleccionaSalida()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim fila As DataGridViewRow = DataGridView1.CurrentRow
        Dim cajas As Control() = {TextNumero, TextFecha, TextSalida, TextCompañeros, TextMinerales, TextNotas1, TextNotas2}
        For i As Integer = 0 To 6
            cajas(i).Text = Convert.ToString(fila.Cells(i).Value)
        Next
        If TextFecha.Text <> "" Then TextFecha.Text = FormatDateTime(fila.Cells(1).Value, DateFormat.ShortDate)
        CargaFotos(fila.Cells(0).Value)
    End Sub

    ''' <summary>
    ''' Lists the photos and videos of the trip (files in RutaSAL); the grid shows the file name.
    ''' </summary>
    Private Sub CargaFotos(ByVal IdSal As Long)
        Try
            DataGridViewFotos.DataSource = Consulta("SELECT * FROM [Fotos de salidas] WHERE [Fotos de salidas].IdSal = ? ORDER BY [Fotos de salidas].IdFoto", IdSal)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Exit Sub
        End Try
        For Each columna As DataGridViewColumn In DataGridViewFotos.Columns
            columna.Visible = (columna.Name = "Foto")
        Next
        DataGridViewFotos.Columns("Foto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        PonFoto()
    End Sub

    ''' <summary>
    ''' Shows the current photo and its notes; a video or a missing file leaves the picture empty.
    ''' </summary>
    Private Sub PonFoto()
        PictureBoxFoto.Image = Nothing
        RichTextBoxFotoNotas.Text = ""
        If DataGridViewFotos.CurrentRow Is Nothing Then Exit Sub
        Dim Foto As String = Convert.ToString(DataGridViewFotos.CurrentRow.Cells("Foto").Value)
        RichTextBoxFotoNotas.Text = Convert.ToString(DataGridViewFotos.CurrentRow.Cells("Notas").Value)
        Dim Archivo As String = Path.Combine(RutaSAL, Foto)
        If ComprobarFoto(Foto) AndAlso File.Exists(Archivo) Then
            ' Read through a stream so the file stays free to be replaced or deleted.
            Using streamFoto As New FileStream(Archivo, FileMode.Open, FileAccess.Read)
                PictureBoxFoto.Image = New Bitmap(Image.FromStream(streamFoto))
            End Using
        End If
    End Sub

    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        SeleccionaSalida()
    End Sub

    Private Sub DataGridViewFotos_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridViewFotos.CurrentCellChanged
        PonFoto()
    End Sub

    Private Sub BtnAddObject_Click(sender As Object, e As EventArgs) Handles BtnAddObject.Click
        NuevaSalida = True
        FrmSalidaNueva.ShowDialog()
        ConectaMDB()
    End Sub

    Private Sub BtnModifyObject_Click(sender As Object, e As EventArgs) Handles BtnModifyObject.Click, DataGridView1.CellDoubleClick
        NuevaSalida = False
        FrmSalidaNueva.ShowDialog()
        ConectaMDB()
    End Sub

    ''' <summary>
    ''' Deletes the current trip and its photo rows; the files stay in RutaSAL.
    ''' </summary>
    Private Sub BtnDeleteObject_Click(sender As Object, e As EventArgs) Handles BtnDeleteObject.Click
        Dim Respuesta = MsgBoxResult.No
        Select Case My.Settings.Lenguaje
            Case 1
                Respuesta = MsgBox("¿Desea realmente eliminar esta salida de la base de datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención")
            Case 2
                Respuesta = MsgBox("Do you really want to delete this trip from the database?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atention")
        End Select
        If Respuesta = MsgBoxResult.No Then Exit Sub

        Dim IdSal As Object = DataGridView1.CurrentRow.Cells(0).Value
        Try
            Ejecuta("DELETE FROM [Salidas] WHERE [Salidas].IdSal = ?", IdSal)
            Ejecuta("DELETE FROM [Fotos de salidas] WHERE [Fotos de salidas].IdSal = ?", IdSal)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
        ConectaMDB()
    End Sub

    Private Sub FrmSalidas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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

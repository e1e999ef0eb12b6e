Imports System.IO
Public Class FrmSalidaNueva

    ''' <summary>
    ''' NuevaSalida = True opens a blank trip with the next free number; False loads the current row of
    ''' FrmSalidas. The photo panel works only on a trip already stored.
    ''' </summary>
    Private Sub FrmSalidaNueva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select

        Dim cajas As Control() = {TextNumero, TextFecha, TextSalida, TextCompañeros, TextMinerales, TextNotas1, TextNotas2}
        For Each caja As Control In cajas.Concat({TextBoxId, TextFotojpg, RichTextBoxFotoNotas})
            caja.Text = ""
        Next
        DataGridView1.DataSource = Nothing
        If NuevaSalida = True Then
            Dim Maximo As Object = Consulta("SELECT Max([Salidas].IdSal) AS MaxDeIdSal FROM [Salidas]").Rows(0)(0)
            TextNumero.Text = If(IsDBNull(Maximo), 1, Maximo + 1)
            Panel1.Enabled = False
        Else
            Dim fila As DataGridViewRow = FrmSalidas.DataGridView1.CurrentRow
            For i As Integer = 0 To 6
                cajas(i).Text = Convert.ToString(fila.Cells(i).Value)
            Next
            If TextFecha.Text <> "" Then TextFecha.Text = FormatDateTime(fila.Cells(1).Value, DateFormat.ShortDate)
            Panel1.Enabled = True
            CargaFotos()
        End If
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Dim SentenciaSQL As String
        ' Both statements take the values in the same order, the number last.
        If NuevaSalida = True Then
            SentenciaSQL = "INSERT INTO [Salidas] (Fecha, Salida, Compañeros, Minerales, [Notas 1], [Notas 2], IdSal) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Else
            SentenciaSQL = "UPDATE [Salidas] SET Fecha = ?, Salida = ?, Compañeros = ?, Minerales = ?, [Notas 1] = ?, [Notas 2] = ? WHERE IdSal = ?"
        End If
        Try
            Dim Fecha As Object = DBNull.Value
            If TextFecha.Text <> "" Then Fecha = CDate(TextFecha.Text)
            Ejecuta(SentenciaSQL, Fecha, TextSalida.Text, TextCompañeros.Text, TextMinerales.Text, TextNotas1.Text, TextNotas2.Text, CLng(TextNumero.Text))
            ' Once stored, the trip is edited from here on and its photos can be added.
            NuevaSalida = False
            Panel1.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Error al grabar el registro..." & ex.Message, "Salida")
        End Try
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub CargaFotos()
        TextBoxId.Text = ""
        TextFotojpg.Text = ""
        RichTextBoxFotoNotas.Text = ""
        DataGridView1.DataSource = Consulta("SELECT * FROM [Fotos de salidas] WHERE [Fotos de salidas].IdSal = ? ORDER BY [Fotos de salidas].IdFoto", CLng(TextNumero.Text))
        For Each columna As DataGridViewColumn In DataGridView1.Columns
            columna.Visible = (columna.Name = "Foto")
        Next
        DataGridView1.Columns("Foto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        TextBoxId.Text = Convert.ToString(DataGridView1.CurrentRow.Cells("IdFoto").Value)
        TextFotojpg.Text = Convert.ToString(DataGridView1.CurrentRow.Cells("Foto").Value)
        RichTextBoxFotoNotas.Text = Convert.ToString(DataGridView1.CurrentRow.Cells("Notas").Value)
    End Sub

    ''' <summary>
    ''' Picks a photo or video file for a new row; Guardar Foto stores it.
    ''' </summary>
    Private Sub ButtonAgregarFoto_Click(sender As Object, e As EventArgs) Handles ButtonAgregarFoto.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        TextBoxId.Text = ""
        TextFotojpg.Text = OpenFileDialog1.FileName
        RichTextBoxFotoNotas.Text = ""
    End Sub

    ''' <summary>
    ''' A file picked from elsewhere is copied into RutaSAL and the row keeps only its name. A new
    ''' row (no TextBoxId) is inserted, an existing one gets its name and notes updated.
    ''' </summary>
    Private Sub ButtonGuardarFoto_Click(sender As Object, e As EventArgs) Handles ButtonGuardarFoto.Click
        If TextFotojpg.Text = "" Then Exit Sub
        Try
            Dim Foto As String = Path.GetFileName(TextFotojpg.Text)
            Dim Destino As String = Path.Combine(RutaSAL, Foto)
            If Path.IsPathRooted(TextFotojpg.Text) AndAlso Path.GetFullPath(TextFotojpg.Text) <> Path.GetFullPath(Destino) Then
                File.Copy(TextFotojpg.Text, Destino, True)
            End If
            If TextBoxId.Text = "" Then
                Ejecuta("INSERT INTO [Fotos de salidas] (IdSal, Foto, Notas) VALUES (?, ?, ?)", CLng(TextNumero.Text), Foto, RichTextBoxFotoNotas.Text)
            Else
                Ejecuta("UPDATE [Fotos de salidas] SET Foto = ?, Notas = ? WHERE IdFoto = ?", Foto, RichTextBoxFotoNotas.Text, CLng(TextBoxId.Text))
            End If
        Catch ex As Exception
            MessageBox.Show("Error al grabar el archivo..." & ex.Message, "Salida")
        End Try
        CargaFotos()
    End Sub

    ''' <summary>
    ''' Removes the photo's row; the file stays in RutaSAL (FrmComprobarFotos lists such files).
    ''' </summary>
    Private Sub ButtonEliminarFoto_Click(sender As Object, e As EventArgs) Handles ButtonEliminarFoto.Click
        If TextBoxId.Text = "" Then Exit Sub
        Try
            Ejecuta("DELETE FROM [Fotos de salidas] WHERE IdFoto = ?", CLng(TextBoxId.Text))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        CargaFotos()
    End Sub

End Class

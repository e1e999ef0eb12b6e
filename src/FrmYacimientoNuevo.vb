Imports System.IO

Public Class FrmYacimientoNuevo

    ''' <summary>
    ''' NuevoYacimiento = True opens a blank record; False loads the current row of FrmYacimientos.
    ''' </summary>
    Private Sub FrmYacimientoNuevo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select
        If NuevoYacimiento = True Then
            NuevoregistroenBlanco()
        Else
            CargaRegistroMod()
        End If
    End Sub

    ''' <summary>
    ''' The record's text boxes in Yacimientos column order (without Link).
    ''' </summary>
    Private Function CajasFicha() As TextBox()
        Return {TextId, TextYacimiento, TextMina, TextLocalidad, TextMunicipio, TextProvincia, TextRegion, TextPais, TextMineralogia, TextNotas, TextCoordenadas}
    End Function

    ''' <summary>
    ''' Blank record with the Id after the table's highest (1 if it is empty).
    ''' </summary>
    Private Sub NuevoregistroenBlanco()
        For Each Caja As TextBox In CajasFicha()
            Caja.Text = ""
        Next
        Try
            Dim Maximo As Object = Consulta("SELECT Max([Yacimientos].[Id]) AS MaxDeId FROM [Yacimientos]").Rows(0)(0)
            TextId.Text = If(IsDBNull(Maximo), 1, Maximo + 1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        TextId.ReadOnly = False
        CargaFotos()
    End Sub

    Private Sub CargaRegistroMod()
        Dim Fila As DataGridViewRow = FrmYacimientos.DataGridView1.CurrentRow
        Dim Cajas() As TextBox = CajasFicha()
        For i As Integer = 0 To Cajas.Length - 1
            Cajas(i).Text = Convert.ToString(Fila.Cells(i).Value)
        Next
        TextId.ReadOnly = True
        CargaFotos()
    End Sub

    ''' <summary>
    ''' The locality's photos and videos. They can be added only once it is saved, as their rows
    ''' hold its Id.
    ''' </summary>
    Private Sub CargaFotos()
        Try
            DataGridView1.DataSource = Consulta("SELECT * FROM [Fotos de Yacimientos] WHERE(([Fotos de Yacimientos].[IdYac]) = ?) ORDER BY [Fotos de Yacimientos].IdFoto", TextId.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ButtonAgregarFoto.Enabled = Not NuevoYacimiento
        SeleccionaFoto()
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        SeleccionaFoto()
    End Sub

    Private Sub SeleccionaFoto()
        Dim Fila As DataGridViewRow = DataGridView1.CurrentRow
        TextFotojpg.Text = If(Fila Is Nothing, "", Convert.ToString(Fila.Cells("Foto").Value))
        RichTextBoxFotoNotas.Text = If(Fila Is Nothing, "", Convert.ToString(Fila.Cells("Notas").Value))
        ButtonEliminarFoto.Enabled = Fila IsNot Nothing
        ButtonGuardarFoto.Enabled = Fila IsNot Nothing
    End Sub

    ''' <summary>
    ''' Inserts the new locality (the record then switches to editing) or updates the one being edited.
    ''' </summary>
    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Dim Valores As New List(Of Object)
        For Each Caja As TextBox In CajasFicha().Skip(1)
            Valores.Add(Caja.Text)
        Next
        Valores.Add(TextId.Text)
        Try
            If NuevoYacimiento = True Then
                Ejecuta("INSERT INTO [Yacimientos] ( Yacimiento, Mina, Localidad, Municipio, Provincia, Region, Pais, Mineralogia, Notas, Coordenadas, Id ) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Valores.ToArray())
                NuevoYacimiento = False
                TextId.ReadOnly = True
                CargaFotos()
            Else
                Ejecuta("UPDATE [Yacimientos] SET Yacimiento = ?, Mina = ?, Localidad = ?, Municipio = ?, Provincia = ?, Region = ?, Pais = ?, Mineralogia = ?, Notas = ?, Coordenadas = ? WHERE(([Yacimientos].[Id]) = ?)", Valores.ToArray())
            End If
        Catch ex As Exception
            MessageBox.Show("Error al grabar el registro..." & ex.Message, "Yacimiento")
        End Try
    End Sub

    Private Sub ButtonNuevo_Click(sender As Object, e As EventArgs) Handles ButtonNuevo.Click
        NuevoYacimiento = True
        NuevoregistroenBlanco()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonAgregarFoto_Click(sender As Object, e As EventArgs) Handles ButtonAgregarFoto.Click
        Using Dialogo As New OpenFileDialog With {.Filter = "Fotos y vídeos|*.jpg;*.jpeg;*.bmp;*.gif;*.png;*.tif;*.wmf;*.mp4;*.avi;*.wmv;*.mov|*.*|*.*"}
            If Dialogo.ShowDialog() = DialogResult.OK Then AgregarFoto(Dialogo.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' Copies the file to the YAC folder, unless one with that name is already there, and adds it to
    ''' the locality's photos.
    ''' </summary>
    Private Sub AgregarFoto(ByVal Archivo As String)
        Dim Nombre As String = Path.GetFileName(Archivo)
        Try
            If Not File.Exists(RutaYAC & "\" & Nombre) Then File.Copy(Archivo, RutaYAC & "\" & Nombre)
            Ejecuta("INSERT INTO [Fotos de Yacimientos] ( IdYac, Foto, Notas ) VALUES (?, ?, ?)", TextId.Text, Nombre, "")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        CargaFotos()
    End Sub

    Private Sub ButtonGuardarFoto_Click(sender As Object, e As EventArgs) Handles ButtonGuardarFoto.Click
        Try
            Ejecuta("UPDATE [Fotos de Yacimientos] SET Notas = ? WHERE(([Fotos de Yacimientos].[IdFoto]) = ?)", RichTextBoxFotoNotas.Text, DataGridView1.CurrentRow.Cells("IdFoto").Value)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        CargaFotos()
    End Sub

    ''' <summary>
    ''' Removes the photo or video from the locality; the file stays in the YAC folder.
    ''' </summary>
    Private Sub ButtonEliminarFoto_Click(sender As Object, e As EventArgs) Handles ButtonEliminarFoto.Click
        Try
            Ejecuta("DELETE FROM [Fotos de Yacimientos] WHERE(([Fotos de Yacimientos].[IdFoto]) = ?)", DataGridView1.CurrentRow.Cells("IdFoto").Value)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        CargaFotos()
    End Sub

End Class

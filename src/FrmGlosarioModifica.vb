''' <summary>
''' Modifica la fila del glosario (especie o variedad) que está seleccionada en FrmGlosario.
''' </summary>
Public Class FrmGlosarioModifica

    ' IdMin de la fila que se edita.
    Private IdGlosario As Object

    ' Las cajas por posición de columna de Glosario; 0 (IdMin) y 20 (Link) no se editan.
    Private Function Cajas() As TextBox()
        Return {Nothing, TextEspecie, TextSpecie, TextFormula, TextDescrip, TextSistema, TextHabito, TextClaseSis, TextNotHM, TextElSim, TextClasSN, TextSubgrupo, TextGrupo, TextSupergrupo, TextFamilia, TextSubclase, TextClase, TextHistoria, TextEtimologia, TextYacTipo, Nothing, TextVariedad}
    End Function

    Private Sub FrmGlosarioModifica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select
        Dim Fila As DataGridViewRow = FrmGlosario.GridActual.CurrentRow
        IdGlosario = Fila.Cells(0).Value
        For i As Integer = 1 To 21
            If Cajas()(i) IsNot Nothing Then Cajas()(i).Text = Convert.ToString(Fila.Cells(i).Value)
        Next
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Dim Valores As New List(Of Object)
        For Each Caja As TextBox In Cajas()
            If Caja IsNot Nothing Then Valores.Add(Caja.Text)
        Next
        Valores.Add(IdGlosario)
        Try
            ' Las columnas en el orden de Cajas, que es el de la tabla.
            Ejecuta("UPDATE Glosario SET Especie = ?, Specie = ?, Formula = ?, Descripcion = ?, Sistema = ?, Habito = ?, ClaseSistema = ?, NotacionHM = ?, ElementosSimetria = ?, ClasificacionSN = ?, Subgrupo = ?, Grupo = ?, Supergrupo = ?, Familia = ?, Subclase = ?, Clase = ?, Historia = ?, Etimologia = ?, YacimientoTipo = ?, Variedad = ? WHERE IdMin = ?", Valores.ToArray())
        Catch ex As Exception
            MessageBox.Show("Error al grabar el registro..." & ex.Message, "Modificar Glosario")
        End Try
        Me.Close()
        FrmGlosario.Recarga()
    End Sub

    Private Sub ButtonCancel2_Click(sender As Object, e As EventArgs) Handles ButtonCancel2.Click
        Me.Close()
    End Sub

End Class

''' <summary>
''' Edits the glossary row (species or variety) that is selected in FrmGlosario.
''' </summary>
Public Class FrmGlosarioModifica

    ' IdMin of the row being edited.
    Private IdGlosario As Object

    ' The text boxes by Glosario column position; 0 (IdMin) and 20 (Link) are not edited.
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
            ' The columns in the order of Cajas, which is the table's.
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

Public Class FrmMineralesVisualizador

    ''' <summary>
    ''' Carga las opciones de "Ordenar por" en el idioma actual. Idioma_es e Idioma_en la llaman en
    ''' cada cambio de idioma.
    ''' </summary>
    Public Sub CargaOrdenarlistbox()
    End Sub

    Private Sub FrmMineralesVisualizador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select
    End Sub

End Class

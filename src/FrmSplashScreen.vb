''' <summary>
''' About box (Ayuda → Acerca de...): the program's title and version from My.Application.Info.
''' </summary>
Public Class FrmSplashScreen

    Private Sub FrmSplashScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        ' Idioma_es and Idioma_en have no block for this form: its texts are set here.
        Select Case My.Settings.Lenguaje
            Case 1
                Me.Text = "Acerca de"
                ButtonCerrar.Text = "Cerrar"
            Case 2
                Me.Text = "About"
                ButtonCerrar.Text = "Close"
        End Select
        LabelTitulo.Text = My.Application.Info.Title
        LabelVersion.Text = My.Application.Info.Version.ToString()
    End Sub

    Private Sub ButtonCerrar_Click(sender As Object, e As EventArgs) Handles ButtonCerrar.Click
        Me.Close()
    End Sub

End Class

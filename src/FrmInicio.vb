''' <summary>
''' Sets up the start screen on load: Inicia applies the saved font, collector text, background
''' colour and image, then puts Label2 directly below LabelColeccionMinerales. The Resize handler
''' repeats that placement.
''' </summary>
Public Class FrmInicio

    Public Sub Inicia()
        If FuenteUsuario <> "" Then
            Label2.Font = GetFontByString(Principal.FuenteUsuario)
            ' Worked number: a 14-point user font gives LabelColeccionMinerales a 4-point font in
            ' Label2's typeface; at 10 points or less its font is left unchanged.
            If Label2.Font.Size > 10 Then
                LabelColeccionMinerales.Font = New Font(Label2.Font.Name, Label2.Font.Size - 10)
            End If
        End If
        Label2.Text = Principal.Coleccionista
        If TrueColorInicio = True Then
            ' ColorInicio is converted with CInt to an ARGB integer and is applied only when
            ' TrueColorInicio is set.
            Me.BackColor = Color.FromArgb(CInt(ColorInicio))
        End If

        If IO.File.Exists(RutaFotoInicio) Then
            Me.BackgroundImage = Image.FromFile(RutaFotoInicio)
        Else
            ' When the saved path is missing, AGMiner.jpg beside the executable is loaded and its
            ' path is stored back into RutaFotoInicio.
            If IO.File.Exists(My.Application.Info.DirectoryPath & "/AGMiner.jpg") Then
                Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/AGMiner.jpg")
                RutaFotoInicio = My.Application.Info.DirectoryPath & "/AGMiner.jpg"
            End If
        End If
        Label2.Top = LabelColeccionMinerales.Top + LabelColeccionMinerales.Height
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' PictureBox2 is shown by one click on PictureBox1 and hidden only by a double click on
        ' itself.
        PictureBox2.Visible = True
    End Sub

    Private Sub PictureBox2_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox2.DoubleClick
        PictureBox2.Visible = False
    End Sub

    Private Sub FrmInicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The window is maximized before Inicia runs, so the label placement uses the full-size
        ' window.
        Me.WindowState = FormWindowState.Maximized
        Inicia()
    End Sub

    Private Sub FrmInicio_Validated(sender As Object, e As EventArgs) Handles Me.Validated
    End Sub

    Private Sub FrmInicio_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Label2.Top = LabelColeccionMinerales.Top + LabelColeccionMinerales.Height
    End Sub

End Class

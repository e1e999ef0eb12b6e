''' <summary>
''' Lets the user close the viewer or permanently delete the file whose path is in TextArchivo, but
''' offers deletion only for files with a JPEG extension. The public listboxnumero field tells which
''' list in FrmComprobarFotos the file came from. After a confirmation worded by
''' My.Settings.Lenguaje, the wmpPLAYER control and PictureBox1 are emptied before the file is
''' deleted. Once the file is confirmed gone, its entry is removed from that list.
''' </summary>
Public Class FrmVerFoto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only 2, 4 and 6 pick a list in FrmComprobarFotos, and the caller must set it before a
    ''' delete.
    ''' </summary>
    Public listboxnumero As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        ' Starts as No, so a Lenguaje value other than 1 or 2 shows no prompt and exits without
        ' deleting.
        Dim Respuesta As Object = MsgBoxResult.No
        Select Case My.Settings.Lenguaje
            Case 1
                Respuesta = MsgBox("¿Desea realmente eliminar esta foto la base de datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención")
            Case 2
                Respuesta = MsgBox("Do you really want to delete this photo from the database?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atention")


        End Select
        If Respuesta = MsgBoxResult.No Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        wmpPLAYER.currentPlaylist.clear()
        wmpPLAYER.URL = vbNullString
        wmpPLAYER.Refresh()

        Me.PictureBox1.Image = Nothing

        If My.Computer.FileSystem.FileExists(TextArchivo.Text) Then
            ' UICancelOption.DoNothing makes a cancelled shell dialog return normally instead of
            ' raising an exception, which is why existence is checked again afterwards.
            My.Computer.FileSystem.DeleteFile(TextArchivo.Text, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)

            ' Removes the entry selected in FrmComprobarFotos, so that selection must still be the
            ' file shown here. Values other than 2, 4 or 6 leave every list unchanged, and so does
            ' a delete cancelled in the shell's own dialog.
            If Not My.Computer.FileSystem.FileExists(TextArchivo.Text) Then
                Select Case listboxnumero
                    Case 2
                        FrmComprobarFotos.ListBox2.Items.RemoveAt(FrmComprobarFotos.ListBox2.SelectedIndex)


                    Case 4
                        FrmComprobarFotos.ListBox4.Items.RemoveAt(FrmComprobarFotos.ListBox4.SelectedIndex)


                    Case 6
                        FrmComprobarFotos.ListBox6.Items.RemoveAt(FrmComprobarFotos.ListBox6.SelectedIndex)


                End Select
            End If

        End If

        ' Reached whether or not the file existed, so the form closes in both cases.
        Me.Cursor = Cursors.Default
        Me.Close()

    End Sub

    Private Sub FrmVerFoto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ColorVentana is converted with CInt and read as one packed ARGB value.
        If Principal.TrueColorVentana = True Then Me.BackColor = System.Drawing.Color.FromArgb(CInt(Principal.ColorVentana))

    End Sub

    Private Sub FrmVerFoto_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The match is exact, so ".jpg" or ".JPG" shows the delete button but ".Jpg" or ".jpeg"
        ' hides it. Running on each repaint keeps the button in step with TextArchivo.
        If (System.IO.Path.GetExtension((TextArchivo.Text)) <> ".jpg") And (System.IO.Path.GetExtension((TextArchivo.Text)) <> ".JPG") Then
            ButtonCancel.Visible = False

        Else
            ButtonCancel.Visible = True

        End If
    End Sub
End Class

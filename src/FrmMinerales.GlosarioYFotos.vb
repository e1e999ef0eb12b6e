' Fills the mineral description boxes from the Glosario table and shows the photos and videos
' stored for the mineral in the grid's current row; it also handles the record navigation, add and
' edit buttons. Entering a grid cell runs SeleccionaMineral and then CargaFotoMin. CargaFotoMin
' reads the media rows into MatrizFotos, and into MatrizFotosJPG and MatrizFotosMP4 when both
' kinds exist, then calls PonFotoMin, which shows one entry from whichever array the filter
' buttons select. The navigation buttons only move the current cell, and that raises CellEnter,
' which reloads the data. Each load opens its own OLE DB connection to the Access file at RutaBD.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class FrmMinerales
    Inherits Form

    ''' <summary>
    ''' Fills the description boxes from the Glosario row whose Especie column (Lenguaje 1) or
    ''' Specie column (Lenguaje 2) equals nombremineral; a null nombremineral is matched as an empty
    ''' string. When the current grid row has a variety, the variety must match too; if no such row
    ''' exists, the species alone is matched. Any other Lenguaje value keeps the Especie query
    ''' without a variety.
    ''' </summary>
    Private Sub CargaGlosario(nombremineral As String)
        Dim nombretabla As String = "[Glosario]"
        Dim consultamax As String = "Select Max(" & nombretabla & ".[IdMin]) As MaxDeIdMin FROM " & nombretabla
        ' The ACE OLE DB 12.0 provider opens the Access database file whose path is in RutaBD.
        Dim connectString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Dim ds As New DataSet
        Dim myConnection As New OleDb.OleDbConnection(connectString)
        Dim strSQL As String
        Dim conVariedad As Boolean = False

        ' The third cell of the current row holds the variety. An empty or null cell converts to
        ' "", which selects the species-only query.
        Dim variedad As String = Convert.ToString(DataGridView1.CurrentRow.Cells(2).Value)

        strSQL = "SELECT Glosario.* From Glosario WHERE (((Glosario.Especie)=?))"
        Select Case My.Settings.Lenguaje
            Case 1
                strSQL = "SELECT Glosario.* From Glosario WHERE (((Glosario.Especie)=?))"
                If variedad <> "" Then
                    strSQL = "SELECT Glosario.* FROM Glosario WHERE (((Glosario.Especie)=?) AND ((Glosario.Variedad)=?))"
                    conVariedad = True
                End If
            Case 2
                strSQL = "SELECT Glosario.* From Glosario WHERE (((Glosario.Specie)=?))"
                If variedad <> "" Then
                    strSQL = "SELECT Glosario.* FROM Glosario WHERE (((Glosario.Specie)=?) AND ((Glosario.Variedad)=?))"
                    conVariedad = True
                End If
        End Select

        ' This first pass only tests whether the variety query finds anything. If it finds
        ' nothing, strSQL and conVariedad drop back to the species query for the second pass.
        ' Errors here are ignored, so the second pass still runs with the query chosen last.
        Try
            myConnection.Open()
            Dim Comando As New OleDb.OleDbCommand(strSQL, myConnection)
            ' OLE DB binds parameters by position, not by name, so the species value must be added
            ' before the variety to match the order of the ? marks.
            Comando.Parameters.AddWithValue("?", If(nombremineral, ""))
            If conVariedad Then Comando.Parameters.AddWithValue("?", variedad)
            Dim adaptador As New OleDb.OleDbDataAdapter(Comando)
            adaptador.Fill(ds, nombretabla)
            If ds.Tables(nombretabla).Rows.Count = 0 Then
                Select Case My.Settings.Lenguaje
                    Case 1
                        strSQL = "SELECT Glosario.* From Glosario WHERE (((Glosario.Especie)=?))"
                        conVariedad = False
                    Case 2
                        strSQL = "SELECT Glosario.* From Glosario WHERE (((Glosario.Specie)=?))"
                        conVariedad = False
                End Select
            End If
            myConnection.Close()
        Catch ex As Exception
        End Try

        ' Both passes fill the same DataSet table. When the first pass found rows, row 0 is its
        ' match; otherwise row 0 is the first species-only match.
        Try
            myConnection.Open()
            Dim Comando As New OleDb.OleDbCommand(strSQL, myConnection)
            Comando.Parameters.AddWithValue("?", If(nombremineral, ""))
            If conVariedad Then Comando.Parameters.AddWithValue("?", variedad)
            Dim adaptador As New OleDb.OleDbDataAdapter(Comando)
            adaptador.Fill(ds, nombretabla)
            ' When nothing matches, every box is cleared so that no value from the previously
            ' shown mineral remains, and the connection is closed before leaving.
            If ds.Tables(nombretabla).Rows.Count = 0 Then
                TextFormula.Text = ""
                TextFormula2.Text = ""
                TextDescrip.Text = ""
                TextSistema.Text = ""
                TextHabito.Text = ""
                TextClaseSis.Text = ""
                TextNotHM.Text = ""
                TextElSim.Text = ""
                TextClasSN.Text = ""
                TextSubgrupo.Text = ""
                TextGrupo.Text = ""
                TextSupergrupo.Text = ""
                TextFamilia.Text = ""
                TextSubclase.Text = ""
                TextClase.Text = ""
                TextHistoria.Text = ""
                TextEtimologia.Text = ""
                TextYacTipo.Text = ""
                TextLink.Text = ""
                myConnection.Close()
                Exit Sub
            End If

            ' Columns are read by ordinal, 3 through 20, so this code depends on the column order
            ' of Glosario. Column 3 feeds both formula boxes, and each DBNull becomes an empty
            ' box.
            If ds.Tables(nombretabla).Rows(0)(3) Is DBNull.Value Then
                TextFormula.Text = ""
                TextFormula2.Text = ""
            Else
                TextFormula.Text = ds.Tables(nombretabla).Rows(0)(3)
                TextFormula2.Text = ds.Tables(nombretabla).Rows(0)(3)
            End If
            If ds.Tables(nombretabla).Rows(0)(4) Is DBNull.Value Then
                TextDescrip.Text = ""
            Else
                TextDescrip.Text = ds.Tables(nombretabla).Rows(0)(4)
            End If

            If ds.Tables(nombretabla).Rows(0)(5) Is DBNull.Value Then
                TextSistema.Text = ""
            Else
                TextSistema.Text = ds.Tables(nombretabla).Rows(0)(5)
            End If
            If ds.Tables(nombretabla).Rows(0)(6) Is DBNull.Value Then
                TextHabito.Text = ""
            Else
                TextHabito.Text = ds.Tables(nombretabla).Rows(0)(6)
            End If
            If ds.Tables(nombretabla).Rows(0)(7) Is DBNull.Value Then
                TextClaseSis.Text = ""
            Else
                TextClaseSis.Text = ds.Tables(nombretabla).Rows(0)(7)
            End If
            If ds.Tables(nombretabla).Rows(0)(8) Is DBNull.Value Then
                TextNotHM.Text = ""
            Else
                TextNotHM.Text = ds.Tables(nombretabla).Rows(0)(8)
            End If
            If ds.Tables(nombretabla).Rows(0)(9) Is DBNull.Value Then
                TextElSim.Text = ""
            Else
                TextElSim.Text = ds.Tables(nombretabla).Rows(0)(9)
            End If
            If ds.Tables(nombretabla).Rows(0)(10) Is DBNull.Value Then
                TextClasSN.Text = ""
            Else
                TextClasSN.Text = ds.Tables(nombretabla).Rows(0)(10)
            End If
            If ds.Tables(nombretabla).Rows(0)(11) Is DBNull.Value Then
                TextSubgrupo.Text = ""
            Else
                TextSubgrupo.Text = ds.Tables(nombretabla).Rows(0)(11)
            End If
            If ds.Tables(nombretabla).Rows(0)(12) Is DBNull.Value Then
                TextGrupo.Text = ""
            Else
                TextGrupo.Text = ds.Tables(nombretabla).Rows(0)(12)
            End If
            If ds.Tables(nombretabla).Rows(0)(13) Is DBNull.Value Then
                TextSupergrupo.Text = ""
            Else
                TextSupergrupo.Text = ds.Tables(nombretabla).Rows(0)(13)
            End If
            If ds.Tables(nombretabla).Rows(0)(14) Is DBNull.Value Then
                TextFamilia.Text = ""
            Else
                TextFamilia.Text = ds.Tables(nombretabla).Rows(0)(14)
            End If
            If ds.Tables(nombretabla).Rows(0)(15) Is DBNull.Value Then
                TextSubclase.Text = ""
            Else
                TextSubclase.Text = ds.Tables(nombretabla).Rows(0)(15)
            End If
            If ds.Tables(nombretabla).Rows(0)(16) Is DBNull.Value Then
                TextClase.Text = ""
            Else
                TextClase.Text = ds.Tables(nombretabla).Rows(0)(16)
            End If
            If ds.Tables(nombretabla).Rows(0)(17) Is DBNull.Value Then
                TextHistoria.Text = ""
            Else
                TextHistoria.Text = ds.Tables(nombretabla).Rows(0)(17)
            End If
            If ds.Tables(nombretabla).Rows(0)(18) Is DBNull.Value Then
                TextEtimologia.Text = ""
            Else
                TextEtimologia.Text = ds.Tables(nombretabla).Rows(0)(18)
            End If
            If ds.Tables(nombretabla).Rows(0)(19) Is DBNull.Value Then
                TextYacTipo.Text = ""
            Else
                TextYacTipo.Text = ds.Tables(nombretabla).Rows(0)(19)
            End If
            If ds.Tables(nombretabla).Rows(0)(20) Is DBNull.Value Then
                TextLink.Text = ""
            Else
                TextLink.Text = ds.Tables(nombretabla).Rows(0)(20)
            End If
            myConnection.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the file name and notes of every Fotos de minerales row whose Idminer equals the first
    ''' cell of the current grid row, fills the media arrays and shows the first entry. Nothing
    ''' happens while TextNumero is empty.
    ''' </summary>
    Private Sub CargaFotoMin()
        If TextNumero.Text = "" Then Exit Sub
        Dim nombretabla As String = "[Fotos de minerales]"
        Dim strSQL As String = "Select [Fotos de minerales].[Idminer], [Fotos de minerales].[Foto], [Fotos de minerales].[Observaciones] FROM [Fotos de minerales] WHERE((([Fotos de minerales].[Idminer]) = ?))"
        Dim connectString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Dim ds As New DataSet
        Dim myConnection As New OleDb.OleDbConnection(connectString)

        Try
            myConnection.Open()
            Dim Comando As New OleDb.OleDbCommand(strSQL, myConnection)
            Comando.Parameters.AddWithValue("?", DataGridView1.CurrentRow.Cells(0).Value)
            Dim adaptador As New OleDb.OleDbDataAdapter(Comando)
            adaptador.Fill(ds, nombretabla)


            ' The array gets one row more than there are records, so its UBound equals the record
            ' count and PonFotoMin uses it as the total. Three records give MatrizFotos(3, 2),
            ' with rows 0 to 2 filled, row 3 empty and the label "1 / 3". Zero records give an
            ' upper bound of 0, which PonFotoMin reads as no media.
            If ds.Tables(nombretabla).Rows.Count > 0 Then
                ReDim MatrizFotos(ds.Tables(nombretabla).Rows.Count, 2)
            Else
                ReDim MatrizFotos(0, 2)
                myConnection.Close()
                ' With no media there is nothing to filter, so the filter buttons go too.
                Filtrafotos.Visible = False
                Filtravideos.Visible = False
                PonFotoMin(0)
                Exit Sub
            End If
            ' The split arrays are reset to bound 0 on every load so that no entries from the
            ' previous mineral are kept. iFoto restarts at 0 to match the first entry shown below.
            ReDim MatrizFotosJPG(0, 2)
            ReDim MatrizFotosMP4(0, 2)
            iFoto = 0
            Dim i As Integer
            Dim numFotos As Integer = 0
            Dim numVideos As Integer = 0
            For i = 0 To ds.Tables(nombretabla).Rows.Count - 1
                MatrizFotos(i, 0) = ds.Tables(nombretabla).Rows(i)("Foto").ToString
                MatrizFotos(i, 1) = ds.Tables(nombretabla).Rows(i)("Observaciones").ToString
                ' When ComprobarFoto returns True the name counts as a picture; anything else
                ' counts as a video.
                If ComprobarFoto(MatrizFotos(i, 0)) = True Then
                    numFotos = numFotos + 1
                Else
                    numVideos = numVideos + 1
                End If
            Next
            ' The split arrays and filter buttons are set up only when both kinds are present;
            ' with a single kind, the unfiltered list already holds only that kind. For example, 2
            ' pictures and 1 video give MatrizFotosJPG(2, 2) and MatrizFotosMP4(1, 2), again one
            ' row larger than the count.
            If numFotos > 0 And numVideos > 0 Then
                Filtrafotos.Visible = True
                Filtravideos.Visible = True
                ReDim MatrizFotosJPG(numFotos, 2)
                ReDim MatrizFotosMP4(numVideos, 2)
                Dim iJPG As Integer = 0
                Dim iMP4 As Integer = 0
                For i = 0 To ds.Tables(nombretabla).Rows.Count - 1
                    If ComprobarFoto(MatrizFotos(i, 0)) = True Then
                        MatrizFotosJPG(iJPG, 0) = ds.Tables(nombretabla).Rows(i)("Foto").ToString
                        MatrizFotosJPG(iJPG, 1) = ds.Tables(nombretabla).Rows(i)("Observaciones").ToString
                        iJPG = iJPG + 1
                    Else
                        MatrizFotosMP4(iMP4, 0) = ds.Tables(nombretabla).Rows(i)("Foto").ToString
                        MatrizFotosMP4(iMP4, 1) = ds.Tables(nombretabla).Rows(i)("Observaciones").ToString
                        iMP4 = iMP4 + 1
                    End If
                Next
            Else
                Filtrafotos.Visible = False
                Filtravideos.Visible = False
            End If

            PonFotoMin(0)
            myConnection.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows entry i of the array chosen by the filter state: the placeholder when there is no
    ''' media, MatrizFotos when no filter is checked or the filters are hidden, and otherwise
    ''' MatrizFotosJPG or MatrizFotosMP4. The label shows i + 1 over that array's UBound, which is
    ''' its entry count, so i should stay below that count.
    ''' </summary>
    Private Sub PonFotoMin(i As Integer)

        ' A UBound of 0 is the no-media state set by CargaFotoMin. The player is stopped before it
        ' is hidden, and AGMinerMin.jpg from the application folder is shown instead.
        If UBound(MatrizFotos) = 0 Then
            TextFotojpg.Text = ""
            RichTextBoxFotoNotas.Text = ""
            If wmpPLAYER.Visible = True Then wmpPLAYER.Ctlcontrols.stop()
            wmpPLAYER.Visible = False
            PictureBoxFoto.Visible = True
            Select Case My.Settings.Lenguaje
                Case 1
                    LabelFoto.Text = "0" & " / " & "0"
                Case 2
                    LabelFoto.Text = "0" & " / " & "0"
            End Select
            Try
                PictureBoxFoto.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/AGMinerMin.jpg")
            Catch ex As Exception
                Select Case My.Settings.Lenguaje
                    Case 1
                        MessageBox.Show("No existe el fichero " & My.Application.Info.DirectoryPath & "\AGMinerMin.jpg")
                    Case 2
                        MessageBox.Show("The " & My.Application.Info.DirectoryPath & "\AGMinerMin.jpg file does not exist")
                End Select
            End Try

        ElseIf Filtrafotos.Checked = False And Filtravideos.Checked = False Or Filtrafotos.Visible = False Then

            ' And binds tighter than Or, so this branch runs when neither filter is checked or
            ' when the filters are hidden, whatever their checked state.
            TextFotojpg.Text = MatrizFotos(i, 0)
            RichTextBoxFotoNotas.Text = MatrizFotos(i, 1)
            Select Case My.Settings.Lenguaje
                Case 1
                    LabelFoto.Text = i + 1 & " / " & UBound(MatrizFotos)
                Case 2
                    LabelFoto.Text = i + 1 & " / " & UBound(MatrizFotos)
            End Select
            If wmpPLAYER.Visible = True Then wmpPLAYER.Ctlcontrols.stop()

            Try
                ' File names are taken relative to RutaFOTOS. An existing file is shown as a
                ' picture or played as a video, depending on ComprobarFoto. Any exception in this
                ' block is reported with that file's path.
                If File.Exists(RutaFOTOS & "\" & MatrizFotos(i, 0)) Then
                    If ComprobarFoto(MatrizFotos(i, 0)) = True Then
                        PictureBoxFoto.Visible = True
                        wmpPLAYER.Visible = False
                        ' The stream is opened read-only, and closed even when the picture can't be decoded.
                        Using streamFoto As New FileStream(RutaFOTOS & "\" & MatrizFotos(i, 0), FileMode.Open, FileAccess.Read)
                            PictureBoxFoto.Image = Image.FromStream(streamFoto)
                            CorrectOrientation(PictureBoxFoto.Image)
                        End Using
                    Else
                        PictureBoxFoto.Visible = False
                        wmpPLAYER.Visible = True
                        wmpPLAYER.URL = RutaFOTOS & "\" & MatrizFotos(i, 0)
                    End If
                Else
                    ' A missing file shows the placeholder, even where a video was playing.
                    wmpPLAYER.Visible = False
                    PictureBoxFoto.Visible = True
                    Try
                        PictureBoxFoto.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/AGMinerMin.jpg")
                    Catch ex As Exception
                        Select Case My.Settings.Lenguaje
                            Case 1
                                MessageBox.Show("No existe el fichero " & RutaFOTOS & "\AGMinerMin.jpg")
                            Case 2
                                MessageBox.Show("The " & RutaFOTOS & "\AGMinerMin.jpg file does not exist")
                        End Select
                    End Try

                End If
            Catch ex As Exception
                Select Case My.Settings.Lenguaje
                    Case 1
                        MessageBox.Show("No existe el fichero " & RutaFOTOS & "\" & MatrizFotos(i, 0))
                    Case 2
                        MessageBox.Show("The " & RutaFOTOS & "\" & MatrizFotos(i, 0) & " file does not exist")
                End Select
            End Try

        ElseIf Filtrafotos.Checked = True And Filtrafotos.Visible = True Then
            ' The picture filter is tested before the video filter, so if both are checked the
            ' picture list wins. The player is stopped and hidden because this list holds only
            ' pictures.
            TextFotojpg.Text = MatrizFotosJPG(i, 0)
            RichTextBoxFotoNotas.Text = MatrizFotosJPG(i, 1)
            Select Case My.Settings.Lenguaje
                Case 1
                    LabelFoto.Text = i + 1 & " / " & UBound(MatrizFotosJPG)
                Case 2
                    LabelFoto.Text = i + 1 & " / " & UBound(MatrizFotosJPG)
            End Select
            If wmpPLAYER.Visible = True Then wmpPLAYER.Ctlcontrols.stop()
            wmpPLAYER.Visible = False
            PictureBoxFoto.Visible = True
            If File.Exists(RutaFOTOS & "\" & MatrizFotosJPG(i, 0)) Then
                ' A picture that can't be decoded is reported, and its stream is closed.
                Try
                    Using streamFoto As New FileStream(RutaFOTOS & "\" & MatrizFotosJPG(i, 0), FileMode.Open, FileAccess.Read)
                        PictureBoxFoto.Image = Image.FromStream(streamFoto)
                        CorrectOrientation(PictureBoxFoto.Image)
                    End Using
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                Try
                    PictureBoxFoto.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/AGMinerMin.jpg")
                Catch ex As Exception
                    Select Case My.Settings.Lenguaje
                        Case 1
                            MessageBox.Show("No existe el fichero " & RutaFOTOS & "\AGMinerMin.jpg")
                        Case 2
                            MessageBox.Show("The " & RutaFOTOS & "\AGMinerMin.jpg file does not exist")
                    End Select
                End Try
            End If
        ElseIf Filtravideos.Checked = True And Filtrafotos.Visible = True Then


            ' For the video filter the player is stopped before a new URL is set. A missing file
            ' hides the player again and shows the placeholder picture.
            TextFotojpg.Text = MatrizFotosMP4(i, 0)
            RichTextBoxFotoNotas.Text = MatrizFotosMP4(i, 1)
            Select Case My.Settings.Lenguaje
                Case 1
                    LabelFoto.Text = i + 1 & " / " & UBound(MatrizFotosMP4)
                Case 2
                    LabelFoto.Text = i + 1 & " / " & UBound(MatrizFotosMP4)
            End Select
            If wmpPLAYER.Visible = True Then wmpPLAYER.Ctlcontrols.stop()
            PictureBoxFoto.Visible = False
            wmpPLAYER.Visible = True
            If File.Exists(RutaFOTOS & "\" & MatrizFotosMP4(i, 0)) Then
                wmpPLAYER.URL = RutaFOTOS & "\" & MatrizFotosMP4(i, 0)
            Else
                If wmpPLAYER.Visible = True Then wmpPLAYER.Ctlcontrols.stop()
                wmpPLAYER.Visible = False
                PictureBoxFoto.Visible = True
                Try
                    PictureBoxFoto.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/AGMinerMin.jpg")
                Catch ex As Exception
                    Select Case My.Settings.Lenguaje
                        Case 1
                            MessageBox.Show("No existe el fichero " & RutaFOTOS & "\AGMinerMin.jpg")
                        Case 2
                            MessageBox.Show("The " & RutaFOTOS & "\AGMinerMin.jpg file does not exist")
                    End Select

                End Try
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs on every cell entry, including entries made when the navigation buttons set
    ''' CurrentCell. A checked CheckBoxProtegido shows image 0 and disables deletion; unchecked, it
    ''' shows image 1 and enables deletion. The selected mineral and its media are then reloaded.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        If CheckBoxProtegido.Checked = True Then
            CheckBoxProtegido.Image = ImageList2.Images(0)
            btnDeleteObject.Enabled = False
        Else
            CheckBoxProtegido.Image = ImageList2.Images(1)
            btnDeleteObject.Enabled = True
        End If
        SeleccionaMineral()
        CargaFotoMin()
    End Sub

    Private Sub BtnAddObject_Click(sender As Object, e As EventArgs) Handles btnAddObject.Click
        ' True tells FrmMineralNuevo to add a new mineral. The dialog is modal, so this form waits
        ' until it closes; it is then disposed, so that the next opening runs its Load again.
        NuevoMineralCole = True
        FrmMineralNuevo.ShowDialog()
        FrmMineralNuevo.Dispose()
    End Sub
    ''' <summary>
    ''' Hovering turns labelNew dark red, and MouseLeave restores black.
    ''' </summary>
    Private Sub BtnAddObject_MouseMove(sender As Object, e As MouseEventArgs) Handles btnAddObject.MouseMove
        labelNew.ForeColor = Color.FromArgb(200, 0, 0)
    End Sub
    Private Sub BtnAddObject_MouseLeave(sender As Object, e As EventArgs) Handles btnAddObject.MouseLeave
        labelNew.ForeColor = Color.FromArgb(0, 0, 0)
    End Sub
    Private Sub UnoAde_Click(sender As Object, e As EventArgs) Handles UnoAde.Click
        ' lblTotalObjects.Text is converted to a number and taken as the row count, so the last
        ' row cannot advance: with 10 records, index 9 fails 9 < 9. The target row is computed
        ' before CurrentCell changes; afterwards CurrentRow is the new row, so the label shows its
        ' 1-based position.
        If DataGridView1.CurrentRow.Index < (lblTotalObjects.Text - 1) Then
            DataGridView1.Rows(DataGridView1.CurrentRow.Index + 1).Selected = True
            DataGridView1.CurrentCell = Me.DataGridView1.Rows(DataGridView1.CurrentRow.Index + 1).Cells(0)
            Select Case My.Settings.Lenguaje
                Case 1
                    TextRegistro.Text = "Registro nº" & vbCrLf & DataGridView1.CurrentRow.Index + 1 & " / " & lblTotalObjects.Text
                Case 2
                    TextRegistro.Text = "Record No." & vbCrLf & DataGridView1.CurrentRow.Index + 1 & " / " & lblTotalObjects.Text
            End Select
        End If
        ' The info group is repainted only when it is shown, after the move and its reload.
        If GroupInfo.Visible = True Then GroupInfo.Refresh()

        If TextVariedad.Text = "" Then
            ' Without a variety, the second formula box moves up by 0.8 of its height, as in the
            ' other navigation handlers. With Height 20 it moves up 16.
            TextFormula2.Top = topformula - TextFormula2.Height * 0.8
        Else
            TextFormula2.Top = topformula
        End If

    End Sub
    Private Sub UnoAtras_Click(sender As Object, e As EventArgs) Handles UnoAtras.Click
        ' Stops at row 0, and the record label is rewritten only when the row actually moves; the
        ' formula box is repositioned either way.
        If DataGridView1.CurrentRow.Index > 0 Then
            DataGridView1.Rows(DataGridView1.CurrentRow.Index - 1).Selected = True
            DataGridView1.CurrentCell = Me.DataGridView1.Rows(DataGridView1.CurrentRow.Index - 1).Cells(0)
            Select Case My.Settings.Lenguaje
                Case 1
                    TextRegistro.Text = "Registro nº" & vbCrLf & DataGridView1.CurrentRow.Index + 1 & " / " & lblTotalObjects.Text
                Case 2
                    TextRegistro.Text = "Record No." & vbCrLf & DataGridView1.CurrentRow.Index + 1 & " / " & lblTotalObjects.Text
            End Select
        End If
        If GroupInfo.Visible = True Then GroupInfo.Refresh()

        If TextVariedad.Text = "" Then
            TextFormula2.Top = topformula - TextFormula2.Height * 0.8
        Else
            TextFormula2.Top = topformula
        End If

    End Sub
    Private Sub Primero_Click(sender As Object, e As EventArgs) Handles Primero.Click
        ' Setting CurrentCell raises CellEnter, which reloads the mineral before the record label
        ' and the formula position are updated.
        DataGridView1.Rows(0).Selected = True
        DataGridView1.CurrentCell = Me.DataGridView1.Rows(0).Cells(0)
        Select Case My.Settings.Lenguaje
            Case 1
                TextRegistro.Text = "Registro nº" & vbCrLf & DataGridView1.CurrentRow.Index + 1 & " / " & lblTotalObjects.Text
            Case 2
                TextRegistro.Text = "Record No." & vbCrLf & DataGridView1.CurrentRow.Index + 1 & " / " & lblTotalObjects.Text
        End Select
        If GroupInfo.Visible = True Then GroupInfo.Refresh()

        If TextVariedad.Text = "" Then
            TextFormula2.Top = topformula - TextFormula2.Height * 0.8
        Else
            TextFormula2.Top = topformula
        End If

    End Sub
    Private Sub Ultimo_Click(sender As Object, e As EventArgs) Handles Ultimo.Click
        ' The last index comes from the count shown in lblTotalObjects, so that label must hold
        ' the grid's row count: with 10 records, row 9 is selected.
        DataGridView1.Rows(lblTotalObjects.Text - 1).Selected = True
        DataGridView1.CurrentCell = Me.DataGridView1.Rows(lblTotalObjects.Text - 1).Cells(0)
        Select Case My.Settings.Lenguaje
            Case 1
                TextRegistro.Text = "Registro nº" & vbCrLf & DataGridView1.CurrentRow.Index + 1 & " / " & lblTotalObjects.Text
            Case 2
                TextRegistro.Text = "Record No." & vbCrLf & DataGridView1.CurrentRow.Index + 1 & " / " & lblTotalObjects.Text
        End Select
        If GroupInfo.Visible = True Then GroupInfo.Refresh()

        If TextVariedad.Text = "" Then
            TextFormula2.Top = topformula - TextFormula2.Height * 0.8
        Else
            TextFormula2.Top = topformula
        End If

    End Sub

    Private Sub BtnModifyObject_Click(sender As Object, e As EventArgs) Handles btnModifyObject.Click
        ' False means edit. The selected row index is stored before the modal dialog opens, so the
        ' dialog can tell which record to edit; its IdMin too, so the reload after saving selects it
        ' again (a row reached without a mouse click has not stored it).
        NuevoMineralCole = False
        filaselecionadaDatagrid = DataGridView1.CurrentRow.Index
        NumSeleccionado = DataGridView1.CurrentRow.Cells(0).Value
        FrmMineralNuevo.ShowDialog()
        FrmMineralNuevo.Dispose()
    End Sub
    ''' <summary>
    ''' A double click opens the same edit dialog as btnModifyObject and stores the row index, but
    ''' NumSeleccionado keeps whatever value it already has.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        NuevoMineralCole = False
        filaselecionadaDatagrid = DataGridView1.CurrentRow.Index
        FrmMineralNuevo.ShowDialog()
        FrmMineralNuevo.Dispose()
    End Sub

End Class

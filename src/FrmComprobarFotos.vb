' Compares the photo records of three database tables (minerals, localities and trips) with the
' files in each table's storage folder, and lets the user remove whatever does not match.
' ButtonCalcular runs six checks, two per table. The database-to-folder check fills DataGridView1,
' 2 or 3 with records whose file is missing, or whose parent row cannot be found by a join. The
' folder-to-database check fills ListBox2, 4 or 6 with file names that no record holds. Button4 to
' Button6 delete the listed records by IdFoto, and Button1 to Button3 send the listed files to the
' Recycle Bin, so each acts only on what the last check listed. Double-clicking a list entry opens
' that file in FrmVerFoto.
Imports System.IO
Imports System.Data.OleDb

Public Class FrmComprobarFotos

    ''' <summary>
    ''' The three database-to-folder checks share these four objects and replace them before each
    ''' query, so after a check they hold only the objects of its last query.
    ''' </summary>
    Dim DB As OleDbConnection
    Dim Ds As DataSet = New DataSet
    Dim Dc As OleDbCommand = New OleDbCommand
    Dim Da As OleDbDataAdapter = New OleDbDataAdapter

    ''' <summary>
    ''' Builds DataGridView1 in two passes over [Fotos de minerales]. The first pass lists every
    ''' record whose file is not in Principal.RutaFOTOS. The second lists every record whose Idminer
    ''' matches no mineral but whose file does exist. cont2 counts rows from both passes: 3 missing
    ''' files plus 2 orphans that still have files gives "5 records" in lbl1 and shows Button4.
    ''' </summary>
    Private Sub ComprobarMineralesBDenCarpeta()
        Dim Tabla As String
        Dim SQL As String
        Dim Conex As String

        Tabla = "[Fotos de minerales]"
        ' Grouping by both selected columns returns each distinct IdFoto and Foto pair once, so an
        ' identical pair cannot reach the grid twice from this pass.
        SQL = "SELECT [Fotos de minerales].IdFoto, [Fotos de minerales].Foto FROM [Fotos de minerales] GROUP BY [Fotos de minerales].IdFoto, [Fotos de minerales].Foto"
        Conex = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Principal.RutaBD + ";"
        DataGridView1.Columns.Clear() ' a new check replaces the previous one's columns and rows
        DataGridView1.Columns.Add("IdFoto", "IdFoto")
        DataGridView1.Columns.Add("Foto", "Foto")
        DataGridView1.Columns(0).Width = 45
        DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The name column takes the grid width left after the 45-pixel IdFoto column; a grid 400
        ' pixels wide gives a name column of 355.
        DataGridView1.Columns(1).Width = DataGridView1.Width - DataGridView1.Columns(0).Width
        ' If the database cannot be opened, the message is shown and the whole check ends here.
        ' The grid keeps its new headers and no rows, and neither lbl1 nor Button4 is touched.
        Try
            DB = New OleDbConnection(Conex)
            Dc = New OleDbCommand(SQL)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Exit Sub
        End Try
        Dc.Connection = DB
        Da = New OleDbDataAdapter(SQL, DB)
        Ds = New DataSet(Tabla)
        ' DB is already open when Fill runs, so Fill leaves it open after reading the rows, which
        ' is why DB.Close follows the loop.
        Da.Fill(Ds, Tabla)
        ' cont is a row index kept in step with the For Each, one increment per pass, so
        ' Rows(cont) is always the same row as R. cont2 is the running total carried into the
        ' second pass.
        Dim cont As Long = 0
        Dim cont2 As Long = 0
        For Each R As DataRow In Ds.Tables(0).Rows
            ' The folder and the stored name are joined with a backslash, so Foto is a name
            ' relative to the folder. With RutaFOTOS "D:\Fotos" and Foto "pirita.jpg", the test is
            ' on "D:\Fotos\pirita.jpg".
            If Not System.IO.File.Exists(Principal.RutaFOTOS & "\" & Ds.Tables(0).Rows(cont)("Foto")) Then
                DataGridView1.Rows.Add(Ds.Tables(0).Rows(cont)("IdFoto"), Ds.Tables(0).Rows(cont)("Foto"))
                cont2 += 1
            End If
            cont += 1
        Next
        ' The first pass's connection is closed before the second pass opens a new one on the same
        ' database.
        DB.Close()

        Dim SQL2 As String
        Tabla = "[Fotos de minerales]"
        ' The LEFT JOIN with IdMin Is Null keeps only photo records whose Idminer matches no
        ' mineral.
        SQL2 = "SELECT [Fotos de minerales].IdFoto, [Fotos de minerales].Foto, [Fotos de minerales].Idminer FROM [Fotos de minerales] LEFT JOIN [Coleccion de minerales] ON [Fotos de minerales].[Idminer] = [Coleccion de minerales].[IdMin] WHERE ((([Coleccion de minerales].IdMin) Is Null))"

        Try
            DB = New OleDbConnection(Conex)
            Dc = New OleDbCommand(SQL2)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
        Dc.Connection = DB
        Da = New OleDbDataAdapter(SQL2, DB)
        Ds = New DataSet(Tabla)
        Da.Fill(Ds, Tabla)
        ' cont restarts at zero to index the second result set; cont2 is deliberately not reset.
        cont = 0
        ' An empty orphan result skips the loop, and cont2 then still holds the first pass's
        ' count.
        If Ds.Tables(0).Rows.Count > 0 Then
            For Each R As DataRow In Ds.Tables(0).Rows
                ' A record whose file is missing is listed above already.
                If System.IO.File.Exists(Principal.RutaFOTOS & "\" & Ds.Tables(0).Rows(cont)("Foto")) Then
                    DataGridView1.Rows.Add(Ds.Tables(0).Rows(cont)("IdFoto"), Ds.Tables(0).Rows(cont)("Foto"))
                    cont2 += 1
                End If
                cont += 1
            Next
        End If
        DB.Close()
        ' Button4 is only ever made visible here; Button4_Click is what hides it again after
        ' deleting.
        If cont2 > 0 Then Button4.Visible = True
        ' Lenguaje 1 writes the Spanish caption and 2 the English one; any other value leaves lbl1
        ' as it was.
        Select Case My.Settings.Lenguaje
            Case 1
                lbl1.Text = cont2 & " registros"
            Case 2
                lbl1.Text = cont2 & " records"
        End Select

    End Sub

    ''' <summary>
    ''' Lists in ListBox2 each file directly inside Principal.RutaFOTOS whose name no [Fotos de
    ''' minerales] record holds. It runs one parameterised query per file over a single connection
    ''' opened once. The count goes to lbl2 and decides whether Button1, which deletes the listed
    ''' files, is shown.
    ''' </summary>
    Private Sub ComprobarMineralesCarpetaenBD()
        Dim Conex As String
        Conex = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Principal.RutaBD + ";"
        Dim conexion As New OleDbConnection(Conex)
        Dim SQL As String
        Dim cont As Long = 0
        ' Cleared first so a rerun does not add names to the previous scan's list.
        ListBox2.Items.Clear()
        Try
            conexion.Open()
            ' SearchTopLevelOnly skips subfolders and "*.*" matches every file. GetFileName strips
            ' the folder, so the bare name can be compared with the Foto column.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Principal.RutaFOTOS & "\", FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                Dim foto As String
                foto = IO.Path.GetFileName(foundFile)
                ' HAVING filters the groups by name. If some record uses the file, the query
                ' yields one row holding its count; if none does, there is no group and so no row
                ' at all. What matters is whether a row exists, not the count.
                SQL = "SELECT Count([Fotos de minerales].Foto) AS CuentaDeFoto FROM [Fotos de minerales] GROUP BY [Fotos de minerales].Foto HAVING ((([Fotos de minerales].Foto)=?))"
                Dim CMMD As New OleDbCommand(SQL, conexion)
                ' OLE DB binds ? placeholders by position, so "@Foto" is only a label. The file
                ' name travels as a parameter value rather than as part of the SQL text.
                CMMD.Parameters.AddWithValue("@Foto", foto)
                Dim RD As OleDbDataReader = CMMD.ExecuteReader()
                ' Read is False only when no record has this name, and only then is the file
                ' listed. With files a.jpg and b.jpg and a record for a.jpg alone, ListBox2 gets
                ' b.jpg and cont ends at 1.
                If RD.Read() Then
                Else
                    ListBox2.Items.Add(foto)
                    cont += 1
                End If
                RD.Close()
                CMMD.Dispose()
            Next
            ' Button1 is hidden when nothing was found, so it is shown only while there are files
            ' to delete.
            If cont > 0 Then
                Button1.Visible = True
            Else
                Button1.Visible = False
            End If
            Select Case My.Settings.Lenguaje
                Case 1
                    lbl2.Text = cont & " archivos"
                Case 2
                    lbl2.Text = cont & " files"
            End Select
        Catch ex As Exception
            ' A missing folder or an unopenable database ends the scan here. ListBox2 keeps any
            ' names found up to then, while lbl2 and Button1 keep their earlier state.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        ' This runs after the Try even when Open failed; Close on a connection that never opened
        ' does nothing.
        conexion.Close()

    End Sub

    ''' <summary>
    ''' The same two-pass check as for minerals, run on [Fotos de Yacimientos] against the files in
    ''' Principal.RutaYAC. Orphans are records whose IdYac matches no Yacimientos.Id, and the
    ''' results go to DataGridView2, lbl3 and Button5.
    ''' </summary>
    Private Sub ComprobarYacimientosBDenCarpeta()
        Dim Tabla As String
        Dim Conex As String

        Tabla = "[Fotos de Yacimientos]"
        Dim SQL As String = "SELECT [Fotos de Yacimientos].IdFoto, [Fotos de Yacimientos].Foto FROM [Fotos de Yacimientos] GROUP BY [Fotos de Yacimientos].IdFoto, [Fotos de Yacimientos].Foto"
        Conex = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Principal.RutaBD + ";"
        DataGridView2.Columns.Clear() ' a new check replaces the previous one's columns and rows
        DataGridView2.Columns.Add("IdFoto", "IdFoto")
        DataGridView2.Columns.Add("Foto", "Foto")
        DataGridView2.Columns(0).Width = 45
        DataGridView2.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The name column's width is computed from DataGridView1's width and first column, not
        ' from DataGridView2's.
        DataGridView2.Columns(1).Width = DataGridView1.Width - DataGridView1.Columns(0).Width

        Try
            DB = New OleDbConnection(Conex)
            Dc = New OleDbCommand(SQL)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Exit Sub
        End Try
        Dc.Connection = DB
        Da = New OleDbDataAdapter(SQL, DB)
        Ds = New DataSet(Tabla)
        Da.Fill(Ds, Tabla)
        Dim cont As Long = 0
        Dim cont2 As Long = 0
        For Each R As DataRow In Ds.Tables(0).Rows
            ' As in the minerals check, Rows(cont) is the current row R, and the path is the
            ' folder, a backslash and the stored name.
            If Not System.IO.File.Exists(Principal.RutaYAC & "\" & Ds.Tables(0).Rows(cont)("Foto")) Then
                DataGridView2.Rows.Add(Ds.Tables(0).Rows(cont)("IdFoto"), Ds.Tables(0).Rows(cont)("Foto"))
                cont2 += 1
            End If
            cont += 1
        Next
        DB.Close()

        ' This orphan query selects only IdFoto and Foto, the two columns read below.
        Dim SQL2 As String = "SELECT [Fotos de Yacimientos].IdFoto, [Fotos de Yacimientos].Foto FROM [Fotos de Yacimientos] LEFT JOIN Yacimientos ON [Fotos de Yacimientos].[IdYac] = Yacimientos.[Id] WHERE (((Yacimientos.Id) Is Null))"

        Try
            DB = New OleDbConnection(Conex)
            Dc = New OleDbCommand(SQL2)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
        Dc.Connection = DB
        Da = New OleDbDataAdapter(SQL2, DB)
        Ds = New DataSet(Tabla)
        Da.Fill(Ds, Tabla)
        cont = 0
        ' With no orphan records, cont2 keeps the count of missing files alone.
        If Ds.Tables(0).Rows.Count > 0 Then
            For Each R As DataRow In Ds.Tables(0).Rows
                ' A record whose file is missing is listed above already.
                If System.IO.File.Exists(Principal.RutaYAC & "\" & Ds.Tables(0).Rows(cont)("Foto")) Then
                    DataGridView2.Rows.Add(Ds.Tables(0).Rows(cont)("IdFoto"), Ds.Tables(0).Rows(cont)("Foto"))
                    cont2 += 1
                End If
                cont += 1
            Next
        End If
        DB.Close()
        ' Button5 is only made visible here; Button5_Click hides it after deleting.
        If cont2 > 0 Then Button5.Visible = True
        Select Case My.Settings.Lenguaje
            Case 1
                lbl3.Text = cont2 & " registros"
            Case 2
                lbl3.Text = cont2 & " records"
        End Select

    End Sub

    ''' <summary>
    ''' Folder-to-database check for locality photos. Each file directly inside Principal.RutaYAC
    ''' whose name no [Fotos de Yacimientos] record holds goes to ListBox4; the count goes to lbl4,
    ''' and Button2 is shown only when the count is above zero.
    ''' </summary>
    Private Sub ComprobarYacimientosCarpetaenBD()
        Dim Conex As String
        Conex = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Principal.RutaBD + ";"
        Dim conexion As New OleDbConnection(Conex)
        Dim SQL As String
        Dim cont As Long = 0
        ListBox4.Items.Clear()
        Try
            conexion.Open()
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Principal.RutaYAC & "\", FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                Dim foto As String
                foto = IO.Path.GetFileName(foundFile)
                ' As in the minerals scan, a name no record uses produces no row, so Read returns
                ' False and the file is listed.
                SQL = "SELECT Count([Fotos de Yacimientos].Foto) AS CuentaDeFoto FROM [Fotos de Yacimientos] GROUP BY [Fotos de Yacimientos].Foto HAVING ((([Fotos de Yacimientos].Foto)=?))"
                Dim CMMD As New OleDbCommand(SQL, conexion)
                CMMD.Parameters.AddWithValue("@Foto", foto)
                Dim RD As OleDbDataReader = CMMD.ExecuteReader()
                If RD.Read() Then
                Else
                    ListBox4.Items.Add(foto)
                    cont += 1
                End If
                RD.Close()
                CMMD.Dispose()
            Next
            If cont > 0 Then
                Button2.Visible = True
            Else
                Button2.Visible = False
            End If
            Select Case My.Settings.Lenguaje
                Case 1
                    lbl4.Text = cont & " archivos"
                Case 2
                    lbl4.Text = cont & " files"
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        conexion.Close()

    End Sub

    ''' <summary>
    ''' The same two-pass check for [Fotos de salidas] against the files in Principal.RutaSAL.
    ''' Orphans are records whose IdSal matches no Salidas row, and the results go to DataGridView3,
    ''' lbl5 and Button6.
    ''' </summary>
    Private Sub ComprobarSalidasBDenCarpeta()
        Dim Tabla As String
        Dim Conex As String

        Tabla = "[Fotos de salidas]"
        Dim SQL As String = "SELECT [Fotos de salidas].IdFoto, [Fotos de salidas].Foto FROM [Fotos de salidas] GROUP BY [Fotos de salidas].IdFoto, [Fotos de salidas].Foto"
        Conex = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Principal.RutaBD + ";"
        DataGridView3.Columns.Clear() ' a new check replaces the previous one's columns and rows
        DataGridView3.Columns.Add("IdFoto", "IdFoto")
        DataGridView3.Columns.Add("Foto", "Foto")
        DataGridView3.Columns(0).Width = 45
        DataGridView3.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView3.Columns(1).Width = DataGridView1.Width - DataGridView1.Columns(0).Width

        Try
            DB = New OleDbConnection(Conex)
            Dc = New OleDbCommand(SQL)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Exit Sub
        End Try
        Dc.Connection = DB
        Da = New OleDbDataAdapter(SQL, DB)
        Ds = New DataSet(Tabla)
        Da.Fill(Ds, Tabla)
        Dim cont As Long = 0
        Dim cont2 As Long = 0
        For Each R As DataRow In Ds.Tables(0).Rows
            If Not System.IO.File.Exists(Principal.RutaSAL & "\" & Ds.Tables(0).Rows(cont)("Foto")) Then
                DataGridView3.Rows.Add(Ds.Tables(0).Rows(cont)("IdFoto"), Ds.Tables(0).Rows(cont)("Foto"))
                cont2 += 1
            End If
            cont += 1
        Next
        DB.Close()

        ' The join compares the IdSal columns of the two tables; a Null Salidas.IdSal marks a
        ' photo record with no trip row.
        Dim SQL2 As String = "SELECT [Fotos de salidas].IdFoto, [Fotos de salidas].Foto FROM [Fotos de salidas] LEFT JOIN Salidas ON [Fotos de salidas].[IdSal] = Salidas.[IdSal] WHERE (((Salidas.IdSal) Is Null))"

        Try
            DB = New OleDbConnection(Conex)
            Dc = New OleDbCommand(SQL2)
            DB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
        Dc.Connection = DB
        Da = New OleDbDataAdapter(SQL2, DB)
        Ds = New DataSet(Tabla)
        Da.Fill(Ds, Tabla)
        cont = 0
        If Ds.Tables(0).Rows.Count > 0 Then
            For Each R As DataRow In Ds.Tables(0).Rows
                ' A record whose file is missing is listed above already.
                If System.IO.File.Exists(Principal.RutaSAL & "\" & Ds.Tables(0).Rows(cont)("Foto")) Then
                    DataGridView3.Rows.Add(Ds.Tables(0).Rows(cont)("IdFoto"), Ds.Tables(0).Rows(cont)("Foto"))
                    cont2 += 1
                End If
                cont += 1
            Next
        End If
        DB.Close()
        ' Button6 is only made visible here; Button6_Click hides it after deleting.
        If cont2 > 0 Then Button6.Visible = True
        Select Case My.Settings.Lenguaje
            Case 1
                lbl5.Text = cont2 & " registros"
            Case 2
                lbl5.Text = cont2 & " records"
        End Select

    End Sub

    ''' <summary>
    ''' Folder-to-database check for trip photos: unused file names in Principal.RutaSAL go to
    ''' ListBox6, with the count in lbl6 and Button3 shown only when the count is above zero.
    ''' </summary>
    Private Sub ComprobarSalidasCarpetaenBD()
        Dim Conex As String
        Conex = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Principal.RutaBD + ";"
        Dim conexion As New OleDbConnection(Conex)
        Dim SQL As String
        Dim cont As Long = 0
        ListBox6.Items.Clear()
        Try
            conexion.Open()
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Principal.RutaSAL & "\", FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                Dim foto As String
                foto = IO.Path.GetFileName(foundFile)
                SQL = "SELECT Count([Fotos de salidas].Foto) AS CuentaDeFoto FROM [Fotos de salidas] GROUP BY [Fotos de salidas].Foto HAVING ((([Fotos de salidas].Foto)=?))"
                Dim CMMD As New OleDbCommand(SQL, conexion)
                CMMD.Parameters.AddWithValue("@Foto", foto)
                Dim RD As OleDbDataReader = CMMD.ExecuteReader()
                If RD.Read() Then
                Else
                    ListBox6.Items.Add(foto)
                    cont += 1
                End If
                RD.Close()
                CMMD.Dispose()
            Next
            If cont > 0 Then
                Button3.Visible = True
            Else
                Button3.Visible = False
            End If
            Select Case My.Settings.Lenguaje
                Case 1
                    lbl6.Text = cont & " archivos"
                Case 2
                    lbl6.Text = cont & " files"
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        conexion.Close()
    End Sub

    ''' <summary>
    ''' Runs the six checks one after another on the UI thread under a wait cursor, so the form does
    ''' not respond until all six finish. Each check sets the shared fields before using them, so
    ''' the order of the checks does not change their results.
    ''' </summary>
    Private Sub ButtonCalcular_Click(sender As Object, e As EventArgs) Handles ButtonCalcular.Click
        Me.Cursor = Cursors.WaitCursor
        ComprobarMineralesBDenCarpeta()
        ComprobarMineralesCarpetaenBD()
        ComprobarYacimientosBDenCarpeta()
        ComprobarYacimientosCarpetaenBD()
        ComprobarSalidasBDenCarpeta()
        ComprobarSalidasCarpetaenBD()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the double-clicked file from ListBox2 in FrmVerFoto: ComprobarFoto picks the
    ''' PictureBox or wmpPLAYER. A SelectedIndex of -1, meaning nothing is selected, does nothing.
    ''' </summary>
    Private Sub ListBox2_DoubleClick(sender As Object, e As EventArgs) Handles ListBox2.DoubleClick
        If ListBox2.SelectedIndex >= 0 Then
            Dim ruta As String
            ' The viewer is shown before the file is checked, so it appears even when the file
            ' turns out to be missing below.
            FrmVerFoto.Show()
            ruta = Principal.RutaFOTOS & "\" & ListBox2.SelectedItem.ToString
            ' The file may have been moved or deleted since the scan filled the list, so its
            ' existence is checked again here.
            If System.IO.File.Exists(ruta) Then
                FrmVerFoto.TextArchivo.Text = ruta
                Dim ArchivoALEER As FileStream = New FileStream(ruta, FileMode.Open, FileAccess.Read)
                Try
                    ' True shows the file as an image decoded from the stream; any other result
                    ' hands its path to the media player.
                    If ComprobarFoto(ruta) Then
                        FrmVerFoto.PictureBox1.Visible = True
                        FrmVerFoto.wmpPLAYER.Visible = False
                        ' Wrapping Image.FromStream in New Bitmap copies the pixels, so the shown
                        ' image no longer needs the stream that is released just after.
                        FrmVerFoto.PictureBox1.Image = New Bitmap(Image.FromStream(ArchivoALEER))
                        ' Lets pending window messages, such as the viewer's repaint, run before
                        ' the stream is released.
                        Application.DoEvents()
                        ArchivoALEER.Dispose()
                        ArchivoALEER.Close()
                    Else
                        FrmVerFoto.PictureBox1.Visible = False
                        FrmVerFoto.wmpPLAYER.Visible = True
                        FrmVerFoto.wmpPLAYER.URL = ruta
                    End If
                Catch ex As Exception
                    ' A file that fails to decode, or any other error in either branch, ends in
                    ' this message instead of leaving the handler.
                    Select Case My.Settings.Lenguaje
                        Case 1
                            MsgBox("¡Este archivo no se puede visualizar!", vbInformation, "Atención")
                        Case 2
                            MsgBox("This file can not be displayed!", vbInformation, "Atention")
                    End Select
                End Try
                ArchivoALEER.Close() ' the player branch and the Catch would otherwise keep the file open
                ' Tells the viewer the file came from ListBox2; the matching handlers set 4 and 6
                ' for their lists.
                FrmVerFoto.listboxnumero = 2
            Else
                ' A vanished file only triggers a message, and its entry stays in ListBox2.
                Select Case My.Settings.Lenguaje
                    Case 1
                        MessageBox.Show("El fichero " & ListBox2.SelectedItem.ToString & "no existe!", "Error de borrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case 2
                        MessageBox.Show("The " & ListBox2.SelectedItem.ToString & " file does not exist!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select
            End If

            ruta = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same as ListBox2_DoubleClick, for locality files in Principal.RutaYAC, and it sets the
    ''' viewer's listboxnumero to 4.
    ''' </summary>
    Private Sub ListBox4_DoubleClick(sender As Object, e As EventArgs) Handles ListBox4.DoubleClick
        If ListBox4.SelectedIndex >= 0 Then
            Dim ruta As String
            FrmVerFoto.Show()
            ruta = Principal.RutaYAC & "\" & ListBox4.SelectedItem.ToString
            If System.IO.File.Exists(ruta) Then
                FrmVerFoto.TextArchivo.Text = ruta
                Dim ArchivoALEER As FileStream = New FileStream(ruta, FileMode.Open, FileAccess.Read)
                Try
                    If ComprobarFoto(ruta) Then
                        FrmVerFoto.PictureBox1.Visible = True
                        FrmVerFoto.wmpPLAYER.Visible = False
                        FrmVerFoto.PictureBox1.Image = New Bitmap(Image.FromStream(ArchivoALEER))
                        Application.DoEvents()
                        ArchivoALEER.Dispose()
                        ArchivoALEER.Close()
                    Else
                        FrmVerFoto.PictureBox1.Visible = False
                        FrmVerFoto.wmpPLAYER.Visible = True
                        FrmVerFoto.wmpPLAYER.URL = ruta
                    End If
                Catch ex As Exception
                    Select Case My.Settings.Lenguaje
                        Case 1
                            MsgBox("¡Este archivo no se puede visualizar!", vbInformation, "Atención")
                        Case 2
                            MsgBox("This file can not be displayed!", vbInformation, "Atention")
                    End Select
                End Try
                ArchivoALEER.Close() ' the player branch and the Catch would otherwise keep the file open
                FrmVerFoto.listboxnumero = 4
            Else
                Select Case My.Settings.Lenguaje
                    Case 1
                        MessageBox.Show("El fichero " & ListBox4.SelectedItem.ToString & "no existe!", "Error de borrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case 2
                        MessageBox.Show("The " & ListBox4.SelectedItem.ToString & " file does not exist!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select
            End If

            ruta = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same as ListBox2_DoubleClick, for trip files in Principal.RutaSAL, and it sets the viewer's
    ''' listboxnumero to 6.
    ''' </summary>
    Private Sub ListBox6_DoubleClick(sender As Object, e As EventArgs) Handles ListBox6.DoubleClick
        If ListBox6.SelectedIndex >= 0 Then
            Dim ruta As String
            FrmVerFoto.Show()
            ruta = Principal.RutaSAL & "\" & ListBox6.SelectedItem.ToString
            If System.IO.File.Exists(ruta) Then
                FrmVerFoto.TextArchivo.Text = ruta
                Dim ArchivoALEER As FileStream = New FileStream(ruta, FileMode.Open, FileAccess.Read)
                Try
                    If ComprobarFoto(ruta) Then
                        FrmVerFoto.PictureBox1.Visible = True
                        FrmVerFoto.wmpPLAYER.Visible = False
                        FrmVerFoto.PictureBox1.Image = New Bitmap(Image.FromStream(ArchivoALEER))
                        Application.DoEvents()
                        ArchivoALEER.Dispose()
                        ArchivoALEER.Close()
                    Else
                        FrmVerFoto.PictureBox1.Visible = False
                        FrmVerFoto.wmpPLAYER.Visible = True
                        FrmVerFoto.wmpPLAYER.URL = ruta
                    End If
                Catch ex As Exception
                    Select Case My.Settings.Lenguaje
                        Case 1
                            MsgBox("¡Este archivo no se puede visualizar!", vbInformation, "Atención")
                        Case 2
                            MsgBox("This file can not be displayed!", vbInformation, "Atention")
                    End Select
                End Try
                ArchivoALEER.Close() ' the player branch and the Catch would otherwise keep the file open
                FrmVerFoto.listboxnumero = 6
            Else
                Select Case My.Settings.Lenguaje
                    Case 1
                        MessageBox.Show("El fichero " & ListBox6.SelectedItem.ToString & "no existe!", "Error de borrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case 2
                        MessageBox.Show("The " & ListBox6.SelectedItem.ToString & " file does not exist!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select
            End If
            ruta = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Sets the fixed captions and tooltips for the chosen language when the form loads; lbl1 to
    ''' lbl6 are filled later by the checks.
    ''' </summary>
    Private Sub FrmComprobarFotos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When TrueColorVentana is set, the form's back colour is built from ColorVentana read as
        ' an ARGB integer.
        If TrueColorVentana Then Me.BackColor = Color.FromArgb(ColorVentana)
        ' Only the values 1 and 2 are handled; any other value leaves the captions set in the
        ' designer.
        Select Case My.Settings.Lenguaje
            Case 1
                Label3.Text = "Fotos de Minerales"
                Label4.Text = "Fotos de Yacimientos"
                Label9.Text = "Fotos de Salidas"
                Label1.Text = "Fotos almacenadas en la BD y que no están en la carpeta de almacenamiento:"
                Label8.Text = "Fotos almacenadas en la BD y que no están en la carpeta de almacenamiento:"
                Label13.Text = "Fotos almacenadas en la BD y que no están en la carpeta de almacenamiento:"
                Label2.Text = "Fotos almacenadas en la carpeta de almacenamiento y que no están en la BD:"
                Label7.Text = "Fotos almacenadas en la carpeta de almacenamiento y que no están en la BD:"
                Label12.Text = "Fotos almacenadas en la carpeta de almacenamiento y que no están en la BD:"
                ButtonCalcular.Text = "Verificar Fotos"
                ButtonCancel.Text = "Salir"
                ToolTip1.SetToolTip(ListBox2, "Doble clic para editar la foto")
                ToolTip1.SetToolTip(ListBox4, "Doble clic para editar la foto")
                ToolTip1.SetToolTip(ListBox6, "Doble clic para editar la foto")
                ToolTip1.SetToolTip(Button1, "Borrar todas estas fotos de la carpeta")
                ToolTip1.SetToolTip(Button2, "Borrar todas estas fotos de la carpeta")
                ToolTip1.SetToolTip(Button3, "Borrar todas estas fotos de la carpeta")
            Case 2
                Label3.Text = "Mineral Photos"
                Label4.Text = "Localities Photos"
                Label9.Text = "Trips Photos"
                Label1.Text = "Photos stored in the database and not in the storage folder:"
                Label8.Text = "Photos stored in the database and not in the storage folder:"
                Label13.Text = "Photos stored in the database and not in the storage folder:"
                Label2.Text = "Photos stored in the storage folder and not in the database:"
                Label7.Text = "Photos stored in the storage folder and not in the database:"
                Label12.Text = "Photos stored in the storage folder and not in the database:"
                ButtonCalcular.Text = "Check Photos"
                ButtonCancel.Text = "Exit"
                ToolTip1.SetToolTip(ListBox2, "Double click to edit the photo")
                ToolTip1.SetToolTip(ListBox4, "Double click to edit the photo")
                ToolTip1.SetToolTip(ListBox6, "Double click to edit the photo")
                ToolTip1.SetToolTip(Button1, "Delete all these photos from the folder")
                ToolTip1.SetToolTip(Button2, "Delete all these photos from the folder")
                ToolTip1.SetToolTip(Button3, "Delete all these photos from the folder")
        End Select
    End Sub



    ''' <summary>
    ''' Sends each file named in ListBox2 from Principal.RutaFOTOS to the Recycle Bin after a Yes/No
    ''' prompt. Names whose file is already gone are skipped without error.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim ab As Integer
        Dim ruta As String
        ' msg starts as No, so with a Lenguaje other than 1 or 2 no prompt appears and nothing is
        ' deleted.
        Dim msg = MsgBoxResult.No
        Select Case My.Settings.Lenguaje
            Case 1
                msg = MsgBox("¿Desea realmente eliminar estos archivos de la base de datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención")
            Case 2
                msg = MsgBox("Do you really want to delete these files from the database?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atention")
        End Select
        ' From a YesNo box, any answer other than No is Yes.
        If msg <> MsgBoxResult.No Then
            Try
                For ab = 0 To ListBox2.Items.Count - 1
                    ruta = Principal.RutaFOTOS & "\" & ListBox2.Items(ab)
                    If My.Computer.FileSystem.FileExists(ruta) Then
                        ' With AllDialogs the shell may show its own confirmation. If the user
                        ' cancels there, DeleteFile throws, the Catch ends the loop, and the
                        ' remaining files are left in place.
                        ' Called on FileIO.FileSystem, where My.Computer.FileSystem sends it: Mono's
                        ' My.Computer.FileSystem.DeleteFile with these three arguments runs DeleteDirectory.
                        FileIO.FileSystem.DeleteFile(ruta, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin)
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Aviso del programa", MessageBoxButtons.OK)
            End Try
            ' The list is emptied and Button1 hidden whether the loop finished or stopped on an
            ' error. Files left behind by a stopped loop are listed again at the next check.
            ListBox2.Items.Clear()
            ListBox2.Refresh()
            Button1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same as Button1_Click, for the locality files in ListBox4 and Principal.RutaYAC; afterwards
    ''' ListBox4 is emptied and Button2 hidden.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim ab As Integer
        Dim ruta As String
        Dim msg = MsgBoxResult.No
        Select Case My.Settings.Lenguaje
            Case 1
                msg = MsgBox("¿Desea realmente eliminar estos archivos de la base de datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención")
            Case 2
                msg = MsgBox("Do you really want to delete these files from the database?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atention")
        End Select

        If msg <> MsgBoxResult.No Then
            Try
                For ab = 0 To ListBox4.Items.Count - 1
                    ruta = Principal.RutaYAC & "\" & ListBox4.Items(ab)
                    If My.Computer.FileSystem.FileExists(ruta) Then
                        FileIO.FileSystem.DeleteFile(ruta, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin)
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Aviso del programa", MessageBoxButtons.OK)
            End Try
            ListBox4.Items.Clear()
            ListBox4.Refresh()
            Button2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same as Button1_Click, for the trip files in ListBox6 and Principal.RutaSAL; afterwards
    ''' ListBox6 is emptied and Button3 hidden.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim ab As Integer
        Dim ruta As String
        Dim msg = MsgBoxResult.No
        Select Case My.Settings.Lenguaje
            Case 1
                msg = MsgBox("¿Desea realmente eliminar estos archivos de la base de datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención")
            Case 2
                msg = MsgBox("Do you really want to delete these files from the database?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atention")
        End Select

        If msg <> MsgBoxResult.No Then
            Try
                For ab = 0 To ListBox6.Items.Count - 1
                    ruta = Principal.RutaSAL & "\" & ListBox6.Items(ab)
                    If My.Computer.FileSystem.FileExists(ruta) Then
                        FileIO.FileSystem.DeleteFile(ruta, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin)
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Aviso del programa", MessageBoxButtons.OK)
            End Try
            ListBox6.Items.Clear()
            ListBox6.Refresh()
            Button3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Deletes from [Fotos de minerales] each record listed in DataGridView1, using the IdFoto in
    ''' its first cell. The grid holds both records with missing files and orphan records whose
    ''' files exist; this deletes only database rows and leaves the files in the folder.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim i As Integer
        Dim msg = MsgBoxResult.No
        Select Case My.Settings.Lenguaje
            Case 1
                msg = MsgBox("¿Desea realmente eliminar estos registros de la base de datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención")
            Case 2
                msg = MsgBox("Do you really want to delete these registers from the database?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atention")
        End Select
        ' As with the file buttons, a Lenguaje other than 1 or 2 leaves msg at No, so the handler
        ' exits without deleting.
        If msg = MsgBoxResult.No Then
            Exit Sub
        Else
            ' Each row gets its own connection and its own Try, so a failed delete shows its
            ' message and the loop moves on to the next row.
            For i = 0 To DataGridView1.Rows.Count - 1
                Try
                    Dim conex As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Principal.RutaBD + ";"
                    Dim conexion As OleDbConnection
                    Dim instruccion As OleDbCommand
                    Dim sqlEliminar As String
                    conexion = New OleDbConnection(conex)
                    conexion.Open()
                    sqlEliminar = "DELETE FROM [Fotos de minerales] WHERE(([Fotos de minerales].[IdFoto]) = ?)"
                    instruccion = New OleDbCommand(sqlEliminar, conexion)
                    ' The IdFoto is taken from the grid cell as it stands and bound to the single
                    ' ? placeholder by position.
                    instruccion.Parameters.AddWithValue("@IdFoto", DataGridView1.Rows(i).Cells(0).Value)
                    instruccion.ExecuteNonQuery()
                    conexion.Close()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Information, "")
                End Try
            Next
            ' The grid is emptied whatever the deletes did; a record whose delete failed appears
            ' again at the next check.
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
            Button4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same as Button4_Click, for [Fotos de Yacimientos] and the records in DataGridView2; the
    ''' files in Principal.RutaYAC are left as they are.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim i As Integer
        Dim msg = MsgBoxResult.No
        Select Case My.Settings.Lenguaje
            Case 1
                msg = MsgBox("¿Desea realmente eliminar estos registros de la base de datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención")
            Case 2
                msg = MsgBox("Do you really want to delete these registers from the database?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atention")
        End Select
        If msg = MsgBoxResult.No Then
            Exit Sub
        Else
            For i = 0 To DataGridView2.Rows.Count - 1
                Try
                    Dim conex As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Principal.RutaBD + ";"
                    Dim conexion As OleDbConnection
                    Dim instruccion As OleDbCommand
                    Dim sqlEliminar As String
                    conexion = New OleDbConnection(conex)
                    conexion.Open()
                    sqlEliminar = "DELETE FROM [Fotos de Yacimientos] WHERE(([Fotos de Yacimientos].[IdFoto]) = ?)"
                    instruccion = New OleDbCommand(sqlEliminar, conexion)
                    instruccion.Parameters.AddWithValue("@IdFoto", DataGridView2.Rows(i).Cells(0).Value)
                    instruccion.ExecuteNonQuery()
                    conexion.Close()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Information, "")
                End Try
            Next
            DataGridView2.Rows.Clear()
            DataGridView2.Refresh()
            Button5.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same as Button4, for [Fotos de salidas] and the records listed in DataGridView3.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim i As Integer
        Dim msg = MsgBoxResult.No
        Select Case My.Settings.Lenguaje
            Case 1
                msg = MsgBox("¿Desea realmente eliminar estos registros de la base de datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención")
            Case 2
                msg = MsgBox("Do you really want to delete these registers from the database?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atention")
        End Select
        If msg = MsgBoxResult.No Then
            Exit Sub
        Else
            ' As in Button4_Click, each row is deleted over its own connection, and a failure on
            ' one row does not stop the others.
            For i = 0 To DataGridView3.Rows.Count - 1
                Try
                    Dim conex As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Principal.RutaBD + ";"
                    Dim conexion As OleDbConnection
                    Dim instruccion As OleDbCommand
                    Dim sqlEliminar As String
                    conexion = New OleDbConnection(conex)
                    conexion.Open()
                    sqlEliminar = "DELETE FROM [Fotos de salidas] WHERE(([Fotos de salidas].[IdFoto]) = ?)"
                    instruccion = New OleDbCommand(sqlEliminar, conexion)
                    instruccion.Parameters.AddWithValue("@IdFoto", DataGridView3.Rows(i).Cells(0).Value)
                    instruccion.ExecuteNonQuery()
                    conexion.Close()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Information, "")
                End Try
            Next
            DataGridView3.Rows.Clear()
            DataGridView3.Refresh()
            Button6.Visible = False
        End If
    End Sub
End Class

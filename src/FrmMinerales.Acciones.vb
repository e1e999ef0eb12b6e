' Handles the buttons, grid and layout events of a form that browses a mineral collection stored
' in an Access database, opened through the ACE OLE DB provider at Principal.RutaBD. Each database
' helper opens its own connection, closes it on both the success and the error path, and the grid
' is then reloaded with ConectaMDB. Deleting removes the mineral row first and only then its photo
' rows, using the IdMin read from column 0 of the current grid row. Form fields such as
' filaselecionadaDatagrid, NumSeleccionado, iFoto, VerGlos and topformula carry state between the
' handlers. Messages are chosen by My.Settings.Lenguaje, where 1 gives Spanish and 2 gives English
' text.
Imports System.Data.OleDb
Imports System.Linq
Partial Public Class FrmMinerales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A protected record is refused before any connection is built; otherwise the user confirms,
    ''' the mineral row is deleted, the grid is reloaded and its photo rows are removed only when
    ''' the mineral delete got as far as setting ElIndice.
    ''' </summary>
    Private Sub BtnDeleteObject_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteObject.Click
        Dim ElIndice As String = ""
        Dim Cadena As String
        Dim respuesta As Object

        If CheckBoxProtegido.Checked Then
            Select Case My.Settings.Lenguaje
                Case 1
                    MsgBox("¡El registro se encuentra bloqueado!. ¡No se puede eliminar!", MsgBoxStyle.Information, "Atención")
                Case 2
                    MsgBox("The record is blocked!. It can not be deleted!", MsgBoxStyle.Information, "Atention")
            End Select
            Exit Sub
        End If
        'Elimina el registro actual en el datagrid y en la base de datos
        Cadena = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Principal.RutaBD & ";"
        Dim dbLocalCnn = New OleDbConnection(Cadena)
        Try
            ' The default of No means that a Lenguaje other than 1 or 2 shows no prompt and leaves
            ' without deleting anything.
            respuesta = MsgBoxResult.No
            Select Case My.Settings.Lenguaje
                Case 1
                    respuesta = MsgBox("¿Desea realmente eliminar este mineral de la base de datos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atención")
                Case 2
                    respuesta = MsgBox("Do you really want to delete this mineral from the database?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atention")
            End Select
            If respuesta = MsgBoxResult.No Then
                Exit Sub
            Else
                ' Column 0 of the current row is taken as the IdMin key, the same value the photo
                ' table stores in Idminer.
                filaselecionadaDatagrid = DataGridView1.CurrentRow.Index
                ElIndice = Convert.ToString(DataGridView1.CurrentRow.Cells(0).Value)

                dbLocalCnn.Open()
                ' OLE DB binds ? placeholders by position, so the parameter name added below is
                ' only a label and the order of the Add calls decides the binding.
                Dim LocalCmd = New OleDbCommand(
                    "DELETE FROM [Coleccion de minerales] WHERE (([Coleccion de minerales].[IdMin]) = ?)", dbLocalCnn)
                ' CLng throws on text that is not a number, which sends control to the Catch and
                ' clears ElIndice.
                LocalCmd.Parameters.AddWithValue("@IdMin", CLng(ElIndice))
                LocalCmd.ExecuteNonQuery()
                dbLocalCnn.Close()
            End If

        Catch ex As Exception
            dbLocalCnn.Close()
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            ' The mineral stays, so its photo rows stay too.
            ElIndice = ""
        End Try
        ' Runs on every path except the No answer, so the grid reflects the table even after a
        ' failed delete.
        ConectaMDB()
        ' ElIndice is empty when the confirmation, CurrentRow or the delete failed, and AndAlso
        ' then skips the photo lookup, so an empty string never reaches the Long parameter, where
        ' the conversion would throw.
        If ElIndice <> "" AndAlso VerSiHayfotosMin(ElIndice) Then
            ' A fresh connection object is built for the photo delete rather than reusing the one
            ' from the mineral delete.
            dbLocalCnn = New OleDbConnection(Cadena)
            Try
                dbLocalCnn.Open()
                Dim strSQL As String = "DELETE FROM [Fotos de minerales] WHERE(([Fotos de minerales].[Idminer]) = ?)"
                Dim LocalCmd = New OleDbCommand(strSQL, dbLocalCnn)
                LocalCmd.Parameters.AddWithValue("@Idminer", CLng(ElIndice))
                LocalCmd.ExecuteNonQuery()
                dbLocalCnn.Close()
            Catch ex As Exception
                dbLocalCnn.Close()
                MsgBox(ex.Message, MsgBoxStyle.Information, "")
            End Try
            ConectaMDB()
        End If
    End Sub

    ''' <summary>
    ''' Fills a DataSet with the photo rows whose Idminer equals Numero and returns True when at
    ''' least one came back. On any error it shows the message and returns False, so no photo delete
    ''' is attempted.
    ''' </summary>
    Private Function VerSiHayfotosMin(ByVal Numero As Long) As Boolean
        VerSiHayfotosMin = False

        Dim Dst As String = "[Fotos de minerales]"
        ' Numero is a Long, so the concatenated text is always a bare number; for 42 the clause
        ' reads Idminer)=42.
        Dim Sql As String = "SELECT [Fotos de minerales].* FROM [Fotos de minerales] WHERE ((([Fotos de minerales].Idminer)=" & Numero & "))"
        Dim Cadena As String
        Dim Dta As OleDbDataAdapter
        Dim Dts As Data.DataSet = New Data.DataSet
        Dim Dtb As OleDbConnection
        Cadena = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Principal.RutaBD & ";"
        Dtb = New OleDbConnection(Cadena)
        Try
            Dtb.Open()
            Dim Dtc As OleDbCommand = New OleDbCommand(Sql, Dtb)
            Dta = New OleDbDataAdapter(Dtc)
            Dta.Fill(Dts, Dst)
            If Dts.Tables(Dst).Rows.Count > 0 Then
                VerSiHayfotosMin = True
            Else
                VerSiHayfotosMin = False
            End If
            Dtb.Close()
        Catch ex As Exception
            Dtb.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opened modally, so this handler waits until the search window closes.
    ''' </summary>
    Private Sub BtnFindObject_Click(sender As System.Object, e As System.EventArgs) Handles btnFindObject.Click
        FrmBuscarMineral.ShowDialog()
    End Sub


    ''' <summary>
    ''' Only the unchecked state acts: the checkbox hides itself and ConectaMDB reloads the grid.
    ''' Checking it does nothing here.
    ''' </summary>
    Private Sub CheckBoxFilter_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxFilter.CheckedChanged
        If CheckBoxFilter.Checked = False Then
            CheckBoxFilter.Visible = False
            ConectaMDB()
        End If
    End Sub

    Private Sub Button1_Click_2(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        FrmImprimir.ShowDialog()
    End Sub


    ''' <summary>
    ''' Shows one of three panels for each pair of radio buttons (1 or 6 gives PanelClase, 2 or 5
    ''' gives PanelCristalografia, 3 or 4 gives PanelFichaTecnica) and hides the other two. With no
    ''' radio button checked, no panel changes.
    ''' </summary>
    Private Sub CompletarDatos()
        Dim ALEA As Double = 0

        If RadioButton1.Checked = True Or RadioButton6.Checked = True Then
            PanelFichaTecnica.Visible = False
            PanelCristalografia.Visible = False
            ' ALEA is always 0, so this branch runs whenever PanelFichaTecnica.Height is positive.
            ' A hidden chosen panel becomes VerGlos and a visible one stays, so a repaint does not
            ' hide it.
            If ALEA < (PanelFichaTecnica.Height) Then
                If PanelClase.Visible = False Then
                    PanelClase.Visible = VerGlos
                End If
            Else
                PanelClase.Visible = True
            End If
        ElseIf RadioButton2.Checked = True Or RadioButton5.Checked = True Then
            PanelClase.Visible = False
            PanelFichaTecnica.Visible = False
            ' The Else branches run only when PanelFichaTecnica.Height is zero or negative, and
            ' they force the chosen panel visible.
            If ALEA < (PanelFichaTecnica.Height) Then
                If PanelCristalografia.Visible = False Then
                    PanelCristalografia.Visible = VerGlos
                End If
            Else
                PanelCristalografia.Visible = True
            End If
        ElseIf RadioButton3.Checked = True Or RadioButton4.Checked = True Then
            PanelClase.Visible = False
            PanelCristalografia.Visible = False
            If ALEA < (PanelFichaTecnica.Height) Then
                If PanelFichaTecnica.Visible = False Then
                    PanelFichaTecnica.Visible = VerGlos
                End If
            Else
                PanelFichaTecnica.Visible = True
            End If
        End If


    End Sub


    Private Sub TextLink_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextLink.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub TextLink_MouseLeave(sender As Object, e As System.EventArgs) Handles TextLink.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Both the picture box and the media player sit 9 pixels from the top-left corner of the
    ''' panel, and the player takes the picture's size so the two occupy the same rectangle.
    ''' </summary>
    Private Sub PanelFoto_Resize(sender As Object, e As System.EventArgs) Handles PanelFoto.Resize
        Dim Dist As Integer = 9
        PictureBoxFoto.Top = Dist
        PictureBoxFoto.Left = Dist
        wmpPLAYER.Top = Dist
        wmpPLAYER.Left = Dist
        wmpPLAYER.Width = PictureBoxFoto.Width
        wmpPLAYER.Height = PictureBoxFoto.Height
    End Sub

    ''' <summary>
    ''' An empty locality hides both icons. Otherwise an exact, parameterized match against
    ''' Yacimientos.Yacimiento shows PBLocSi when found and PBLocNo when not. On error only the
    ''' message is shown, and the icons keep their previous state.
    ''' </summary>
    Private Sub ComprobarLocenYac()    '---Comprueba si la localidad existe, datos en el formulario yacimientos
        If TextLocalidad.Text = "" Then
            PBLocSi.Visible = False
            PBLocNo.Visible = False
            Exit Sub
        End If
        Dim Dst As String = "[Yacimientos]"
        Dim Sql As String = "SELECT Yacimientos.Yacimiento FROM Yacimientos WHERE (((Yacimientos.Yacimiento)=?))"
        Dim Cadena As String
        Dim Dta As OleDbDataAdapter
        Dim Dts As Data.DataSet = New Data.DataSet
        Dim Dtb As OleDbConnection
        Cadena = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Principal.RutaBD & ";"
        Dtb = New OleDbConnection(Cadena)

        Try
            Dtb.Open()
            Dim Dtc As OleDbCommand = New OleDbCommand(Sql, Dtb)
            Dtc.Parameters.AddWithValue("@Yacimiento", TextLocalidad.Text)
            Dta = New OleDbDataAdapter(Dtc)
            Dta.Fill(Dts, Dst)
            If Dts.Tables(Dst).Rows.Count > 0 Then
                PBLocSi.Visible = True
                PBLocNo.Visible = False
            Else
                PBLocSi.Visible = False
                PBLocNo.Visible = True
            End If
            Dtb.Close()
        Catch ex As Exception
            Dtb.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the unprotected rows, sets Bloqueado to True on all of them in one UPDATE, reloads
    ''' the grid and reports the count.
    ''' </summary>
    Private Sub BtnBloquearegistros_Click(sender As System.Object, e As System.EventArgs) Handles btnBloquearegistros.Click
        ' R starts as No, which is not Cancel, so a Lenguaje other than 1 or 2 skips the prompt
        ' and the update still runs.
        Dim R As Object = MsgBoxResult.No
        'Poner en 1 el campo Bloqueado de la base de datos
        Dim Cadena As String
        Dim Cadsql As String
        Dim dbLocalCnn As OleDbConnection
        Select Case My.Settings.Lenguaje
            Case 1
                R = MessageBox.Show("¡Se van a proteger todos los registros!", "Protección de registros", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Case 2
                R = MessageBox.Show("All records will be protected!", "Protection", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Select

        ' MessageBox.Show returns a DialogResult, and DialogResult.Cancel and MsgBoxResult.Cancel
        ' share the value 2, so this comparison detects Cancel.
        If R = MsgBoxResult.Cancel Then Exit Sub
        ' Counted before the update because afterwards no row has Bloqueado False; with 7
        ' unprotected rows the final message reports 7.
        Dim Proteg As Integer = NumProtegidos()

        Cadsql = "UPDATE [Coleccion de minerales] SET [Coleccion de minerales].Bloqueado = True WHERE ((([Coleccion de minerales].Bloqueado)=False))"
        Cadena = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Principal.RutaBD & ";"
        dbLocalCnn = New OleDbConnection(Cadena)
        Try
            dbLocalCnn.Open()
            Dim LocalCmd = New OleDbCommand(Cadsql, dbLocalCnn)
            LocalCmd.ExecuteNonQuery() 'Modificar, insertar, borrar
            dbLocalCnn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message())
        End Try
        ConectaMDB()
        Select Case My.Settings.Lenguaje
            Case 1
                R = MessageBox.Show("¡Se han protegido " & Proteg & " registros!", "Protección de registros", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            Case 2
                R = MessageBox.Show(Proteg & " records have been protected!", "Protection", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Select

    End Sub

    ''' <summary>
    ''' Returns how many rows of the mineral table have Bloqueado False, using the form fields DB,
    ''' Dc, Da and Ds, whose earlier contents it replaces.
    ''' </summary>
    Private Function NumProtegidos() As Integer
        Dim tabla As String = "[Coleccion de minerales]"
        Dim cad As String = "SELECT [Coleccion de minerales].Bloqueado FROM [Coleccion de minerales] WHERE ((([Coleccion de minerales].Bloqueado)=False))"
        Dim cadena As String
        cadena = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Principal.RutaBD & ";"
        Try
            ' If Open or Fill fails the message is shown, the connection is closed and the count is 0.
            DB = New OleDbConnection(cadena)
            Dc = New OleDbCommand(cad) 'Indica qué es lo que ejecutará
            DB.Open()

            Dc.Connection = DB 'Qué base de datos se va a utilizar

            Da = New OleDbDataAdapter(cad, DB)
            Ds = New DataSet(tabla)
            Da.Fill(Ds, tabla)
            ' The function's own name holds the result, so Return reads back this count or the
            ' default 0 when the Try failed early.
            NumProtegidos = Ds.Tables(tabla).Rows.Count
            DB.Close()
        Catch ex As Exception
            DB.Close()
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
        Return NumProtegidos
    End Function

    ''' <summary>
    ''' Sorting changes the row positions, so the row is found again by its IdMin value in
    ''' NumSeleccionado, and the selection follows the record instead of staying at the old index.
    ''' </summary>
    Private Sub DataGridView1_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.Sorted
        '***Movimiento de la flecha consecuencia de la búsqueda
        BuscarySeleccionarRegistro(NumSeleccionado, "IdMin", DataGridView1)
    End Sub

    ''' <summary>
    ''' Stores the clicked row index and that row's IdMin, falling back to row 0 when nothing is
    ''' selected. When the variety box is empty, the formula box moves up by 80 percent of its
    ''' height from topformula; with a height of 20 it moves up 16 pixels.
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        If DataGridView1.SelectedRows.Count > 0 Then
            filaselecionadaDatagrid = DataGridView1.SelectedRows(0).Index
        Else
            filaselecionadaDatagrid = 0
        End If
        NumSeleccionado = DataGridView1.Rows(filaselecionadaDatagrid).Cells(0).Value
        If TextVariedad.Text = "" Then
            TextFormula2.Top = topformula - TextFormula2.Height * 0.8
        Else
            TextFormula2.Top = topformula
        End If
    End Sub

    ''' <summary>
    ''' Returns False without touching the selection when the text or the grid is empty. Otherwise
    ''' it clears the selection, selects the first matching row and makes its first cell current,
    ''' which also scrolls it into view.
    ''' </summary>
    Public Function BuscarySeleccionarRegistro(TextoABuscar As String, Columna As String,
                                        ByRef grid As DataGridView) As Boolean
        Dim encontrado As Boolean = False
        If TextoABuscar = String.Empty Then
            BuscarySeleccionarRegistro = False
            Exit Function
        End If

        If grid.RowCount = 0 Then
            BuscarySeleccionarRegistro = False
            Exit Function
        End If
        'Limpiamos la selección del grid
        grid.ClearSelection()

        If Columna = String.Empty Then
            ' InStr is 1-based and returns 0 when the text is absent, so any cell containing the
            ' text matches; here 12 does select a row showing 112.
            Dim filtroPorCeldas = From row As DataGridViewRow In grid.Rows
                                  From celda As DataGridViewCell In row.Cells.Cast(Of Object)
                                  Where InStr(1, celda.Value.ToString, TextoABuscar) > 0
                                  Select row
            'Si se encuentra algún registro...
            If filtroPorCeldas.Any Then
                encontrado = True
                grid.Rows(filtroPorCeldas.FirstOrDefault.Index).Selected = True
                grid.CurrentCell = grid.Rows(filtroPorCeldas.FirstOrDefault.Index).Cells.Item(0)
            End If
        Else 'Se ha indicado columna en la que buscar el registro
            ' In the named column the whole value must match, so IdMin 12 does not select 112.
            Dim filtroPorColumna = From row As DataGridViewRow In grid.Rows
                                   Where row.Cells(Columna).Value.ToString = TextoABuscar
                                   Select row
            If filtroPorColumna.Any Then
                'Poner foco en la primera columna de la fila
                'encontrada.
                grid.Rows(filtroPorColumna.FirstOrDefault.Index).Selected = True
                grid.CurrentCell = grid.Rows(filtroPorColumna.FirstOrDefault.Index).Cells.Item(0)
                encontrado = True
            End If
        End If
        BuscarySeleccionarRegistro = encontrado

    End Function

    ''' <summary>
    ''' Sets up the form in order: language texts, the default picture, visibility of the optional
    ''' weight, valuation and type-locality fields from Principal flags, a grid load, the panel
    ''' choice, tooltips, and finally the base position of the formula box.
    ''' </summary>
    Private Sub FrmMinerales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Me.wmpPLAYER.settings.setMode("loop", True)
        ' Leaves a 36-pixel strip on the right of each text box free of text.
        TextBoxInfo.RightMargin = TextBoxInfo.Width - 36
        TextBoxNotas.RightMargin = TextBoxNotas.Width - 36

        ' ColorVentana holds a packed ARGB integer, which Color.FromArgb unpacks into a colour.
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select

        Try
            wmpPLAYER.Visible = False
            ' A missing or unreadable default picture only shows a message and loading carries on.
            PictureBoxFoto.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/AGMinerMin.jpg")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        filaselecionadaDatagrid = 0
        If Principal.TruePeso = False Then
            LabelPeso.Visible = False
            TextBoxPeso.Visible = False
        Else
            LabelPeso.Visible = True
            TextBoxPeso.Visible = True
        End If
        If Principal.TrueTasacion = False Then
            LabelTasacion.Visible = False
            TextBoxTasacion.Visible = False
        Else
            LabelTasacion.Visible = True
            TextBoxTasacion.Visible = True
        End If
        If Principal.TrueLocTipo = False Then
            CheckBoxLocTipo.Visible = False
        Else
            CheckBoxLocTipo.Visible = True
        End If
        ConectaMDB()
        ' Checking RadioButton3 makes CompletarDatos show PanelFichaTecnica on the next paint.
        RadioButton3.Checked = True
        Select Case My.Settings.Lenguaje
            Case 1
                ToolTip1.SetToolTip(PBLocNo, "La Localidad no está en el Módulo Yacimientos")
                ToolTip1.SetToolTip(PBLocSi, "La Localidad está en el Módulo Yacimientos")
                ToolTip1.SetToolTip(Button2, "Información del Mineral")
                ToolTip1.SetToolTip(UnoAde, "Siguiente registro")          ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(UnoAtras, "Registro anterior")       ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Ultimo, "Último registro")                   ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Primero, "Primer registro")               ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Buttonzoommas, "Ampliar foto")
                ToolTip1.SetToolTip(Buttonzoommenos, "Zoom out")
                ToolTip1.SetToolTip(Buttonmas, "Siguiente foto")          ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Buttonmenos, "Foto anterior")       ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Buttonmasmas, "Última foto")                   ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Buttonmenosmenos, "Primer foto")
            Case 2
                ToolTip1.SetToolTip(PBLocNo, "The locality is not in Localities Module")
                ToolTip1.SetToolTip(PBLocSi, "The locality is in Localities Module")
                ToolTip1.SetToolTip(Button2, "Mineral Info")
                ToolTip1.SetToolTip(UnoAde, "Next Record") ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(UnoAtras, "Previous Record") ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Ultimo, "Last record") ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Primero, "First record") ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Buttonzoommas, "Zoom in")
                ToolTip1.SetToolTip(Buttonzoommenos, "Zoom out")
                ToolTip1.SetToolTip(Buttonmas, "Next pic") ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Buttonmenos, "Previous pic") ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Buttonmasmas, "Last pic") ' Set up the ToolTip text for the Object.
                ToolTip1.SetToolTip(Buttonmenosmenos, "First pic")
        End Select
        ' The designer position is recorded once so that later moves are computed from this base
        ' and do not add up over repeated clicks.
        topformula = TextFormula2.Top
        If TextVariedad.Text = "" Then
            TextFormula2.Top = topformula - TextFormula2.Height * 0.8
        Else
            TextFormula2.Top = topformula
        End If


        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub FrmMinerales_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' Any error in the layout jumps to the label at the end, so the remaining placement steps
        ' are skipped for that paint.
        On Error GoTo eFrmMinerales_paint

        ' A visible zoom-in button means the normal layout with the grid; the zoomed layout is in
        ' the Else branch.
        If (Me.Buttonzoommas.Visible) Then 'Pantalla completa
            If DespliegaGrid.Text = ">>" Then
                DataGridView1.Left = Me.PanelFoto.Left
                DataGridView1.Width = DespliegaGrid.Left - DataGridView1.Left
                PanelFoto.Height = GroupBoxFicha.Height
            Else
                DataGridView1.Left = Me.GroupBoxFicha.Left
                DataGridView1.Width = Me.GroupBoxFicha.Width
                PanelFoto.Height = panel1.Height
            End If
            ' The grid starts below GroupBoxFicha with a gap equal to GroupBoxFicha.Top and ends
            ' at the bottom of panel1; with Top 10, group height 300 and panel1 from 10 to 700 it
            ' starts at 320 and is 380 high.
            DataGridView1.Top = GroupBoxFicha.Top + GroupBoxFicha.Height + GroupBoxFicha.Top
            DataGridView1.Height = panel1.Top + panel1.Height - GroupBoxFicha.Top - GroupBoxFicha.Height - GroupBoxFicha.Top

            DespliegaGrid.Top = DataGridView1.Top
            DespliegaGrid.Left = GroupBoxFicha.Left + GroupBoxFicha.Width
            DespliegaGrid.Height = Me.DataGridView1.Height
            PanelFoto.Top = panel1.Top
            PanelFoto.Left = panel1.Left + panel1.Width + 2 * panel1.Left
            ' With Me.Width 1200, panel1 at Left 10 and Width 400, and GroupBoxFicha 300 wide, the
            ' photo panel starts at 430 and is 420 wide.
            PanelFoto.Width = Me.Width - PanelFoto.Left - GroupBoxFicha.Width - 5 * (panel1.Left)
        Else
            PanelFoto.Left = panel1.Left
            ' With Me.Width 1000 and panel1.Left 10, the zoomed photo panel starts at 10 and is
            ' 970 wide.
            PanelFoto.Width = Me.Width - 3 * panel1.Left
            PanelFoto.Height = panel1.Height
        End If
        ' Setting VerGlos before CompletarDatos makes the chosen panel appear if it was hidden.
        VerGlos = True
        CompletarDatos()

        GroupInfo.Top = Me.PanelFoto.Top
        GroupInfo.Left = GroupBoxFicha.Left - GroupInfo.Width
        PanelFichaTecnica.Left = PanelClase.Left
        PanelCristalografia.Left = PanelClase.Left
        PanelFichaTecnica.Top = PanelClase.Top
        PanelCristalografia.Top = PanelClase.Top
eFrmMinerales_paint:
    End Sub

    ''' <summary>
    ''' Index 0 is the first entry of whichever photo list PonFotoMin uses.
    ''' </summary>
    Private Sub Buttonmenosmenos_Click(sender As System.Object, e As System.EventArgs) Handles Buttonmenosmenos.Click
        iFoto = 0
        PonFotoMin(iFoto)
    End Sub

    Private Sub Buttonmasmas_Click(sender As System.Object, e As System.EventArgs) Handles Buttonmasmas.Click
        ' And binds tighter than Or, so the first test reads as neither filter ticked, or the
        ' photo filter hidden.
        If Filtrafotos.Checked = False And Filtravideos.Checked = False Or Filtrafotos.Visible = False Then
            ' Each branch takes the index one below UBound. For an array with UBound 4 that is 3. A
            ' filter left ticked while hidden is ignored, as in PonFotoMin.
            iFoto = UBound(MatrizFotos) - 1
        ElseIf Filtrafotos.Checked = True And Filtrafotos.Visible = True Then
            iFoto = UBound(MatrizFotosJPG) - 1
        ElseIf Filtravideos.Checked = True And Filtrafotos.Visible = True Then
            iFoto = UBound(MatrizFotosMP4) - 1
        End If
        PonFotoMin(iFoto)
    End Sub

    ''' <summary>
    ''' Hides the grid, the information panel, the record sheet and the class panel so the photo
    ''' fills the form, and swaps the zoom buttons.
    ''' </summary>
    Private Sub Buttonzoommas_Click(sender As System.Object, e As System.EventArgs) Handles Buttonzoommas.Click
        Me.Cursor = Cursors.Hand
        DataGridView1.Visible = False
        panel1.Visible = False 'Panel de información del mineral
        GroupBoxFicha.Visible = False
        PanelClase.Visible = False
        Buttonzoommas.Visible = False
        Buttonzoommenos.Visible = True

        ' Buttonzoommas was hidden just above, so the Else layout applies, matching the zoomed
        ' branch of the Paint handler.
        If Buttonzoommas.Visible = True Then
            PanelFoto.Left = panel1.Left + panel1.Width + 2 * panel1.Left
            PanelFoto.Width = Me.Width - PanelFoto.Left - GroupBoxFicha.Width - 4 * (panel1.Left)
        Else
            PanelFoto.Left = panel1.Left
            PanelFoto.Width = Me.Width - 3 * panel1.Left
            PanelFoto.Height = panel1.Height
        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The index stops at 0, and PonFotoMin is called even then to show the first entry again.
    ''' </summary>
    Private Sub Buttonmenos_Click(sender As System.Object, e As System.EventArgs) Handles Buttonmenos.Click
        If iFoto > 0 Then iFoto -= 1
        PonFotoMin(iFoto)
    End Sub

End Class

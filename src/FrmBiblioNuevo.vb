' Adds one record to the [Biblio] table of the Access database at RutaBD: an Id, a PDF file name
' and, optionally, the Id of a linked [Yacimientos] row. Button2 proposes the next Id, Button4
' picks a PDF from the RutaPDF folder, and typing in TextYacimiento filters a grid of localities;
' clicking a grid row fills TextIdYac. ButtonOK checks the fields, rejects an Id that already
' exists, inserts the row, closes the form and then calls FrmBiblio.ConectaMDB. Every handler
' opens and closes its own OleDb connection, and messages follow My.Settings.Lenguaje (1 Spanish,
' 2 English).
Imports System.Data
Imports System.Math
Imports System.Data.OleDb
Imports System.Collections.Generic

Public Class FrmBiblioNuevo


    ''' <summary>
    ''' When RutaPDF is missing the dialog is never shown and the handler exits. With a Lenguaje
    ''' other than 1 or 2 it exits without any message.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Cursor = Cursors.WaitCursor
        If System.IO.Directory.Exists(RutaPDF) Then     ''  abre la ruta de archivos si existe
            OpenFileDialog1.InitialDirectory = RutaPDF
        Else
            Select Case My.Settings.Lenguaje
                Case 1
                    MsgBox("¡La carpeta de almacenamiento " & RutaPDF & " no existe!", MsgBoxStyle.Information, "Error")
                Case 2
                    MsgBox("The " & RutaPDF & " storage folder does not exist!", MsgBoxStyle.Information, "Error")
            End Select
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        OpenFileDialog1.Filter = "Archivos pdf (*.pdf)|*.pdf"
        OpenFileDialog1.Title = "Seleccionar documento"
        OpenFileDialog1.FileName = ""

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The filter can be bypassed by typing a name, so the extension is checked again,
            ' case-insensitively. Only the file name is kept, so a file picked from another folder
            ' is recorded without its path.
            If System.IO.Path.GetExtension(OpenFileDialog1.FileName).ToLower() <> ".pdf" Then
                Select Case My.Settings.Lenguaje
                    Case 1
                        MsgBox("¡La extensión del archivo no es pdf!.", MsgBoxStyle.Information, "Error")
                    Case 2
                        MsgBox("The file extension is not pdf!.", MsgBoxStyle.Information, "Error")
                End Select
            Else
                TextBoxPdf.Text = System.IO.Path.GetFileName(OpenFileDialog1.FileName)
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Bib As String = "[Biblio]"

        ' MAX over an empty table returns one row holding NULL rather than no rows, so Rows(0) is
        ' always present.
        Dim sql As String = "Select Max(" & Bib & ".[Id]) As MaxDeId FROM " & Bib

        Dim Cadena_conexion As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Dim VarSet As New DataSet
        Dim conn As New OleDbConnection(Cadena_conexion)

        Try
            conn.Open()
            Dim VarCmd As New OleDbCommand(sql, conn)
            Dim VarDap As New OleDbDataAdapter(VarCmd)
            VarDap.Fill(VarSet, Bib)

            If VarSet.Tables(Bib).Rows(0).Item("MaxDeId") Is DBNull.Value Then
                TextId.Text = 1
            Else
                ' Example: if the highest stored Id is 41, TextId becomes 42.
                TextId.Text = VarSet.Tables(Bib).Rows(0).Item("MaxDeId") + 1
            End If

            conn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' On any error TextId keeps its previous text.
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Every field and the grid are cleared on load, so each opening starts from an empty record.
    ''' </summary>
    Private Sub FrmBiblioNuevo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then
            Me.BackColor = Color.FromArgb(ColorVentana)
        End If
        TextId.Text = ""
        TextBoxPdf.Text = ""
        TextIdYac.Text = ""
        TextYacimiento.Text = ""
        DataGridView1.DataSource = Nothing
        DataGridView1.Refresh()
        Select Case My.Settings.Lenguaje
            Case 1
                Me.Text = "Nuevo PDF"
                Label4.Text = "Yacimiento"
                Label1.Text = "Nuevo archivo PDF"
                ButtonOK.Text = "Guardar"
                ButtonCancel.Text = "Salir"
            Case 2
                Me.Text = "New PDF file"
                Label4.Text = "Locality"
                Label1.Text = "New PDF file"
                ButtonOK.Text = "Save"
                ButtonCancel.Text = "Exit"
        End Select
    End Sub
    Private Sub CargarListaLocalidad()
        Dim tablelink As String = "[Yacimientos]"
        Dim conn As OleDbConnection
        Dim cmd As New OleDbCommand
        Dim ds As New DataSet
        ' The single ? is filled with the typed text between % wildcards. Typing "cu" lists every
        ' locality whose name contains "cu", sorted by name.
        Dim sql As String = "SELECT Yacimientos.Id, Yacimientos.Yacimiento FROM Yacimientos WHERE (((Yacimientos.Yacimiento) Like ?)) ORDER BY Yacimientos.Yacimiento"

        Dim Cadena_conexion As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"

        conn = New OleDbConnection(Cadena_conexion)
        Try
            conn.Open()
            cmd.Connection = conn
            Dim da2 As New OleDbDataAdapter(sql, conn)
            da2.SelectCommand.Parameters.AddWithValue("?", "%" & TextYacimiento.Text & "%")
            ds = New DataSet(tablelink)
            da2.Fill(ds, tablelink)

            Dim grid = DataGridView1
            grid.AutoGenerateColumns = True
            grid.DataSource = ds
            grid.DataMember = tablelink

            grid.AllowUserToAddRows = False  'OCULTA LA ÚLTIMA FILA PARA AGREGAR VALOR
            grid.RowHeadersVisible = False  'OCULTA LA PRIMER COLUMNA VACIA
            grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            ' Column 0 is the Id and column 1 the name, in the order of the SELECT list.
            grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            grid.ColumnHeadersDefaultCellStyle.Font = New Font(DataGridView1.Font, FontStyle.Bold)
            grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            grid.Columns(0).Width = 50
            ' Column 1 takes the remaining width. For a 400-pixel grid with a 17-pixel scrollbar
            ' it gets 400 - 50 - 17 - 5 = 328.
            grid.Columns(1).Width = grid.Width - grid.Columns(0).Width - SystemInformation.VerticalScrollBarWidth - 5
            grid.BorderStyle = BorderStyle.Fixed3D
            grid = Nothing
        Catch ex As Exception
            MessageBox.Show("Error al hacer la consulta..." & ex.Message, "Filtrar")
        Finally
            conn.Close()

        End Try

    End Sub
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the Id in column 0 of the current grid row into TextIdYac. A null cell becomes ""
    ''' through Convert.ToString, so TextIdYac is cleared. An empty grid also clears it.
    ''' </summary>
    Private Sub SeleccionaYac()
        If DataGridView1.Rows.Count > 0 Then
            ' If there is no current row, the resulting exception is shown as a message and
            ' TextIdYac keeps its old value.
            Try
                If Convert.ToString(DataGridView1.CurrentRow.Cells(0).Value) = "" Then
                    Me.TextIdYac.Text = ""
                Else
                    Me.TextIdYac.Text = Convert.ToString(DataGridView1.CurrentRow.Cells(0).Value)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        Else
            Me.TextIdYac.Text = ""
        End If
    End Sub

    Private Sub TextYacimiento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextYacimiento.TextChanged
        ' Clearing the box does not reload the grid, so the last results and any chosen TextIdYac
        ' remain.
        If TextYacimiento.Text <> "" Then
            CargarListaLocalidad()
        End If
    End Sub

    Private Sub DataGridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Click
        SeleccionaYac()
    End Sub

    ''' <summary>
    ''' Lets through only digits and control characters such as Backspace. Only keystrokes are
    ''' filtered here.
    ''' </summary>
    Private Sub TextId_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextId.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Steps run in this order: required fields, duplicate Id lookup, insert, close, then the
    ''' refresh call on FrmBiblio. Any failed step returns early and leaves the form open.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        If TextId.Text = "" Then
            Select Case My.Settings.Lenguaje
                Case 1
                    MessageBox.Show("¡El número Id del Archivo PDF no puede ser nulo!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Case 2
                    MessageBox.Show("The Id number of the PDF file can not be null!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End Select
            Exit Sub
        End If

        If TextBoxPdf.Text = "" Then
            Select Case My.Settings.Lenguaje
                Case 1
                    MessageBox.Show("¡El nombre del archivo no puede ser vacío!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Case 2
                    MessageBox.Show("The name of the file can not be null!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End Select
            Exit Sub
        End If

        Dim sql As String
        Dim Connection As OleDbConnection
        Dim Cadena_conexion As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"

        Connection = New OleDbConnection(Cadena_conexion)
        Dim ds2 As New DataSet("check")
        Try
            Connection.Open()

            'comprobar si existe
            Dim sqlValida As String
            sqlValida = "select * from [Biblio] where [Biblio].Id = ?"
            Dim da2 As OleDbDataAdapter

            da2 = New OleDbDataAdapter(sqlValida, Connection)
            ' OleDb binds ? placeholders by position, so the name "?" given here has no effect.
            da2.SelectCommand.Parameters.AddWithValue("?", TextId.Text)

            da2.Fill(ds2, "check")
        Catch ex As Exception
            MessageBox.Show("Error al hacer la consulta..." & ex.Message, "Insertar nuevo ejemplar")
            Connection.Close()
            Exit Sub
        End Try
        ' The Id is taken, so its text is selected and focused for the user to change. The
        ' connection is closed before returning.
        If ds2.Tables("check").Rows.Count <> 0 Then
            MsgBox("¡El número identificativo Id del archivo PDF, YA EXISTE!", MsgBoxStyle.Information, "Error")
            TextId.SelectionStart = 0
            TextId.SelectionLength = Len(TextId.Text)
            TextId.Focus()
            Connection.Close()
            Exit Sub
        End If

        ' Column names and placeholders are appended in the same order as valores, because the
        ' parameters are matched by position. Pdf is always non-empty here because of the earlier
        ' check, so the Pdf column is always included.
        Dim InsertCommand As String = "INSERT INTO [Biblio] ( Id "
        Dim strValues As String = "?, "
        Dim valores As New List(Of Object)
        valores.Add(TextId.Text)

        If TextBoxPdf.Text <> "" Then
            InsertCommand &= ", Pdf "
            strValues &= "?"
            valores.Add(TextBoxPdf.Text)
        End If
        If TextIdYac.Text <> "" Then
            InsertCommand &= ", Idyac "
            strValues &= ",?"
            valores.Add(TextIdYac.Text)
        End If

        ' Example with all three fields filled: INSERT INTO [Biblio] ( Id , Pdf , Idyac  ) VALUES
        ' (?, ?,?) with the values Id, file name, locality Id.
        sql = InsertCommand & " ) VALUES (" & strValues & ")"
        Try
            Dim MyCommand As New OleDbCommand(sql, Connection)
            For Each valor As Object In valores
                MyCommand.Parameters.AddWithValue("?", valor)
            Next
            ' The insert reuses the connection opened for the duplicate check.
            MyCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Error al grabar el registro..." & ex.Message, "Insertar nuevo ejemplar")
            ' The dialog stays open with what was entered.
            Exit Sub
        Finally
            ' Runs after both a successful insert and a failed one, so the connection is closed on
            ' every path out of this block.
            Connection.Close()
        End Try

        Me.Close()
        ' Runs only after the insert has succeeded and the form has been closed.
        FrmBiblio.ConectaMDB()
    End Sub

End Class

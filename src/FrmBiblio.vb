' Lists the PDF records of an Access library table in a grid, shows the selected record's file in
' an embedded PDF viewer, and lets the user add or delete records. ConectaMDB loads the table into
' a DataSet bound to the grid; it runs on load and again after each delete. Entering a grid cell
' runs SeleccionaPDF, which copies the current row into the text boxes, looks up the linked
' deposit through FiltrarYac, and points the viewer at the file under RutaPDF. Each query opens
' its own OleDb connection from RutaBD and closes it afterwards. The code reads column 0 as the
' record Id, column 1 as the deposit Id and column 2 as the file name.
Imports System.Data.OleDb
Public Class FrmBiblio

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' If the connection cannot be opened, a message is shown and the grid keeps its previous
    ''' contents; errors from Fill are not caught here.
    ''' </summary>
    Public Sub ConectaMDB()
        Dim XTabla As String = "[Biblio]"
        Dim ACCbdcon As OleDbConnection
        Dim ACCcmd As New OleDbCommand
        Dim ACCds As New DataSet
        Dim CadenaConOLE As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"

        'Sentencia de ordenación de la consulta.
        Dim SentenciaSQL As String
        ' With OrdenDES set, the highest Ids are listed first.
        If OrdenDES = True Then
            SentenciaSQL = "Select * from " & XTabla & " ORDER BY [Biblio].Id DESC"
        Else
            SentenciaSQL = "Select * from " & XTabla & " ORDER BY [Biblio].Id ASC"
        End If

        ACCbdcon = New OleDbConnection(CadenaConOLE)
        Try
            ACCcmd = New OleDbCommand(SentenciaSQL)
            ACCbdcon.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Exit Sub
        End Try

        ACCcmd.Connection = ACCbdcon
        Dim ConsultaBD As OleDbDataAdapter = New OleDbDataAdapter(SentenciaSQL, ACCbdcon)
        ' The bracketed name "[Biblio]" serves as the table name in Fill, DataMember and the
        ' Tables lookup, so all three must use the same string.
        ACCds = New DataSet(XTabla)

        ConsultaBD.Fill(ACCds, XTabla)
        With DataGridViewPDF
            .AutoGenerateColumns = True
            .DataSource = ACCds
            .DataMember = XTabla

            'Manipulaciones de DataGridView
            .AllowUserToAddRows = False
            .RowHeadersVisible = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            ' Fixed column indices assume the table has at least three columns in this order; with
            ' fewer, these lines throw.
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.ForeColor = Color.DarkBlue
            .Columns(2).DefaultCellStyle.ForeColor = Color.DarkBlue
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Font = New Font(.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            'Ajusta Columnas
            .Columns(0).Width = 35
            .Columns(1).Width = 45
            ' Column 2 takes the remaining width, for example 400 - 35 - 45 - 17 - 5 = 298 for a
            ' 400-pixel grid and a 17-pixel scrollbar.
            .Columns(2).Width = .Width - .Columns(0).Width - .Columns(1).Width - SystemInformation.VerticalScrollBarWidth - 5
            .BorderStyle = BorderStyle.Fixed3D
            .EditMode = DataGridViewEditMode.EditOnEnter

        End With

        lblTotalObjects.Text = ACCds.Tables(XTabla).Rows.Count
        ACCbdcon.Close()

        ' An empty table leaves no current row, so the detail fields are cleared and delete is
        ' disabled.
        If ACCds.Tables(XTabla).Rows.Count = 0 Then
            No_registros()
            BtnDeleteObject.Enabled = False
        Else
            BtnDeleteObject.Enabled = True
        End If

    End Sub
    Private Sub No_registros()
        TextId.Text = ""
        TextPDF.Text = ""
        TextIdYac.Text = ""
        TextYacimiento.Text = ""
        DataGridViewPDF.DataSource = Nothing
        DataGridViewPDF.Refresh()
    End Sub
    Private Sub FrmBiblio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        ' Only settings 1 and 2 call a caption routine; any other value calls neither.
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select
        ConectaMDB()
    End Sub

    Private Sub SeleccionaPDF()
        Try
            ' Null cells convert to an empty string and clear the field; an Id of 12 is shown as
            ' "- 12 -".
            If Convert.ToString(DataGridViewPDF.CurrentRow.Cells(0).Value) = "" Then
                TextId.Text = ""
            Else
                TextId.Text = "- " + Convert.ToString(DataGridViewPDF.CurrentRow.Cells(0).Value) + " -"
            End If
            If Convert.ToString(DataGridViewPDF.CurrentRow.Cells(2).Value) = "" Then
                TextPDF.Text = ""
            Else
                TextPDF.Text = Convert.ToString(DataGridViewPDF.CurrentRow.Cells(2).Value)
            End If
            If Convert.ToString(DataGridViewPDF.CurrentRow.Cells(1).Value) = "" Then
                TextIdYac.Text = ""
                TextYacimiento.Text = ""
            Else
                TextIdYac.Text = Convert.ToString(DataGridViewPDF.CurrentRow.Cells(1).Value)
                ' A non-numeric deposit Id makes Convert.ToInt32 throw, and the Catch below
                ' reports it.
                FiltrarYac(Convert.ToInt32(DataGridViewPDF.CurrentRow.Cells(1).Value))
            End If
            ' A missing file empties the viewer rather than leaving the previous document on screen.
            If My.Computer.FileSystem.FileExists(RutaPDF + "\" + TextPDF.Text) Then
                AxAcroPDF1.src = RutaPDF + "\" + TextPDF.Text
            Else
                AxAcroPDF1.src = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub FiltrarYac(ByVal Numero As Integer)
        Dim ACCbdcon As OleDbConnection
        Dim ACCcmd As New OleDbCommand
        Dim ACCds As New DataSet
        Dim XTabla As String = "[Yacimientos]"
        Dim CadenaConOLE As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        ACCbdcon = New OleDbConnection(CadenaConOLE)
        ' Open sits outside the Try, so a failure to open reaches the handler in SeleccionaPDF
        ' instead of this one.
        ACCbdcon.Open()

        Try
            Dim SentenciaSQL As String
            ' OleDb binds "?" placeholders by position, so the name "@Id" given below does not
            ' affect the match.
            SentenciaSQL = "SELECT [Yacimientos].* FROM [Yacimientos] WHERE((([Yacimientos].[Id]) = ?))"
            ACCcmd.Connection = ACCbdcon
            Dim ConsultaBD As OleDbDataAdapter = New OleDbDataAdapter(SentenciaSQL, ACCbdcon)
            ConsultaBD.SelectCommand.Parameters.AddWithValue("@Id", Numero)
            ACCds = New DataSet(XTabla)
            ConsultaBD.Fill(ACCds, XTabla)

            ' No deposit row with this Id is shown as not found.
            If ACCds.Tables(XTabla).Rows.Count = 0 Then
                Select Case My.Settings.Lenguaje
                    Case 1
                        TextYacimiento.Text = "Yacimiento no encontrado!!!"
                    Case 2
                        TextYacimiento.Text = "Locality not found!!!"
                End Select
            Else
                ' Fields 1 and 7 of the first matching row are joined with a period, so "A" and
                ' "B" are shown as "A.B".
                TextYacimiento.Text = ACCds.Tables(XTabla).Rows(0).Item(1) & "." & ACCds.Tables(XTabla).Rows(0).Item(7)
            End If

        Catch ex As Exception
            MessageBox.Show("Error al hacer la consulta..." + ex.Message, "Filtrar")
        Finally
            ACCbdcon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' CellEnter fires on every cell change, even within the same row, so the details and viewer
    ''' reload each time.
    ''' </summary>
    Private Sub DataGridViewPDF_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridViewPDF.CellEnter
        SeleccionaPDF()
    End Sub

    Private Sub BtnDeleteObject_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDeleteObject.Click
        Dim CadenaConOLE As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";"
        Dim AccesoBD As OleDbConnection = New OleDbConnection(CadenaConOLE)
        Try
            ' Respuesta starts as No, so a language setting other than 1 or 2 exits without
            ' deleting.
            Dim Respuesta = MsgBoxResult.No
            Select Case My.Settings.Lenguaje
                Case 1
                    Respuesta = MsgBox("¿Desea realmente eliminar este archivo PDF de la base de datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención")
                Case 2
                    Respuesta = MsgBox("Do you really want to delete this PDF file from the database?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atention")
            End Select
            If Respuesta = MsgBoxResult.No Then Exit Sub
            Dim Comando As OleDbCommand

            AccesoBD.Open()
            Comando = New OleDbCommand("DELETE FROM [Biblio] WHERE (([Biblio].[Id]) = ?)", AccesoBD)
            ' The row is removed by the Id in column 0 of the grid's current row.
            Comando.Parameters.AddWithValue("@Id", DataGridViewPDF.CurrentRow.Cells(0).Value)
            Comando.ExecuteNonQuery()
            AccesoBD.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            ' Close is repeated here because the Close in the Try is skipped when an earlier step
            ' throws.
            AccesoBD.Close()
        End Try

        ' The grid is reloaded whether or not the delete succeeded, which also refreshes the total
        ' and the state of the delete button.
        ConectaMDB()
    End Sub

    Private Sub BtnAddObject_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAddObject.Click
        ' ShowDialog blocks until the dialog closes; this handler does not reload the grid
        ' afterwards.
        FrmBiblioNuevo.ShowDialog()
        ' A closed modal dialog is only hidden; disposing it makes the next one load blank.
        FrmBiblioNuevo.Dispose()
    End Sub

End Class

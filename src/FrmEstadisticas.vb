Public Class FrmEstadisticas

    ''' <summary>
    ''' Computes the series over [Coleccion de minerales] and shows it in the grid: X by year (Fecha)
    ''' or by country (Pais), Y the number of specimens or the total Precio. With CheckBox1 only dates
    ''' between the two DateTimePickers count, both included. The hidden Ids column keeps the IdMin
    ''' values of each point for the double click.
    ''' </summary>
    Private Sub Calcular()
        Dim Tabla As DataTable
        Try
            Tabla = Consulta("Select * from [Coleccion de minerales]")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Dim Serie As New DataTable("Serie")
        Serie.Columns.Add("X", GetType(String))
        Serie.Columns.Add("Y", GetType(Double))
        Serie.Columns.Add("Ids", GetType(String))
        Serie.PrimaryKey = {Serie.Columns("X")}

        ' Select * columns: 0 IdMin, 5 Pais, 6 Fecha, 7 Precio.
        For Each Fila As DataRow In Tabla.Rows
            If CheckBox1.Checked Then
                If IsDBNull(Fila(6)) Then Continue For
                If CDate(Fila(6)).Date < DateTimePicker1.Value.Date Or CDate(Fila(6)).Date > DateTimePicker2.Value.Date Then Continue For
            End If
            Dim X As String
            If RadioButton1.Checked Then
                If IsDBNull(Fila(6)) Then Continue For
                X = CDate(Fila(6)).Year.ToString
            Else
                X = Convert.ToString(Fila(5))
                If X = "" Then Continue For
            End If
            Dim Punto As DataRow = Serie.Rows.Find(X)
            If Punto Is Nothing Then
                Punto = Serie.Rows.Add(X, 0, Fila(0).ToString)
            Else
                Punto("Ids") = Punto("Ids") & "," & Fila(0).ToString
            End If
            If RadioButton3.Checked Then
                Punto("Y") += 1
            ElseIf Not IsDBNull(Fila(7)) Then
                Punto("Y") += CDbl(Fila(7))
            End If
        Next
        Serie.DefaultView.Sort = "X"

        With DataGridView1
            .DataSource = Serie
            .Columns(2).Visible = False
            .Columns(0).HeaderText = If(RadioButton1.Checked, RadioButton1.Text, RadioButton2.Text)
            .Columns(1).HeaderText = If(RadioButton3.Checked, RadioButton3.Text, RadioButton4.Text)
        End With
    End Sub

    Private Sub Opciones_Changed(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton3.CheckedChanged, CheckBox1.CheckedChanged, DateTimePicker1.ValueChanged, DateTimePicker2.ValueChanged
        ' InitializeComponent ticks the radio buttons before the window exists; Load does the first calculation.
        If IsHandleCreated Then Calcular()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' As in FrmBuscarMineral: the query goes to SQLFiltroMinerales and FrmMinerales runs it.
        SQLFiltroMinerales = "Select * from [Coleccion de minerales] WHERE [Coleccion de minerales].IdMin IN (" & DataGridView1.Rows(e.RowIndex).Cells(2).Value & ")"
        If OrdenDES = True Then
            SQLFiltroMinerales = SQLFiltroMinerales & " ORDER BY [Coleccion de minerales].IdMin DESC"
        Else
            SQLFiltroMinerales = SQLFiltroMinerales & " ORDER BY [Coleccion de minerales].IdMin ASC"
        End If
        If CheckSiFormAbierto("FrmMinerales") = True Then
            FrmMinerales.Activate()
        Else
            FrmMinerales.MdiParent = Me.MdiParent
            FrmMinerales.Show()
        End If
        FrmMinerales.CheckBoxFilter.Visible = True
        FrmMinerales.CheckBoxFilter.Checked = True
        FrmMinerales.FiltraMDB()
    End Sub

    Private Sub FrmEstadisticas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select
        Calcular()
    End Sub

End Class

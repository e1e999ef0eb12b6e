Imports System.Globalization

Public Class FrmGoogle

    Private Sub FrmGoogle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TrueColorVentana = True Then Me.BackColor = Color.FromArgb(CInt(ColorVentana))
        Select Case My.Settings.Lenguaje
            Case 1
                Idioma_es()
            Case 2
                Idioma_en()
        End Select
        Try
            ComboBoxPais.DataSource = Consulta("SELECT Yacimientos.Pais FROM Yacimientos GROUP BY Yacimientos.Pais HAVING(((Yacimientos.Pais) Is Not Null)) ORDER BY Yacimientos.Pais")
            ComboBoxPais.DisplayMember = "Pais"
            ComboBoxRegion.DataSource = Consulta("SELECT Yacimientos.Region FROM Yacimientos GROUP BY Yacimientos.Region HAVING(((Yacimientos.Region) Is Not Null)) ORDER BY Yacimientos.Region")
            ComboBoxRegion.DisplayMember = "Region"
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        CargaYacimientos()
    End Sub

    Private Sub Filtro_Changed(sender As Object, e As EventArgs) Handles CheckBoxPais.CheckedChanged, CheckBoxRegion.CheckedChanged, ComboBoxPais.SelectedIndexChanged, ComboBoxRegion.SelectedIndexChanged
        CargaYacimientos()
    End Sub

    ''' <summary>
    ''' "Todos" clears both filters.
    ''' </summary>
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        CheckBoxPais.Checked = False
        CheckBoxRegion.Checked = False
    End Sub

    ''' <summary>
    ''' Lists the localities with readable coordinates, all or those of the ticked country and/or
    ''' region, with their count, and builds the address of a map that shows them all.
    ''' </summary>
    Private Sub CargaYacimientos()
        Dim SQL As String = "SELECT Yacimientos.Id, Yacimientos.Yacimiento, Yacimientos.Region, Yacimientos.Pais, Yacimientos.Coordenadas FROM Yacimientos WHERE (1 = 1)"
        Dim Valores As New List(Of Object)
        If CheckBoxPais.Checked Then
            SQL = SQL & " And ((Yacimientos.Pais) = ?)"
            Valores.Add(ComboBoxPais.Text)
        End If
        If CheckBoxRegion.Checked Then
            SQL = SQL & " And ((Yacimientos.Region) = ?)"
            Valores.Add(ComboBoxRegion.Text)
        End If
        Dim Tabla As New DataTable
        Try
            Tabla = Consulta(SQL & " ORDER BY Yacimientos.Yacimiento", Valores.ToArray())
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Dim Puntos As New List(Of String)
        For Each Fila As DataRow In Tabla.Select()
            Dim Punto As String = LeerCoordenadas(Convert.ToString(Fila("Coordenadas")))
            If Punto = "" Then
                Tabla.Rows.Remove(Fila)
            Else
                Puntos.Add(Punto)
            End If
        Next
        DataGridView1.DataSource = Tabla
        lblTotalObjects.Text = Tabla.Rows.Count
        TextLink.Text = If(Puntos.Count = 0, "", "https://www.google.com/maps/dir/" & String.Join("/", Puntos))
    End Sub

    ''' <summary>
    ''' Reads "latitude, longitude" in decimal degrees with a point (or split by "/" or ";", and then
    ''' also with a decimal comma) and returns "latitude,longitude" with a point; "" if not two numbers.
    ''' </summary>
    Private Function LeerCoordenadas(ByVal Texto As String) As String
        Dim Partes() As String = Texto.Split(If(Texto.Contains("/") Or Texto.Contains(";"), {"/"c, ";"c}, {","c}))
        Dim Latitud, Longitud As Double
        If Partes.Length = 2 AndAlso Double.TryParse(Partes(0).Replace(",", "."), NumberStyles.Float, CultureInfo.InvariantCulture, Latitud) AndAlso Double.TryParse(Partes(1).Replace(",", "."), NumberStyles.Float, CultureInfo.InvariantCulture, Longitud) Then
            Return Latitud.ToString(CultureInfo.InvariantCulture) & "," & Longitud.ToString(CultureInfo.InvariantCulture)
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Process.Start hands the map address to the system browser; errors in launching it are
    ''' ignored, as in the links of FrmMinerales.
    ''' </summary>
    Private Sub TextLink_Click(sender As Object, e As EventArgs) Handles TextLink.Click
        If Not TextLink.Text = "" Then
            Try
                Process.Start(TextLink.Text)
            Catch
            End Try
        End If
    End Sub

End Class

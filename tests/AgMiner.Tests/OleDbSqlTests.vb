Imports Mono.Data.Sqlite

' The Access SQL rules the OleDb stand-in (stubs/OleDb.vb) must keep, tried with the program's own
' statements on a temporary database made from src/schema.sql. The stand-in's types are reached
' through the program's assembly and late binding: System.Data.dll has types of the same names, so
' naming them here would be ambiguous.
Public Class OleDbSqlTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own randomly named folder under the temp directory, since xUnit builds a
    ''' new instance of the class for every test and calls Dispose after it.
    ''' </summary>
    Private ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Cadena As String

    Public Sub New()
        Directory.CreateDirectory(Carpeta)
        ' SQLite writes the file under an Access-style name, and the connection string set below
        ' points the OleDb types at this same path.
        Dim ruta = Path.Combine(Carpeta, "Coleccion MINERALES.accdb")
        Using con As New SqliteConnection("Data Source=" & ruta), orden = con.CreateCommand()
            con.Open()
            ' The whole schema script goes in as one command text; Buscar finds it by walking up
            ' from the test binaries.
            orden.CommandText = File.ReadAllText(Buscar("src/schema.sql"))
            orden.ExecuteNonQuery()
        End Using
        ' Set only here, so every Sql call in a test opens this same database.
        Cadena = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & ruta & ";"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete also removes anything a test wrote into the folder besides the
        ' database.
        Directory.Delete(Carpeta, True)
    End Sub

    ''' <summary>
    ''' Climbs one parent at a time from the test binaries' folder until the relative path exists
    ''' under it; if it exists nowhere, the walk passes the root, Parent gives Nothing and the next
    ''' FullName throws.
    ''' </summary>
    Private Shared Function Buscar(relativa As String) As String
        Dim dir = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(dir.FullName, relativa))
            dir = dir.Parent
        Loop
        Return Path.Combine(dir.FullName, relativa)
    End Function

    Private Shared Function Tipo(nombre As String) As Type
        ' Looking the full name up in the program's assembly, the one holding AccessDatabase,
        ' keeps System.Data.dll's types of the same name out; an unknown name gives Nothing.
        Return GetType(AccessDatabase).Assembly.GetType("System.Data.OleDb." & nombre)
    End Function

    Private Shared Function OleDb(nombre As String, ParamArray args As Object()) As Object
        ' CreateInstance picks the constructor that matches the arguments, and the Object it
        ' returns makes every later member call late-bound.
        Return Activator.CreateInstance(Tipo(nombre), args)
    End Function

    ' Runs the statement with its values bound to the "?" marks in order (all named "?", as the
    ' program often does); a SELECT gives its DataTable, anything else the rows changed.
    Private Function Sql(texto As String, ParamArray valores As Object()) As Object
        ' Each statement opens and closes its own connection, so a test can chain calls without
        ' holding one open.
        Dim con = OleDb("OleDbConnection", Cadena)
        con.Open()
        Try
            Dim orden = OleDb("OleDbCommand", texto, con)
            For Each valor In valores
                ' The values bind in the order they are added, so they must follow the order of
                ' the marks in the text.
                orden.Parameters.AddWithValue("?", valor)
            Next
            ' Only the leading word decides: "Select" in any case counts, while leading spaces
            ' would send a query to ExecuteNonQuery.
            If Not texto.StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then Return orden.ExecuteNonQuery()
            Dim tabla As New DataTable
            ' The adapter is built on the command itself, so the bound values apply to the Fill.
            OleDb("OleDbDataAdapter", orden).Fill(tabla)
            Return tabla
        Finally
            ' Finally runs after either Return and when the statement throws.
            con.Close()
        End Try
    End Function

    Private Function Ids(tabla As DataTable) As Long()
        ' Rows keep their order, so the asserts check the ORDER BY too; a row whose IdMin is
        ' DBNull makes CLng throw.
        Return tabla.Rows.Cast(Of DataRow).Select(Function(f) CLng(f("IdMin"))).ToArray()
    End Function

    <Fact>
    Public Sub FechasAccess_ElLimiteSuperiorIncluyeEseDia()
        ' FrmActualizarBD's INSERT and FrmBuscarMineral's date range, with #m/d/yyyy# literals.
        Sql("INSERT INTO [Coleccion de minerales] ( IdMin, Fecha, Bloqueado ) VALUES (200, #3/25/2020#, False)")
        ' One day past the bound: with the upper limit at #3/25/2020#, read month first as 25
        ' March, row 200 must come back and row 201 must not.
        Sql("INSERT INTO [Coleccion de minerales] ( IdMin, Fecha, Bloqueado ) VALUES (201, #3/26/2020#, False)")
        Dim tabla As DataTable = Sql("Select [Coleccion de minerales].* FROM [Coleccion de minerales] WHERE( (([Coleccion de minerales].[Fecha])>= #3/1/2020# And ([Coleccion de minerales].Fecha)<=#3/25/2020#)) ORDER BY [Coleccion de minerales].IdMin DESC")
        Assert.Equal({200L}, Ids(tabla))
        ' The stored date comes back as a Date at midnight, not as text.
        Assert.Equal(New Date(2020, 3, 25), tabla.Rows(0)("Fecha"))
    End Sub

    <Fact>
    Public Sub VerdaderoEsMenosUno_ImprimirPoneLosDesbloqueadosPrimero()
        Sql("INSERT INTO [Coleccion de minerales] ( IdMin, Bloqueado ) VALUES (101, True)")
        Sql("INSERT INTO [Coleccion de minerales] ( IdMin, Bloqueado ) VALUES (102, False)")
        Sql("INSERT INTO [Coleccion de minerales] ( IdMin, Bloqueado ) VALUES (103, False)")
        ' Imprimir is True for unblocked rows; Access sorts True (-1) before False (0), so 102 and
        ' 103 come first in IdMin order and the blocked 101 last.
        Dim tabla As DataTable = Sql("SELECT IIf([Coleccion de minerales].[Bloqueado]=True,False,True) AS Imprimir, [IdMin], [Mineral], [Variedad], [Yacimiento], [Pais], [Fecha], [Precio], [Dimensiones], [Info] FROM [Coleccion de minerales] ORDER BY IIf([Coleccion de minerales].[Bloqueado]=True,False,True), [IdMin]")
        Assert.Equal({102L, 103L, 101L}, Ids(tabla))
        ' The cell is an Object, so this "=" is a late-bound comparison with True.
        Assert.True(tabla.Rows(0)("Imprimir") = True)
        Dim bloqueado As DataTable = Sql("SELECT [Coleccion de minerales].* FROM [Coleccion de minerales] WHERE ((([Coleccion de minerales].IdMin)=101))")
        ' Read back, the stored value is the Boolean True, not the number -1.
        Assert.Equal(True, bloqueado.Rows(0)("Bloqueado"))
    End Sub

    <Fact>
    Public Sub SetConTabla_GrabaCopiaSegGuardaLaFilaUno()
        ' GrabaCopiaSeg's UPDATE, its Boolean values stored as Access's True.
        Sql("Update Configuracion Set Configuracion.[Usuario] = ?, Configuracion.[Fotoinicio] = ?, Configuracion.[Colorfondoinicio] = ?, Configuracion.[Colorfondoventanas] = ?, Configuracion.[Boolcolorfondoinicio] = ?, Configuracion.[Boolcolorfondoventanas] = ?, Configuracion.[BoolPeso] = ?, Configuracion.[BoolTasacion] = ?, Configuracion.[CopiaSeg] = ? WHERE(((Configuracion.[Id]) = 1))",
            "Ana", "", "-1", "-1", True, False, False, True, "15/12/2025")
        ' Finding the row through "= True" also shows that the bound Boolean True matches Access's
        ' True.
        Dim fila As DataRow = Sql("SELECT * from [Configuracion] WHERE Boolcolorfondoinicio = True").Rows(0)
        Assert.Equal({"Ana", "15/12/2025"}, {fila("Usuario"), fila("CopiaSeg")})
        ' The four flags come back in the order they were bound, the False ones included.
        Assert.Equal({True, False, False, True}, {fila("Boolcolorfondoinicio"), fila("Boolcolorfondoventanas"), fila("BoolPeso"), fila("BoolTasacion")})
    End Sub

    <Fact>
    Public Sub InterrogacionesPorPosicion_CargaGlosarioHallaEspecieYVariedad()
        ' CargaGlosario looks a species up in capitals, as Access's case-insensitive "=" allows.
        Sql("INSERT INTO Glosario ( IdMin, Especie, Variedad ) VALUES (?, ?, ?)", 1, "Corindón", DBNull.Value)
        Sql("INSERT INTO Glosario ( IdMin, Especie, Variedad ) VALUES (?, ?, ?)", 2, "Corindón", "Rubí")
        ' Row 1's Variedad is NULL, which "=?" never matches, so only row 2 can come back; the
        ' capital Ó must still match the stored ó.
        Dim tabla As DataTable = Sql("SELECT Glosario.* FROM Glosario WHERE (((Glosario.Especie)=?) AND ((Glosario.Variedad)=?))", "CORINDÓN", "Rubí")
        Assert.Equal({2L}, Ids(tabla))
    End Sub

    <Fact>
    Public Sub FicheroQueNoExiste_NoSeAbreNiSeCrea()
        ' The BD subfolder is never created, and the path uses a backslash as the program's own
        ' paths do.
        Dim ruta = Path.Combine(Carpeta, "BD\Otra.accdb")
        Dim con = OleDb("OleDbConnection", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & ruta & ";")
        ' ThrowsAny accepts derived types, and the type is checked by its name as text because it
        ' can't be named here.
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() con.Open())
        Assert.Equal("OleDbException", ex.GetType().Name)
        ' On Unix-like systems a backslash is an ordinary file-name character, so it is turned
        ' into the platform separator before checking.
        Assert.False(File.Exists(ruta.Replace("\"c, Path.DirectorySeparatorChar)))
    End Sub

    ' FrmActualizarBD's two steps: the first sheet's name from the schema, then SELECT * of it.
    Private Shared Function Hoja(libro As String, proveedor As String, hdr As String) As DataTable
        ' The extended properties sit in single quotes so their inner semicolon stays inside them;
        ' HDR says whether the first row names the columns.
        Dim cadenaExcel = String.Format("Provider={0};Data Source={1};Extended Properties='Excel 8.0;HDR={2}'", proveedor, Buscar("tests/AgMiner.Tests/Datos/" & libro), hdr)
        Dim con = OleDb("OleDbConnection", cadenaExcel)
        con.Open()
        ' OleDbSchemaGuid.Tables is a shared field, fetched by reflection with GetValue(Nothing);
        ' with no restrictions, the schema table's first row gives the sheet.
        Dim nombre As String = con.GetOleDbSchemaTable(Tipo("OleDbSchemaGuid").GetField("Tables").GetValue(Nothing), Nothing).Rows(0)("TABLE_NAME").ToString()
        ' Sheet names come back with a trailing "$".
        Assert.Equal("Salidas$", nombre)
        Dim tabla As New DataTable
        ' The brackets keep the "$" in the name from breaking the FROM clause.
        OleDb("OleDbDataAdapter", "SELECT * From [" & nombre & "]", con).Fill(tabla)
        con.Close()
        Return tabla
    End Function

    <Fact>
    Public Sub ExcelSinCabecera_ColumnasF1F2YLaCabeceraComoFila()
        Dim tabla = Hoja("Salidas.xlsx", "Microsoft.ACE.OLEDB.12.0", "NO")
        ' Without a header the columns are named by position, F1 to F7.
        Assert.Equal({"F1", "F2", "F3", "F4", "F5", "F6", "F7"}, tabla.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        ' The header row is read as data, so it is one of these three rows.
        Assert.Equal(3, tabla.Rows.Count)
        ' The header's "IdSal" is text in a numeric column, so it reads as DBNull as with the driver.
        Assert.Equal({DBNull.Value, "Salida"}, {tabla.Rows(0)(0), tabla.Rows(0)(2)})
    End Sub

    <Fact>
    Public Sub ExcelXlsConCabecera_NombresDeLaPrimeraFila()
        Dim tabla = Hoja("Salidas.xls", "Microsoft.Jet.OLEDB.4.0", "YES")
        ' With a header, the first row's texts become the column names, spaces and ñ included.
        Assert.Equal("IdSal,Fecha,Salida,Compañeros,Minerales,Notas 1,Notas 2", String.Join(",", tabla.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        ' The number comes back as a Double and the date cell as a Date.
        Assert.Equal({7.0, New Date(2021, 2, 3), "Navajún"}, {tabla.Rows(0)(0), tabla.Rows(0)(1), tabla.Rows(0)(2)})
    End Sub

End Class

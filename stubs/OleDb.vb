' Stand-in for System.Data.OleDb (the Access engine's OLE DB provider, Microsoft.ACE.OLEDB.12.0 /
' Microsoft.Jet.OLEDB.4.0), which does not exist outside Windows. An Access data source is an SQLite
' file opened through Mono.Data.Sqlite; the Access SQL the program sends is passed on with only the
' parts SQLite rejects or reads otherwise rewritten (#m/d/yyyy# dates, True/False as -1/0, a table
' name before a SET column, "?" parameters taken by position). A data source with Extended
' Properties 'Excel ...;HDR=YES|NO' is an Excel workbook read through ExcelDataReader.
' Only the members the program calls are here; these types take the place of System.Data's own.
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports ExcelDataReader
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbException
        Inherits DbException
        Public Sub New(mensaje As String)
            MyBase.New(mensaje)
        End Sub
    End Class

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
    End Class

    ' The schema's COLLATE NOCASE, made to ignore case beyond ASCII as Access does ('ESPAÑA' = 'España').
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Friend Class SinMayusculas
        Inherits SqliteFunction
        Public Overrides Function Compare(a As String, b As String) As Integer
            Return String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class

    ' LIKE with % and _, ignoring case beyond ASCII too ('%ÓPALO%' finds 'Ópalo').
    <SqliteFunction(Name:="LIKE", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class Como
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            If args.Contains(DBNull.Value) Then Return DBNull.Value
            Dim patron As String = "^" & Regex.Escape(args(0).ToString()).Replace("%", ".*").Replace("_", ".") & "$"
            Return Regex.IsMatch(args(1).ToString(), patron, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        End Function
    End Class

    Public Class OleDbConnection
        Inherits ComponentModel.Component

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(SinMayusculas))
            SqliteFunction.RegisterFunction(GetType(Como))
        End Sub

        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection
        Friend Excel As String          ' the workbook's path when the source is an Excel workbook
        Friend ConCabecera As Boolean   ' HDR=YES

        Public Sub New()
        End Sub

        Public Sub New(cadena As String)
            ConnectionString = cadena
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite IsNot Nothing OrElse Excel IsNot Nothing, ConnectionState.Open, ConnectionState.Closed)
            End Get
        End Property

        Public Sub Open()
            Dim partes As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim ruta As String = CStr(partes("Data Source")).Replace("\"c, Path.DirectorySeparatorChar)
            If Not File.Exists(ruta) Then Throw New OleDbException("Could not find file '" & ruta & "'.")
            Dim extendidas As Object = Nothing
            If partes.TryGetValue("Extended Properties", extendidas) AndAlso CStr(extendidas).StartsWith("Excel", StringComparison.OrdinalIgnoreCase) Then
                ConCabecera = Not CStr(extendidas).ToUpperInvariant().Contains("HDR=NO")
                Excel = ruta
            Else
                Sqlite = New SqliteConnection("Data Source=" & ruta)
                Sqlite.Open()
            End If
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
            Excel = Nothing
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        ' The TABLES rowset of an Excel workbook: one row per sheet, "Nombre$", in workbook order.
        Public Function GetOleDbSchemaTable(esquema As Guid, restricciones As Object()) As DataTable
            Dim tabla As New DataTable("Tables")
            tabla.Columns.Add("TABLE_NAME")
            Using lector = LeerExcel()
                Do
                    tabla.Rows.Add(lector.Name & "$")
                Loop While lector.NextResult()
            End Using
            Return tabla
        End Function

        Friend Function LeerExcel() As IExcelDataReader
            Return ExcelReaderFactory.CreateReader(New FileStream(Excel, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        ' The name is not used: OLE DB binds the values to the "?" marks by position.
        Public Sub AddWithValue(nombre As String, valor As Object)
            Add(valor)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits ComponentModel.Component

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(sql As String)
            CommandText = sql
        End Sub

        Public Sub New(sql As String, conexion As OleDbConnection)
            CommandText = sql
            Connection = conexion
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using orden = ParaSqlite()
                Return orden.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader With {.Lector = ParaSqlite().ExecuteReader()}
        End Function

        ' The Access SQL turned into an SQLite command on the open connection, with the values bound
        ' to the "?" marks in the order they were added.
        Friend Function ParaSqlite() As SqliteCommand
            Dim orden As New SqliteCommand(TraducirSql(CommandText), Connection.Sqlite)
            For Each valor In Parameters
                If TypeOf valor Is Boolean Then valor = If(CBool(valor), -1, 0)
                If TypeOf valor Is Date Then valor = CDate(valor).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                orden.Parameters.Add(New SqliteParameter With {.Value = If(valor, DBNull.Value)})
            Next
            Return orden
        End Function

        ' Outside quoted text and bracketed names: #m/d/yyyy# becomes the text SQLite stores for that
        ' midnight, True and False become Access's -1 and 0. In an UPDATE, "Tabla.Columna =" targets
        ' lose the table name.
        Friend Shared Function TraducirSql(sql As String) As String
            sql = Regex.Replace(sql, "'(?:[^']|'')*'|\[[^\]]*\]|#(\d{1,2})/(\d{1,2})/(\d{4})#|\b(True|False)\b",
                Function(m As Match)
                    If m.Groups(4).Success Then Return If(m.Value.ToLowerInvariant() = "true", "-1", "0")
                    If m.Groups(3).Success Then Return String.Format("'{0}-{1:00}-{2:00} 00:00:00'", m.Groups(3).Value, CInt(m.Groups(1).Value), CInt(m.Groups(2).Value))
                    Return m.Value
                End Function, RegexOptions.IgnoreCase)
            Dim partes = Regex.Match(sql, "^(\s*UPDATE\s.+?\sSET\s)(.+?)(\sWHERE\b.*)?$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If partes.Success Then
                sql = partes.Groups(1).Value & Regex.Replace(partes.Groups(2).Value, "(?:\[[^\]]*\]|\b[A-Za-z_]\w*)\.(?=[\[A-Za-z_])", "") & partes.Groups(3).Value
            End If
            Return sql
        End Function
    End Class

    Public Class OleDbDataReader
        Friend Lector As SqliteDataReader

        Public Function Read() As Boolean
            Return Lector.Read()
        End Function

        Public Sub Close()
            Lector.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits ComponentModel.Component

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(orden As OleDbCommand)
            SelectCommand = orden
        End Sub

        Public Sub New(sql As String, conexion As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, conexion)
        End Sub

        Public Function Fill(datos As DataSet) As Integer
            Return Fill(datos, "Table")
        End Function

        Public Function Fill(datos As DataSet, tabla As String) As Integer
            If Not datos.Tables.Contains(tabla) Then datos.Tables.Add(tabla)
            Return Fill(datos.Tables(tabla))
        End Function

        ' Like the real adapter, a closed connection is opened for the fill and closed again.
        Public Function Fill(tabla As DataTable) As Integer
            Dim cerrada As Boolean = SelectCommand.Connection.State = ConnectionState.Closed
            If cerrada Then SelectCommand.Connection.Open()
            Try
                If SelectCommand.Connection.Excel Is Nothing Then
                    Using orden = SelectCommand.ParaSqlite()
                        Return New SqliteDataAdapter(orden).Fill(tabla)
                    End Using
                End If
                Return LlenarHoja(tabla)
            Finally
                If cerrada Then SelectCommand.Connection.Close()
            End Try
        End Function

        ' SELECT * FROM [Hoja$] on a workbook: the sheet's used rows, the first one as column names
        ' with HDR=YES, else F1, F2... Each column takes the type most of its first 8 values have, and
        ' a value of another type reads as DBNull, as the Excel driver does without IMEX=1.
        Private Function LlenarHoja(tabla As DataTable) As Integer
            Dim hoja As String = Regex.Match(SelectCommand.CommandText, "\['?(.*?)\$?'?\]").Groups(1).Value
            Dim filas As New List(Of Object())
            Using lector = SelectCommand.Connection.LeerExcel()
                While lector.Name <> hoja AndAlso lector.NextResult()
                End While
                If lector.Name <> hoja Then Throw New OleDbException("The Microsoft Access database engine could not find the object '" & hoja & "$'.")
                While lector.Read()
                    filas.Add(Enumerable.Range(0, lector.FieldCount).Select(AddressOf lector.GetValue).ToArray())
                End While
            End Using
            If filas.Count = 0 Then Return 0
            Dim ancho As Integer = filas(0).Length
            Dim cabecera As Object() = If(SelectCommand.Connection.ConCabecera, filas(0), Nothing)
            If cabecera IsNot Nothing Then filas.RemoveAt(0)
            For columna = 0 To ancho - 1
                Dim i = columna
                Dim tipos = filas.Take(8).Where(Function(f) f(i) IsNot Nothing).GroupBy(Function(f) f(i).GetType())
                tabla.Columns.Add(If(cabecera?(i)?.ToString(), "F" & (i + 1)),
                                  If(tipos.OrderByDescending(Function(g) g.Count()).FirstOrDefault()?.Key, GetType(String)))
            Next
            For Each fila In filas
                tabla.Rows.Add(fila.Select(Function(v, i) If(v IsNot Nothing AndAlso v.GetType() Is tabla.Columns(i).DataType, v, DBNull.Value)).ToArray())
            Next
            Return filas.Count
        End Function
    End Class

End Namespace

Imports System.Data.OleDb

''' <summary>
''' Database access for the added forms (glossary, localities, trips, mineral record, viewer,
''' statistics and options).
''' Each call opens its own connection to RutaBD and closes it when done;
''' the ? placeholders of the statement take the values in the order they are passed.
''' </summary>
Module Datos

    Function Consulta(ByVal SQL As String, ByVal ParamArray Valores() As Object) As DataTable
        Dim Datos As New DataSet
        Using Conexion As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";")
            Dim Adaptador As New OleDbDataAdapter(Orden(SQL, Conexion, Valores))
            Conexion.Open()
            Adaptador.Fill(Datos, "Tabla")
        End Using
        Return Datos.Tables("Tabla")
    End Function

    Sub Ejecuta(ByVal SQL As String, ByVal ParamArray Valores() As Object)
        Using Conexion As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RutaBD & ";")
            Dim Comando As OleDbCommand = Orden(SQL, Conexion, Valores)
            Conexion.Open()
            Comando.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Orden(ByVal SQL As String, ByVal Conexion As OleDbConnection, ByVal Valores() As Object) As OleDbCommand
        Dim Comando As New OleDbCommand(SQL, Conexion)
        For Each Valor As Object In Valores
            Comando.Parameters.AddWithValue("?", Valor)
        Next
        Return Comando
    End Function

End Module

Imports System.Data.OleDb

''' <summary>
''' Acceso a la base de datos de los formularios nuevos (glosario, yacimientos, salidas, ficha de mineral,
''' visualizador, estadísticas y opciones).
''' Cada orden abre su propia conexión a RutaBD y la cierra al acabar;
''' los ? de la sentencia toman los valores en el orden en que se pasan.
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

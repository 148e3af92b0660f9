Imports MySql.Data.MySqlClient

''' <summary>
''' Conexión de prueba a un servidor indicado por el usuario; base, usuario y clave salen de la
''' misma cadena "Cocheria" que usa clsBaseMySql.
''' </summary>
Public Class clsBaseMySql_2

#Region " PART. MÉTODOS PUBLICOS DE LA CLASE "

    ''' <summary>
    ''' pHost es una parte de cadena de conexión, como "Server = 127.0.0.1;"; pPort es el número de
    ''' puerto.
    ''' </summary>
    Public Function Conectar(ByVal pHost As String, ByVal pPort As String) As MySqlConnection

        Dim oCadena As New MySqlConnectionStringBuilder(clsBaseMySql.CadenaConexion())
        oCadena.Server = New MySqlConnectionStringBuilder(pHost).Server
        oCadena.Port = CUInt(pPort)

        Dim oConexion As New MySqlConnection(oCadena.ConnectionString)
        oConexion.Open()
        Return oConexion

    End Function

    ''' <summary>
    ''' Las filas quedan en Tables(0); la conexión recibida se cierra al terminar.
    ''' </summary>
    Public Function EjecutarQuery(ByVal strSql As String, ByVal oConexion As MySqlConnection) As DataSet

        Return clsBaseMySql.EjecutarQuery(strSql, oConexion)

    End Function

#End Region

End Class

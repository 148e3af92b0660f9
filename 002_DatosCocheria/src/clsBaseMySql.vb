Imports System.Configuration
Imports MySql.Data.MySqlClient

''' <summary>
''' Acceso a la base MySQL de las clases de datos. La conexión sale de la entrada "Cocheria" de
''' connectionStrings, en el .config del programa que carga esta biblioteca.
''' </summary>
Public Class clsBaseMySql

#Region " PART. DECLARACION "

    Private mConexion As MySqlConnection

#End Region

#Region " PART. MÉTODOS PUBLICOS DE LA CLASE "

    Public Shared Function CadenaConexion() As String

        Return ConfigurationManager.ConnectionStrings("Cocheria").ConnectionString

    End Function

    ''' <summary>
    ''' Conexión abierta de esta instancia, para los MySqlCommand que arman las clases de datos.
    ''' </summary>
    Public Function Conectar() As MySqlConnection

        If mConexion Is Nothing Then mConexion = New MySqlConnection(CadenaConexion())
        If mConexion.State <> ConnectionState.Open Then mConexion.Open()
        Return mConexion

    End Function

    ''' <summary>
    ''' Las filas quedan en Tables(0); la conexión de la consulta se cierra al terminar.
    ''' </summary>
    Public Function EjecutarQuery(ByVal strSql As String) As DataSet

        Return EjecutarQuery(strSql, New MySqlConnection(CadenaConexion()))

    End Function

    ''' <summary>
    ''' Las filas quedan en Tables(0); la conexión recibida se cierra al terminar.
    ''' </summary>
    Friend Shared Function EjecutarQuery(ByVal strSql As String, ByVal oConexion As MySqlConnection) As DataSet

        Dim dtsDatos As New DataSet
        Using oConexion
            Using oAdaptador As New MySqlDataAdapter(strSql, oConexion)
                oAdaptador.Fill(dtsDatos)
            End Using
        End Using
        Return dtsDatos

    End Function

    Public Sub EjecutarNoQuery(ByVal strSql As String)

        Using oConexion As New MySqlConnection(CadenaConexion())
            oConexion.Open()
            Using oComando As New MySqlCommand(strSql, oConexion)
                oComando.ExecuteNonQuery()
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' DBNull da Nothing, que VB convierte en 0, "" o la fecha vacía según el tipo que lo recibe.
    ''' </summary>
    Public Function SacarNulo(ByVal pValor As Object) As Object

        If IsDBNull(pValor) Then Return Nothing
        Return pValor

    End Function

#End Region

End Class

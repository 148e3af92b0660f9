' Tests a database connection by querying one table on a given host and port and returning its row
' count.
Imports MySql.Data.MySqlClient

Public Class clsPruebaConect
    Dim oBase As New clsBaseMySql_2

    Public Function BuscarUno(ByVal pHost As String, ByVal pPort As String) As Integer

        Dim strSql As String
        Dim dsBusqueda As DataSet
        strSql = "select * from tabla"
        ' The connection that Conectar returns is passed straight into the query.
        dsBusqueda = oBase.EjecutarQuery(strSql, oBase.Conectar(pHost, pPort))

        Return dsBusqueda.Tables(0).Rows.Count

    End Function

End Class

''' <summary>
''' Catalogue entry limited to entidades rows with identi "TD".
''' </summary>
Public Class clsTipoDocumento
    Inherits clsEntidad

    Public Sub New()

        MyBase.New("TD")

    End Sub

End Class

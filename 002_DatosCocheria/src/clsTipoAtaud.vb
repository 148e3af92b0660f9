''' <summary>
''' Catalogue entry limited to entidades rows with identi "TA".
''' </summary>
Public Class clsTipoAtaud
    Inherits clsEntidad

    Public Sub New()

        MyBase.New("TA")

    End Sub

End Class

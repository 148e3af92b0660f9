''' <summary>
''' Company limited to empresas rows with identi "CE".
''' </summary>
Public Class clsCementerio
    Inherits clsEmpresa

    Public Sub New()

        MyBase.New("CE")

    End Sub

End Class

''' <summary>
''' A clsEntidad fixed to Identi "PA", so its searches read only identi 'PA' rows.
''' </summary>
Public Class clsParentesco
    Inherits clsEntidad


    Public Sub New()

        MyBase.New("PA")


    End Sub


End Class

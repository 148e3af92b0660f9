''' <summary>
''' A clsEmpresa fixed to Identi "FU", so its searches read only identi 'FU' rows.
''' </summary>
Public Class clsFuneraria
    Inherits clsEmpresa

    Public Sub New()

        MyBase.New("FU")

    End Sub

End Class

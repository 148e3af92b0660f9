''' <summary>
''' A clsEmpresa fixed to Identi "OS", so its searches read only identi 'OS' rows.
''' </summary>
Public Class clsObraSocial
    Inherits clsEmpresa


    Public Sub New()

        MyBase.New("OS")


    End Sub

End Class

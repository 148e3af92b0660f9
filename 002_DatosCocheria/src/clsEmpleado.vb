''' <summary>
''' Passes identifier "EM" to the clsPersona constructor and adds nothing else.
''' </summary>
Public Class clsEmpleado
    Inherits clsPersona

    Public Sub New()

        MyBase.New("EM")

    End Sub

End Class

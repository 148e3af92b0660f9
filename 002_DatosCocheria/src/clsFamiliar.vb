''' <summary>
''' Passes identifier "FA" to the clsPersona constructor and adds nothing else.
''' </summary>
Public Class clsFamiliar
    Inherits clsPersona

    Public Sub New()

        MyBase.New("FA")

    End Sub

End Class

''' <summary>
''' Passes identifier "EX" to the clsPersona constructor and adds nothing else.
''' </summary>
Public Class clsExtinto
    Inherits clsPersona

    Public Sub New()

        MyBase.New("EX")

    End Sub

End Class

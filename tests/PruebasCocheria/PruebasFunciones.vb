''' <summary>
''' xUnit tests that pin how the clsFuncionesCocheria helpers filter keystrokes, wrap text into
''' lines and convert amounts written with a decimal comma.
''' </summary>
Public Class PruebasFunciones

    <Fact>
    Public Sub SoloNumerosDejaPasarSoloLoQueFormaUnImporte()
        Assert.Equal(Asc("5"), CInt(clsFuncionesCocheria.SoloNumeros(Asc("5"))))
        Assert.Equal(0, CInt(clsFuncionesCocheria.SoloNumeros(Asc("a"))))
        Assert.Equal(8, CInt(clsFuncionesCocheria.SoloNumeros(8)))
        ' A dot typed into text with no separator yet comes back as 44, a comma, so amounts take a
        ' decimal comma; once the text holds a comma, neither a dot nor a second comma passes.
        Assert.Equal(44, CInt(clsFuncionesCocheria.SoloNumeros(Asc("."), False, "12")))
        Assert.Equal(0, CInt(clsFuncionesCocheria.SoloNumeros(Asc("."), False, "1,5")))
        Assert.Equal(0, CInt(clsFuncionesCocheria.SoloNumeros(Asc(","), False, "1,5")))
        Assert.Equal(0, CInt(clsFuncionesCocheria.SoloNumeros(Asc(","), True)))
    End Sub

    <Fact>
    Public Sub ArmarColumnaCortaEnEspaciosSinPartirPalabras()
        Assert.Equal("uno dos" & vbCrLf & "tres", clsFuncionesCocheria.ArmarColumna("uno dos tres", 7))
        Assert.Equal("palabralarga" & vbCrLf & "x", clsFuncionesCocheria.ArmarColumna("palabralarga x", 5))
    End Sub

    <Fact>
    Public Sub ImportesConComaDecimal()
        Assert.Equal(0.0, clsFuncionesCocheria.ConvertToDecimal(""))
        Assert.Equal(1234.5, clsFuncionesCocheria.ConvertToDecimal("1.234,50"))
        Assert.Equal("12.5", clsFuncionesCocheria.CorregirNumeroDecimal(12.5))
    End Sub

End Class

''' <summary>
''' Traslado cobrado por kilómetro, calculado en frmTrasladodatos.
''' </summary>
Public Class clsTraslado

#Region " PART. DECLARACION "

    ''' <summary>
    ''' Both start at 0, so Total_a_Cobrar returns 0 until CantidadKm and ImporteKm are both set.
    ''' </summary>
    Private mCantidadKm As Decimal
    Private mImporteKm As Decimal

#End Region

#Region " PART. PROPIEDADES "

    Public Property CantidadKm() As Decimal
        Get
            Return mCantidadKm
        End Get
        Set(ByVal Value As Decimal)
            mCantidadKm = Value
        End Set
    End Property

    Public Property ImporteKm() As Decimal
        Get
            Return mImporteKm
        End Get
        Set(ByVal Value As Decimal)
            mImporteKm = Value
        End Set
    End Property

#End Region

#Region " PART. MÉTODOS PUBLICOS DE LA CLASE "

    ''' <summary>
    ''' A plain Decimal product with no rounding: 12.5 km at 80 per km gives 1000.
    ''' </summary>
    Public Function Total_a_Cobrar() As Decimal

        Return mCantidadKm * mImporteKm

    End Function

#End Region

End Class

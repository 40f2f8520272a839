''' <summary>
''' Plain address and contact record; both type ids are nullable Integers, so an unset type stays
''' Nothing rather than becoming zero.
''' </summary>
Public Class DatosDomicilio

    Public Property idTipoDomicilio As Integer?
    Public Property idTipoDireccion As Integer?
    Public Property TipoDomicilio As String
    Public Property Domicilio As String
    Public Property CodigoPostal As String
    Public Property Provincia As String
    Public Property Poblacion As String
    Public Property Nacion As String
    Public Property Telefono1 As String
    Public Property Telefono2 As String
    Public Property Email As String
End Class

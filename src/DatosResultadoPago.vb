''' <summary>
''' Holds the result of a payment as plain text: every property is a direct get/set over its private
''' backing field, with no validation or conversion, so a property stays Nothing until it is
''' assigned and callers must parse values such as dates or amounts themselves.
''' </summary>
Public Class DatosResultadoPago
    Public Property CodigoEstado() As String
        Get
            Return m_CodigoEstado
        End Get
        Set(value As String)
            m_CodigoEstado = value
        End Set
    End Property
    Private m_CodigoEstado As String

    ''' <summary>
    ''' This is kept as text, unlike the Date that ConfirmacionRedsys.FechaHora builds.
    ''' </summary>
    Public Property FechaHora() As String
        Get
            Return m_FechaHora
        End Get
        Set(value As String)
            m_FechaHora = value
        End Set
    End Property
    Private m_FechaHora As String

    Public Property CodigoConfirmacionTraspaso() As String
        Get
            Return m_CodigoConfirmacionTraspaso
        End Get
        Set(value As String)
            m_CodigoConfirmacionTraspaso = value
        End Set
    End Property
    Private m_CodigoConfirmacionTraspaso As String
    Public Property IdentificadorPago() As String
        Get
            Return m_IdentificadorPago
        End Get
        Set(value As String)
            m_IdentificadorPago = value
        End Set
    End Property
    Private m_IdentificadorPago As String
    ''' <summary>
    ''' Stored as given, with no division by 100 as in Ds_Amount__ComoDouble.
    ''' </summary>
    Public Property Importe() As String
        Get
            Return m_Importe
        End Get
        Set(value As String)
            m_Importe = value
        End Set
    End Property
    Private m_Importe As String
    Public Property DniNif() As String
        Get
            Return m_DniNif
        End Get
        Set(value As String)
            m_DniNif = value
        End Set
    End Property
    Private m_DniNif As String
    Public Property Referencia() As String
        Get
            Return m_Referencia
        End Get
        Set(value As String)
            m_Referencia = value
        End Set
    End Property
    Private m_Referencia As String
    Public Property Email() As String
        Get
            Return m_Email
        End Get
        Set(value As String)
            m_Email = value
        End Set
    End Property
    Private m_Email As String
End Class

''' <summary>
''' Models documents awaiting processing, vote-delivery receipts and uploaded files for display and
''' binding. In DocumentoTramitacionGUMA, TramitadoConGUMA is derived from the FechaRealizacion date
''' of the linked gestionesdocumentos record, and setting it writes that date and copies it into
''' FechaTramitacion. PendienteTramitacion then reads FechaTramitacion, not the linked record,
''' together with RequiereGestionGUMA and idEstado. FicheroDocumento raises PropertyChanged for
''' NombreFichero alone.
''' </summary>
Public Class DocumentoTramitacionGUMA
    Public Property idDocumento As String
    Public Property NumeroExpedienteDocumento As String
    Public Property NRL As String
    Public Property DescripcionDocumento As String
    Public Property idEstructura As Integer
    Public Property Apartado As String
    ''' <summary>
    ''' When GestionDocumento is Nothing, the getter returns False and the setter changes nothing,
    ''' so FechaTramitacion keeps its old value. Setting True stamps the current time on both dates,
    ''' and setting False clears both.
    ''' </summary>
    Public Property TramitadoConGUMA As Boolean
        Get
            If GestionDocumento IsNot Nothing Then
                Return GestionDocumento.FechaRealizacion.HasValue
            Else
                Return False
            End If

        End Get
        Set(value As Boolean)
            If GestionDocumento IsNot Nothing Then
                If value Then
                    GestionDocumento.FechaRealizacion = Now()
                    Me.FechaTramitacion = GestionDocumento.FechaRealizacion
                Else
                    GestionDocumento.FechaRealizacion = Nothing
                    Me.FechaTramitacion = Nothing
                End If
            End If
        End Set
    End Property
    Public Property FechaTramitacion As Nullable(Of Date)
    Public Property FechaVisado As Nullable(Of Date)
    Public Property FicheroJustificante As String
    Public Property FicheroAcredito As String
    Public Property GestionDocumento As gestionesdocumentos
    Public Property RequiereGestionGUMA As Boolean
    Public Property Estado As String
    Public Property idEstado As Integer
    ReadOnly Property PendienteTramitacion As Boolean
        Get
            ' For example, RequiereGestionGUMA True, FechaTramitacion Nothing and idEstado 12 give
            ' True, while idEstado 10 gives False. FechaTramitacion can also be assigned directly,
            ' so the result may differ from TramitadoConGUMA.
            Return RequiereGestionGUMA And Not FechaTramitacion.HasValue And (idEstado = 9 Or idEstado = 12)
        End Get
    End Property
    Public Property FechaEstado As Nullable(Of Date)
    Public Property ColorEstado As String
End Class
Public Class JustificanteEntregaVotos
    Public Property Colegiados As List(Of Colegiados)
    Public Property PersonaQueEntrega As String
    Public Property FechaElecciones As String
    Public Property NumeroVotos As Integer
    Public Property Fecha As Date
    Public Property EnCalidadDe As String
End Class
<Serializable>
Public Class FicheroDocumento
    Implements ComponentModel.INotifyPropertyChanged
    Public Property idEstructura As Integer
    Public Property Apartado As String
    Public Property Descripcion As String
    Public Property Obligatorio As String
    Public ReadOnly Property ObligatorioBoolean As Boolean
        Get
            ' The text is lowered before the comparison, so "True" or "TRUE" give True and any
            ' other text gives False. Obligatorio must not be Nothing when this is read.
            Return Obligatorio.ToLower = "true"
        End Get
    End Property
    Public Property RequiereFirmaPropiedades As Boolean
    Public ReadOnly Property RequiereFirmaPropiedadesSN As String
        Get
            If RequiereFirmaPropiedades Then
                Return "Sí"
            Else
                Return "No"
            End If
        End Get
    End Property
    Private _NombreFichero As String
    Public Property NombreFichero As String
        Get
            Return _NombreFichero
        End Get
        Set(value As String)
            _NombreFichero = value
            ' Of the class's properties, only this setter raises the event. Bound views see
            ' changes to the other properties only after they reload.
            NotifyPropertyChanged("NombreFichero")
        End Set
    End Property
    Public Property Tamaño As Long
    Public Property Fecha As Nullable(Of Date)
    Public Event PropertyChanged As ComponentModel.PropertyChangedEventHandler Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    Private Sub NotifyPropertyChanged(info As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(info))
    End Sub
End Class

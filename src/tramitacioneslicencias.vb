Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity Framework ObjectContext entity for one licence application. Scalar setters report changes
''' to the context. Navigation properties reach related rows through the RelationshipManager using
''' association names that must match the BRISATRAModel exactly.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="tramitacioneslicencias")>
<DataContractAttribute(IsReference:=True)>
Public Class tramitacioneslicencias
    Inherits EntityObject

    ''' <summary>
    ''' Every backing field below is written only by its own property setter in this class, so each
    ''' change to a stored value passes through ReportPropertyChanging and ReportPropertyChanged. An
    ''' instance built with New instead of the factory starts with Integer and Double fields at 0,
    ''' Boolean fields False, and String and Nullable fields Nothing. Those Nothing strings are not
    ''' rejected until the matching setter runs.
    ''' </summary>
    Private _idTramitacion As Integer
    ''' <summary>
    ''' idTramite is a plain number. The tramites navigation property is set on its own, and no code
    ''' in this class copies one into the other.
    ''' </summary>
    Private _idTramite As Integer
    Private _ObjetoSolicitud As String
    Private _CodigoPostal As String
    ''' <summary>
    ''' CodigoMunicipio is the value ObtieneNumeroTramite looks up in Municipios and then cuts from
    ''' the third character onward to build the licence-number prefix.
    ''' </summary>
    Private _CodigoMunicipio As String
    ''' <summary>
    ''' idTipoDomicilio is kept apart from the Enumeraciones navigation property. Assigning this
    ''' number does not change which description TipoDomicilio returns.
    ''' </summary>
    Private _idTipoDomicilio As Integer
    Private _Domicilio As String
    Private _ReferenciaCatastral As String
    Private _NumeroExpedienteVisado As String
    ''' <summary>
    ''' Nullable(Of DateTime) lets the visa date be absent. Nothing here becomes a database null,
    ''' not DateTime.MinValue.
    ''' </summary>
    Private _FechaVisado As Nullable(Of DateTime)
    ''' <summary>
    ''' idTrabajo and the Trabajos navigation property are independent in this class. Clearing one
    ''' leaves the other as it was.
    ''' </summary>
    Private _idTrabajo As Nullable(Of Integer)
    Private _TipoSolicitante As Integer
    Private _DocumentoIdentidadSolicitante As String
    Private _idPaisSolicitante As Integer
    Private _RazonSocialSolicitante As String
    Private _RazonSocialNotificaciones As String
    Private _idTipoDireccionNotificaciones As Integer
    Private _DomicilioNotificaciones As String
    Private _CodigoPostalNotificaciones As String
    Private _ProvinciaNotificaciones As String
    Private _PoblacionNotificaciones As String
    Private _CodigoMunicipioNotificaciones As String
    Private _TelefonoNotificaciones As String
    Private _EmailNotificaciones As String
    Private _CIFRepresentante As String
    Private _RazonSocialRepresentante As String
    ''' <summary>
    ''' idFactura is Nothing until an invoice number is assigned. The facturasemitidas navigation
    ''' property is maintained separately.
    ''' </summary>
    Private _idFactura As Nullable(Of Integer)
    Private _CIFTecnico As String
    Private _ApellidosNombreTecnico As String
    Private _TelefonoTecnico As String
    Private _EmailTecnico As String
    Private _NumeroColegiadoTecnico As String
    Private _ColegioProfesionalTecnico As String
    Private _TitulacionTecnico As String
    ''' <summary>
    ''' The fee amount has no lower bound in this class, so zero and negative amounts are kept as
    ''' given.
    ''' </summary>
    Private _ImporteTasas As Double
    ''' <summary>
    ''' FechaMaxResolucion is only stored here. Nothing in this class computes or checks it against
    ''' FechaVisado.
    ''' </summary>
    Private _FechaMaxResolucion As Nullable(Of DateTime)
    Private _PresentarDocumentacionEnAdmon As Boolean
    ''' <summary>
    ''' NumeroTramiteLicencia is the column whose saved values ObtieneNumeroTramite searches by
    ''' prefix to find the last sequence number.
    ''' </summary>
    Private _NumeroTramiteLicencia As String
    Private _UsoDelEdificio As String
    ''' <summary>
    ''' idTipoUltimaGestion may be Nothing. No code in this class links it to the
    ''' tiposactuacionestramites navigation property.
    ''' </summary>
    Private _idTipoUltimaGestion As Nullable(Of Integer)
    Private _RequiereSupervisionVisado As Boolean

    ''' <summary>
    ''' Sets exactly the non-nullable properties. Every nullable property starts as Nothing: the
    ''' visa fields, idTrabajo, idFactura, the notification phone, the representative, the
    ''' technician's CIF, name, phone and email, FechaMaxResolucion and idTipoUltimaGestion. Passing
    ''' Nothing for any string parameter throws in the matching setter.
    ''' </summary>
    Public Shared Function Createtramitacioneslicencias(idTramitacion As Integer,
                                                        idTramite As Integer,
                                                        objetoSolicitud As String,
                                                        codigoPostal As String,
                                                        codigoMunicipio As String,
                                                        idTipoDomicilio As Integer,
                                                        domicilio As String,
                                                        referenciaCatastral As String,
                                                        tipoSolicitante As Integer,
                                                        documentoIdentidadSolicitante As String,
                                                        idPaisSolicitante As Integer,
                                                        razonSocialSolicitante As String,
                                                        razonSocialNotificaciones As String,
                                                        idTipoDireccionNotificaciones As Integer,
                                                        domicilioNotificaciones As String,
                                                        codigoPostalNotificaciones As String,
                                                        provinciaNotificaciones As String,
                                                        poblacionNotificaciones As String,
                                                        codigoMunicipioNotificaciones As String,
                                                        emailNotificaciones As String,
                                                        numeroColegiadoTecnico As String,
                                                        colegioProfesionalTecnico As String,
                                                        titulacionTecnico As String,
                                                        importeTasas As Double,
                                                        presentarDocumentacionEnAdmon As Boolean,
                                                        numeroTramiteLicencia As String,
                                                        usoDelEdificio As String,
                                                        requiereSupervisionVisado As Boolean) As tramitacioneslicencias
        ' The instance is built with New and filled through the public setters, not the backing
        ' fields. Validation and change reporting therefore run for every value. If any string
        ' argument is Nothing, a setter throws partway through and the half-filled instance is
        ' never returned to the caller.
        Dim tramitacioneslicencias As New tramitacioneslicencias
        ' If idTramitacion is 0, the key setter's equality guard skips everything, because the
        ' field already holds 0. The key stays 0 and no change is reported.
        tramitacioneslicencias.idTramitacion = idTramitacion
        ' None of these setters reads another property, so the order of the assignments does not
        ' change the result. Only the point at which a Nothing string throws depends on it.
        tramitacioneslicencias.idTramite = idTramite
        ' ObjetoSolicitud is the first non-nullable string to be assigned, so a Nothing here
        ' throws before any other string field is filled.
        tramitacioneslicencias.ObjetoSolicitud = objetoSolicitud
        tramitacioneslicencias.CodigoPostal = codigoPostal
        tramitacioneslicencias.CodigoMunicipio = codigoMunicipio
        tramitacioneslicencias.idTipoDomicilio = idTipoDomicilio
        tramitacioneslicencias.Domicilio = domicilio
        tramitacioneslicencias.ReferenciaCatastral = referenciaCatastral
        ' TipoSolicitante, idPaisSolicitante and the other Integer arguments accept any value, 0
        ' and negatives included. No lookup is made against related tables.
        tramitacioneslicencias.TipoSolicitante = tipoSolicitante
        tramitacioneslicencias.DocumentoIdentidadSolicitante = documentoIdentidadSolicitante
        tramitacioneslicencias.idPaisSolicitante = idPaisSolicitante
        tramitacioneslicencias.RazonSocialSolicitante = razonSocialSolicitante
        ' The notification address block, from the company name through the email, is filled from
        ' separate arguments. None of it is copied from the site address above, even when the two
        ' are the same.
        tramitacioneslicencias.RazonSocialNotificaciones = razonSocialNotificaciones
        tramitacioneslicencias.idTipoDireccionNotificaciones = idTipoDireccionNotificaciones
        tramitacioneslicencias.DomicilioNotificaciones = domicilioNotificaciones
        tramitacioneslicencias.CodigoPostalNotificaciones = codigoPostalNotificaciones
        tramitacioneslicencias.ProvinciaNotificaciones = provinciaNotificaciones
        tramitacioneslicencias.PoblacionNotificaciones = poblacionNotificaciones
        tramitacioneslicencias.CodigoMunicipioNotificaciones = codigoMunicipioNotificaciones
        tramitacioneslicencias.EmailNotificaciones = emailNotificaciones
        ' NumeroColegiadoTecnico, ColegioProfesionalTecnico and TitulacionTecnico are required
        ' here, while the technician's CIF, name, phone and email are left Nothing for the caller
        ' to set afterward.
        tramitacioneslicencias.NumeroColegiadoTecnico = numeroColegiadoTecnico
        tramitacioneslicencias.ColegioProfesionalTecnico = colegioProfesionalTecnico
        tramitacioneslicencias.TitulacionTecnico = titulacionTecnico
        ' ImporteTasas is a Double, so fee amounts are stored as binary floating point, not as a
        ' decimal value.
        tramitacioneslicencias.ImporteTasas = importeTasas
        ' AutorizaPresentacion later turns this flag into "SI" or "NO".
        tramitacioneslicencias.PresentarDocumentacionEnAdmon = presentarDocumentacionEnAdmon
        ' The factory does not generate NumeroTramiteLicencia; a value from ObtieneNumeroTramite
        ' or elsewhere must be passed in.
        tramitacioneslicencias.NumeroTramiteLicencia = numeroTramiteLicencia
        ' An empty string is accepted for UsoDelEdificio, as for every required string here. Only
        ' Nothing is rejected.
        tramitacioneslicencias.UsoDelEdificio = usoDelEdificio
        ' The factory takes no context argument. The returned entity is detached, and the caller
        ' must add it to a BRISATRAEntities set and save it before it reaches the database.
        tramitacioneslicencias.RequiereSupervisionVisado = requiereSupervisionVisado
        Return tramitacioneslicencias
    End Function

    ''' <summary>
    ''' idTramitacion is the only property in this class marked as the entity key, so the entity's
    ''' identity in the context rests on this single integer.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTramitacion() As Integer
        Get
            Return _idTramitacion
        End Get
        Set(value As Integer)
            ' This is the entity key. The equality guard makes assigning the same value a no-op,
            ' so no change is reported. Entity Framework does not allow the key of a tracked
            ' entity to change, so a different value should only be set before the entity is
            ' attached.
            If (_idTramitacion <> value) Then
                ' On an entity tracked in the Unchanged or Modified state, ReportPropertyChanging
                ' throws for a key property, so the field is left untouched when the tracker
                ' refuses the change.
                ReportPropertyChanging("idTramitacion")
                ' For an Integer, SetValidValue only passes the value through. There is no null
                ' state and no range to check.
                _idTramitacion = StructuralObject.SetValidValue(value, "idTramitacion")
                ReportPropertyChanged("idTramitacion")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTramite() As Integer
        Get
            Return _idTramite
        End Get
        Set(value As Integer)
            ' ReportPropertyChanging must run before the assignment and ReportPropertyChanged
            ' after it. The change tracker records the original value on the first call and the
            ' new value on the second. Unlike the key setter, this setter reports a change even
            ' when the value is the same.
            ReportPropertyChanging("idTramite")
            ' The value is stored even if it equals the current one, and the change tracker is
            ' still notified both times.
            _idTramite = StructuralObject.SetValidValue(value, "idTramite")
            ReportPropertyChanged("idTramite")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ObjetoSolicitud() As String
        Get
            Return _ObjetoSolicitud
        End Get
        Set(value As String)
            ' ReportPropertyChanging runs before SetValidValue. If the value is Nothing, the
            ' changing notification has already gone out when the exception is raised.
            ReportPropertyChanging("ObjetoSolicitud")
            ' With False, SetValidValue throws a ConstraintException when the value is Nothing,
            ' matching IsNullable:=False in the model. Every non-nullable string property in this
            ' class follows this rule, so each must be given a value before it is set.
            _ObjetoSolicitud = StructuralObject.SetValidValue(value, False, "ObjetoSolicitud")
            ReportPropertyChanged("ObjetoSolicitud")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal")
            ' Example: "" is stored as an empty postal code, while Nothing raises
            ' ConstraintException. Length and format are not checked in this class.
            _CodigoPostal = StructuralObject.SetValidValue(value, False, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoMunicipio")
            ' The code stored here must match a row in Municipios for ObtieneNumeroTramite to
            ' succeed. The setter itself does not check that.
            _CodigoMunicipio = StructuralObject.SetValidValue(value, False, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTipoDomicilio() As Integer
        Get
            Return _idTipoDomicilio
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idTipoDomicilio")
            ' The number is stored without any lookup. The description shown by TipoDomicilio
            ' comes from the Enumeraciones navigation property, not from this field.
            _idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Domicilio() As String
        Get
            Return _Domicilio
        End Get
        Set(value As String)
            ReportPropertyChanging("Domicilio")
            ' The site address is required. The separate notification address has its own required
            ' DomicilioNotificaciones property.
            _Domicilio = StructuralObject.SetValidValue(value, False, "Domicilio")
            ReportPropertyChanged("Domicilio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ReferenciaCatastral() As String
        Get
            Return _ReferenciaCatastral
        End Get
        Set(value As String)
            ReportPropertyChanging("ReferenciaCatastral")
            ' The cadastral reference is required but may be an empty string. No format check is
            ' made.
            _ReferenciaCatastral = StructuralObject.SetValidValue(value, False, "ReferenciaCatastral")
            ReportPropertyChanged("ReferenciaCatastral")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroExpedienteVisado() As String
        Get
            Return _NumeroExpedienteVisado
        End Get
        Set(value As String)
            ' NumeroExpedienteVisado, FechaVisado and RequiereSupervisionVisado are set
            ' independently. Nothing here requires a date when a visa number is present.
            ReportPropertyChanging("NumeroExpedienteVisado")
            ' With True, Nothing is accepted and is stored as a database null.
            _NumeroExpedienteVisado = StructuralObject.SetValidValue(value, True, "NumeroExpedienteVisado")
            ReportPropertyChanged("NumeroExpedienteVisado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaVisado() As Nullable(Of DateTime)
        Get
            Return _FechaVisado
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaVisado")
            ' Nothing is a valid value here, and it is stored as a database null.
            _FechaVisado = StructuralObject.SetValidValue(value, "FechaVisado")
            ReportPropertyChanged("FechaVisado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTrabajo() As Nullable(Of Integer)
        Get
            Return _idTrabajo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTrabajo")
            ' Example: assigning Nothing stores no value and becomes a database null on save.
            ' Assigning 5 stores 5 whether or not the Trabajos navigation property points to a
            ' row.
            _idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
            ReportPropertyChanged("idTrabajo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TipoSolicitante() As Integer
        Get
            Return _TipoSolicitante
        End Get
        Set(value As Integer)
            ReportPropertyChanging("TipoSolicitante")
            ' Any Integer is stored. The meaning of each TipoSolicitante value is not defined in
            ' this class.
            _TipoSolicitante = StructuralObject.SetValidValue(value, "TipoSolicitante")
            ReportPropertyChanged("TipoSolicitante")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property DocumentoIdentidadSolicitante() As String
        Get
            Return _DocumentoIdentidadSolicitante
        End Get
        Set(value As String)
            ReportPropertyChanging("DocumentoIdentidadSolicitante")
            ' The identity document is required as a string. Its format is not validated here.
            _DocumentoIdentidadSolicitante = StructuralObject.SetValidValue(value, False, "DocumentoIdentidadSolicitante")
            ReportPropertyChanged("DocumentoIdentidadSolicitante")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPaisSolicitante() As Integer
        Get
            Return _idPaisSolicitante
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idPaisSolicitante")
            ' idPaisSolicitante is stored apart from Enumeraciones2, which is the association the
            ' Pais property reads.
            _idPaisSolicitante = StructuralObject.SetValidValue(value, "idPaisSolicitante")
            ReportPropertyChanged("idPaisSolicitante")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RazonSocialSolicitante() As String
        Get
            Return _RazonSocialSolicitante
        End Get
        Set(value As String)
            ReportPropertyChanging("RazonSocialSolicitante")
            ' The applicant's name is required. Passing Nothing throws ConstraintException before
            ' the field changes.
            _RazonSocialSolicitante = StructuralObject.SetValidValue(value, False, "RazonSocialSolicitante")
            ReportPropertyChanged("RazonSocialSolicitante")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RazonSocialNotificaciones() As String
        Get
            Return _RazonSocialNotificaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("RazonSocialNotificaciones")
            ' The notification recipient's name is a required field of its own and is not taken
            ' from RazonSocialSolicitante.
            _RazonSocialNotificaciones = StructuralObject.SetValidValue(value, False, "RazonSocialNotificaciones")
            ReportPropertyChanged("RazonSocialNotificaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTipoDireccionNotificaciones() As Integer
        Get
            Return _idTipoDireccionNotificaciones
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idTipoDireccionNotificaciones")
            ' This number is stored apart from Enumeraciones1, which TipoDomicilioNotificaciones
            ' reads for its description.
            _idTipoDireccionNotificaciones = StructuralObject.SetValidValue(value, "idTipoDireccionNotificaciones")
            ReportPropertyChanged("idTipoDireccionNotificaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property DomicilioNotificaciones() As String
        Get
            Return _DomicilioNotificaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("DomicilioNotificaciones")
            ' The notification address fields from here through EmailNotificaciones are all
            ' required except TelefonoNotificaciones.
            _DomicilioNotificaciones = StructuralObject.SetValidValue(value, False, "DomicilioNotificaciones")
            ReportPropertyChanged("DomicilioNotificaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CodigoPostalNotificaciones() As String
        Get
            Return _CodigoPostalNotificaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostalNotificaciones")
            _CodigoPostalNotificaciones = StructuralObject.SetValidValue(value, False, "CodigoPostalNotificaciones")
            ReportPropertyChanged("CodigoPostalNotificaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ProvinciaNotificaciones() As String
        Get
            Return _ProvinciaNotificaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("ProvinciaNotificaciones")
            ' ProvinciaNotificaciones is free text stored on this row. The Provincia property
            ' instead reads the province through the Municipios association.
            _ProvinciaNotificaciones = StructuralObject.SetValidValue(value, False, "ProvinciaNotificaciones")
            ReportPropertyChanged("ProvinciaNotificaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PoblacionNotificaciones() As String
        Get
            Return _PoblacionNotificaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("PoblacionNotificaciones")
            ' PoblacionNotificaciones is stored text. It is independent of the Poblacion property,
            ' which reads the municipality name through Municipios.
            _PoblacionNotificaciones = StructuralObject.SetValidValue(value, False, "PoblacionNotificaciones")
            ReportPropertyChanged("PoblacionNotificaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CodigoMunicipioNotificaciones() As String
        Get
            Return _CodigoMunicipioNotificaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoMunicipioNotificaciones")
            ' This code is not used by ObtieneNumeroTramite. Only the site CodigoMunicipio feeds
            ' the licence number.
            _CodigoMunicipioNotificaciones = StructuralObject.SetValidValue(value, False, "CodigoMunicipioNotificaciones")
            ReportPropertyChanged("CodigoMunicipioNotificaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TelefonoNotificaciones() As String
        Get
            Return _TelefonoNotificaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("TelefonoNotificaciones")
            ' The notification phone is the only optional field in the notification block. Nothing
            ' is stored as a database null.
            _TelefonoNotificaciones = StructuralObject.SetValidValue(value, True, "TelefonoNotificaciones")
            ReportPropertyChanged("TelefonoNotificaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EmailNotificaciones() As String
        Get
            Return _EmailNotificaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("EmailNotificaciones")
            ' The email is required but only as a non-Nothing string. Its format is not checked.
            _EmailNotificaciones = StructuralObject.SetValidValue(value, False, "EmailNotificaciones")
            ReportPropertyChanged("EmailNotificaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIFRepresentante() As String
        Get
            Return _CIFRepresentante
        End Get
        Set(value As String)
            ReportPropertyChanging("CIFRepresentante")
            ' CIFRepresentante and RazonSocialRepresentante are both optional and set separately.
            ' This class does not require them to be filled together.
            _CIFRepresentante = StructuralObject.SetValidValue(value, True, "CIFRepresentante")
            ReportPropertyChanged("CIFRepresentante")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RazonSocialRepresentante() As String
        Get
            Return _RazonSocialRepresentante
        End Get
        Set(value As String)
            ReportPropertyChanging("RazonSocialRepresentante")
            _RazonSocialRepresentante = StructuralObject.SetValidValue(value, True, "RazonSocialRepresentante")
            ReportPropertyChanged("RazonSocialRepresentante")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFactura() As Nullable(Of Integer)
        Get
            Return _idFactura
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFactura")
            ' Assigning Nothing clears the invoice number without touching the facturasemitidas
            ' navigation property.
            _idFactura = StructuralObject.SetValidValue(value, "idFactura")
            ReportPropertyChanged("idFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIFTecnico() As String
        Get
            Return _CIFTecnico
        End Get
        Set(value As String)
            ReportPropertyChanging("CIFTecnico")
            ' The technician's CIF, name, phone and email are optional, unlike the membership
            ' number, professional body and qualification further down.
            _CIFTecnico = StructuralObject.SetValidValue(value, True, "CIFTecnico")
            ReportPropertyChanged("CIFTecnico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ApellidosNombreTecnico() As String
        Get
            Return _ApellidosNombreTecnico
        End Get
        Set(value As String)
            ReportPropertyChanging("ApellidosNombreTecnico")
            _ApellidosNombreTecnico = StructuralObject.SetValidValue(value, True, "ApellidosNombreTecnico")
            ReportPropertyChanged("ApellidosNombreTecnico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TelefonoTecnico() As String
        Get
            Return _TelefonoTecnico
        End Get
        Set(value As String)
            ReportPropertyChanging("TelefonoTecnico")
            _TelefonoTecnico = StructuralObject.SetValidValue(value, True, "TelefonoTecnico")
            ReportPropertyChanged("TelefonoTecnico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EmailTecnico() As String
        Get
            Return _EmailTecnico
        End Get
        Set(value As String)
            ReportPropertyChanging("EmailTecnico")
            _EmailTecnico = StructuralObject.SetValidValue(value, True, "EmailTecnico")
            ReportPropertyChanged("EmailTecnico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroColegiadoTecnico() As String
        Get
            Return _NumeroColegiadoTecnico
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroColegiadoTecnico")
            ' NumeroColegiadoTecnico must be non-Nothing even when the optional technician fields
            ' above are all Nothing.
            _NumeroColegiadoTecnico = StructuralObject.SetValidValue(value, False, "NumeroColegiadoTecnico")
            ReportPropertyChanged("NumeroColegiadoTecnico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ColegioProfesionalTecnico() As String
        Get
            Return _ColegioProfesionalTecnico
        End Get
        Set(value As String)
            ReportPropertyChanging("ColegioProfesionalTecnico")
            ' The professional body name is required but may be an empty string.
            _ColegioProfesionalTecnico = StructuralObject.SetValidValue(value, False, "ColegioProfesionalTecnico")
            ReportPropertyChanged("ColegioProfesionalTecnico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TitulacionTecnico() As String
        Get
            Return _TitulacionTecnico
        End Get
        Set(value As String)
            ReportPropertyChanging("TitulacionTecnico")
            ' The qualification is required in the same way as the other two technician fields
            ' that the factory fills.
            _TitulacionTecnico = StructuralObject.SetValidValue(value, False, "TitulacionTecnico")
            ReportPropertyChanged("TitulacionTecnico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImporteTasas() As Double
        Get
            Return _ImporteTasas
        End Get
        Set(value As Double)
            ReportPropertyChanging("ImporteTasas")
            ' Any Double is accepted, including zero and negative values; SetValidValue does no
            ' range check on numbers.
            _ImporteTasas = StructuralObject.SetValidValue(value, "ImporteTasas")
            ReportPropertyChanged("ImporteTasas")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaMaxResolucion() As Nullable(Of DateTime)
        Get
            Return _FechaMaxResolucion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaMaxResolucion")
            ' Nothing is accepted and stored as a database null. No code here sets a default
            ' deadline.
            _FechaMaxResolucion = StructuralObject.SetValidValue(value, "FechaMaxResolucion")
            ReportPropertyChanged("FechaMaxResolucion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresentarDocumentacionEnAdmon() As Boolean
        Get
            Return _PresentarDocumentacionEnAdmon
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("PresentarDocumentacionEnAdmon")
            ' For a Boolean, SetValidValue returns the value as given, so True and False are both
            ' stored directly.
            _PresentarDocumentacionEnAdmon = StructuralObject.SetValidValue(value, "PresentarDocumentacionEnAdmon")
            ReportPropertyChanged("PresentarDocumentacionEnAdmon")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroTramiteLicencia() As String
        Get
            Return _NumeroTramiteLicencia
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroTramiteLicencia")
            ' Values written here that do not start with a "SOLDEREL-" prefix are never matched by
            ' ObtieneNumeroTramite, so they take no part in its sequence.
            _NumeroTramiteLicencia = StructuralObject.SetValidValue(value, False, "NumeroTramiteLicencia")
            ReportPropertyChanged("NumeroTramiteLicencia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property UsoDelEdificio() As String
        Get
            Return _UsoDelEdificio
        End Get
        Set(value As String)
            ReportPropertyChanging("UsoDelEdificio")
            ' The building use is required text. There is no list of allowed values in this class.
            _UsoDelEdificio = StructuralObject.SetValidValue(value, False, "UsoDelEdificio")
            ReportPropertyChanged("UsoDelEdificio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoUltimaGestion() As Nullable(Of Integer)
        Get
            Return _idTipoUltimaGestion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoUltimaGestion")
            ' Nothing marks that no last action type is recorded. The value is stored without any
            ' lookup.
            _idTipoUltimaGestion = StructuralObject.SetValidValue(value, "idTipoUltimaGestion")
            ReportPropertyChanged("idTipoUltimaGestion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RequiereSupervisionVisado() As Boolean
        Get
            Return _RequiereSupervisionVisado
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("RequiereSupervisionVisado")
            ' Like the other Boolean property, this one always has a value, and it defaults to
            ' False on an instance built with New.
            _RequiereSupervisionVisado = StructuralObject.SetValidValue(value, "RequiereSupervisionVisado")
            ReportPropertyChanged("RequiereSupervisionVisado")
        End Set
    End Property

    ''' <summary>
    ''' The relationship name string must match the association in the model exactly; a mismatch
    ''' only fails at run time. This association ties the row to the site's address-type entry.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Enumeraciones_00_TipoDomicilio", "Enumeraciones")>
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Value is Nothing when no related entity is attached. It is also Nothing when the
            ' related entity has not been loaded, unless lazy loading is enabled on the context.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_00_TipoDomicilio", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            ' Assigning Nothing removes the link. Assigning an entity replaces the current one,
            ' because an EntityReference holds at most one related entity.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_00_TipoDomicilio", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' BrowsableAttribute(False) hides this property from design-time property grids. Callers use
    ''' it to call Load when lazy loading is off, which TipoDomicilio relies on.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            ' This returns the reference object that Enumeraciones reads and writes, so calling
            ' Load on it fills what Enumeraciones returns.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_00_TipoDomicilio", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            ' A Nothing reference is ignored instead of clearing the relationship.
            ' InitializeRelatedReference attaches a reference that was created outside this
            ' entity, for example during deserialization.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_00_TipoDomicilio", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Association for the notification address type. The TipoDomicilioNotificaciones property
    ''' reads its description through this association.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Enumeraciones_03_TipoDomicilioSolicitante", "Enumeraciones")>
    Public Property Enumeraciones1() As Enumeraciones
        Get
            ' Enumeraciones, Enumeraciones1 and Enumeraciones2 all return the same entity type and
            ' differ only in the association name passed here. Copying the wrong string into one
            ' of them would read a different relation without any compile-time error.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_03_TipoDomicilioSolicitante", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            ' The association name here must stay identical to the one in the getter and in the
            ' attribute above, or reads and writes would go to different relations.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_03_TipoDomicilioSolicitante", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Enumeraciones1Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Call Load on this reference before reading TipoDomicilioNotificaciones when lazy
            ' loading is off; otherwise that property returns Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_03_TipoDomicilioSolicitante", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            ' As with the other Reference setters, Nothing is skipped and leaves the existing
            ' relationship untouched.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_03_TipoDomicilioSolicitante", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Association for the applicant's country. The Pais property reads its description through
    ''' this association.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Enumeraciones_04_PaisSolicitante", "Enumeraciones")>
    Public Property Enumeraciones2() As Enumeraciones
        Get
            ' The Pais property reads its description from the entity returned here.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_04_PaisSolicitante", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            ' Assigning Nothing unlinks the country entry but leaves idPaisSolicitante as it was.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_04_PaisSolicitante", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Enumeraciones2Reference() As EntityReference(Of Enumeraciones)
        Get
            ' Load this reference before reading Pais when the context does not load it lazily.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_04_PaisSolicitante", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_tramitacioneslicencias_Enumeraciones_04_PaisSolicitante", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Invoice association that goes with the nullable idFactura field.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_facturasemitidas", "facturasemitidas")>
    Public Property facturasemitidas() As facturasemitidas
        Get
            ' Value is Nothing both for a row with no invoice and for an invoice that has not been
            ' loaded. Check facturasemitidasReference.IsLoaded to tell the two apart.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_tramitacioneslicencias_facturasemitidas", "facturasemitidas").Value
        End Get
        Set(value As facturasemitidas)
            ' Setting the invoice here does not write idFactura in this class. The two are kept by
            ' separate code paths.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_tramitacioneslicencias_facturasemitidas", "facturasemitidas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property facturasemitidasReference() As EntityReference(Of facturasemitidas)
        Get
            ' Returns the reference used to load or inspect the invoice link, for example through
            ' Load or IsLoaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_tramitacioneslicencias_facturasemitidas", "facturasemitidas")
        End Get
        Set(value As EntityReference(Of facturasemitidas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_tramitacioneslicencias_facturasemitidas", "facturasemitidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Municipality of the site. Poblacion and Provincia read through this association.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Municipios", "Municipios")>
    Public Property Municipios() As Municipios
        Get
            ' Poblacion and Provincia each call this getter, so both depend on the municipality
            ' being loaded or lazily loadable.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_tramitacioneslicencias_Municipios", "Municipios").Value
        End Get
        Set(value As Municipios)
            ' Assigning a different municipality here does not change the CodigoMunicipio string,
            ' which ObtieneNumeroTramite uses.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_tramitacioneslicencias_Municipios", "Municipios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property MunicipiosReference() As EntityReference(Of Municipios)
        Get
            ' Loading this reference is enough for Poblacion. Provincia also needs the
            ' municipality's Provincias reference to be loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_tramitacioneslicencias_Municipios", "Municipios")
        End Get
        Set(value As EntityReference(Of Municipios))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_tramitacioneslicencias_Municipios", "Municipios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second municipality association, kept apart from the site municipality by the "_Sol"
    ''' association name.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Municipios_Sol", "Municipios")>
    Public Property Municipios1() As Municipios
        Get
            ' No computed property in this class reads Municipios1. Only code outside the class
            ' uses it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_tramitacioneslicencias_Municipios_Sol", "Municipios").Value
        End Get
        Set(value As Municipios)
            ' Setting this link leaves the site municipality in Municipios unchanged, because the
            ' two use different association names.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_tramitacioneslicencias_Municipios_Sol", "Municipios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Municipios1Reference() As EntityReference(Of Municipios)
        Get
            ' Returns the reference for the "_Sol" association, so Load on it fills Municipios1
            ' and not Municipios.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_tramitacioneslicencias_Municipios_Sol", "Municipios")
        End Get
        Set(value As EntityReference(Of Municipios))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_tramitacioneslicencias_Municipios_Sol", "Municipios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Association for the action type. DescripcionSituacionTramite reads the situation description
    ''' through it.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_tiposactuacionestramites", "tiposactuacionestramites")>
    Public Property tiposactuacionestramites() As tiposactuacionestramites
        Get
            ' DescripcionSituacionTramite goes one step further, from this entity to its
            ' situacionestramites, so both links must be available.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_tramitacioneslicencias_tiposactuacionestramites", "tiposactuacionestramites").Value
        End Get
        Set(value As tiposactuacionestramites)
            ' Assigning Nothing unlinks the action type. DescripcionSituacionTramite then has no
            ' entity to read from.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_tramitacioneslicencias_tiposactuacionestramites", "tiposactuacionestramites").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property tiposactuacionestramitesReference() As EntityReference(Of tiposactuacionestramites)
        Get
            ' Load this reference, and then the situacionestramites reference of the loaded
            ' entity, before reading DescripcionSituacionTramite when lazy loading is off.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_tramitacioneslicencias_tiposactuacionestramites", "tiposactuacionestramites")
        End Get
        Set(value As EntityReference(Of tiposactuacionestramites))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_tramitacioneslicencias_tiposactuacionestramites", "tiposactuacionestramites", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Association for the work record that goes with the nullable idTrabajo field.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Trabajos", "Trabajos")>
    Public Property Trabajos() As Trabajos
        Get
            ' Value is Nothing when no work record is linked or it has not been loaded. idTrabajo
            ' may still hold a number in that case.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_tramitacioneslicencias_Trabajos", "Trabajos").Value
        End Get
        Set(value As Trabajos)
            ' Assigning a work record here does not write the idTrabajo field in this class.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_tramitacioneslicencias_Trabajos", "Trabajos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property TrabajosReference() As EntityReference(Of Trabajos)
        Get
            ' Returns the reference used to check IsLoaded or call Load for the work record.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_tramitacioneslicencias_Trabajos", "Trabajos")
        End Get
        Set(value As EntityReference(Of Trabajos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Trabajos)("BRISATRAModel.FK_tramitacioneslicencias_Trabajos", "Trabajos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Association for the procedure that goes with idTramite.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_Tramites", "tramites")>
    Public Property tramites() As tramites
        Get
            ' Value is Nothing when the procedure is not linked or not loaded, independent of the
            ' idTramite number.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_tramitacioneslicencias_Tramites", "tramites").Value
        End Get
        Set(value As tramites)
            ' Setting the procedure here leaves idTramite unchanged in this class.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_tramitacioneslicencias_Tramites", "tramites").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property tramitesReference() As EntityReference(Of tramites)
        Get
            ' Returns the reference used to load the procedure explicitly when lazy loading is
            ' off.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_tramitacioneslicencias_Tramites", "tramites")
        End Get
        Set(value As EntityReference(Of tramites))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tramites)("BRISATRAModel.FK_tramitacioneslicencias_Tramites", "tramites", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Builds the next licence number for the municipality and the current year, in the form
    ''' prefix-municipality-year-sequence. Example: CodigoMunicipio "38001" in a year ending in 27
    ''' gives the prefix "SOLDEREL-001-27-". If the highest stored number with that prefix ends in
    ''' "0041", the result ends in "0042". With no stored number, the result ends in "0001". The
    ''' method only returns the number; the caller assigns it to NumeroTramiteLicencia.
    ''' </summary>
    Public Shared Function ObtieneNumeroTramite(ByVal bd As BRISATRAEntities, ByVal tr As tramitacioneslicencias) As String
        ' First throws InvalidOperationException when no municipality has this code, so the number
        ' is only built for a code that exists in Municipios. Substring(2) drops the first two
        ' characters of the code and throws if the code is shorter than two characters.
        Dim codMun As String = bd.Municipios.First(Function(x) x.CodigoMunicipio = tr.CodigoMunicipio).CodigoMunicipio.Substring(2)
        ' The sequence restarts at 0001 each calendar year, because the two-digit year is part of
        ' the prefix that is searched. Today is the local date, so the year changes at local
        ' midnight.
        Dim ano As String = Today.Year.ToString().Substring(2)
        ' The trailing hyphen is part of the search prefix. A municipality part "001" therefore
        ' matches "SOLDEREL-001-27-0005" but not "SOLDEREL-0011-27-0005", even though
        ' "SOLDEREL-001" is a prefix of the latter.
        Dim numeroTramite As String = "SOLDEREL-" & codMun & "-" & ano & "-"
        ' The query runs against the database, so it only sees rows that are already saved. An
        ' entity added to the context but not yet saved does not count toward the sequence. The
        ' descending string sort finds the highest sequence because every generated sequence is
        ' padded to four digits.
        Dim u As tramitacioneslicencias = bd.tramitacioneslicencias.Where(Function(x) x.NumeroTramiteLicencia.StartsWith(numeroTramite)).OrderByDescending(Function(x) x.NumeroTramiteLicencia).FirstOrDefault()
        ' u is Nothing when no saved row carries this prefix, which is the first number of the
        ' year for this municipality part. Because only saved rows are read, the entity that got
        ' the previous number must be saved before the next call, or both calls return the same
        ' value.
        If (Not (u Is Nothing)) Then
            ' Splitting on "-" gives the literal prefix, the municipality part, the year and the
            ' sequence, so index 3 is the sequence. This relies on neither the municipality part
            ' nor the year containing a hyphen. CInt throws if that part is not numeric.
            Dim ut As Integer = CInt(u.NumeroTramiteLicencia.Split(New Char() {"-"c})(3)) + 1
            ' PadLeft only pads to at least four digits; it never truncates.
            Return numeroTramite & ut.ToString().PadLeft(4, "0"c)
        Else
            ' Example: with no saved row starting with "SOLDEREL-001-27-", the result is
            ' "SOLDEREL-001-27-0001".
            Return numeroTramite & "0001"
        End If
    End Function

    'Propiedades Calculadas
    Public ReadOnly Property DescripcionSituacionTramite As String
        Get
            ' Requires tiposactuacionestramites and its situacionestramites to be loaded. There is
            ' no null check here, so a missing link throws NullReferenceException.
            Return Me.tiposactuacionestramites.situacionestramites.Descripcion
        End Get
    End Property

    ''' <summary>
    ''' TipoDomicilio and the other computed properties below have no EdmScalarProperty or
    ''' DataMember attribute. They are not stored, cannot be used inside LINQ to Entities queries,
    ''' and are left out of data-contract serialization.
    ''' </summary>
    Public ReadOnly Property TipoDomicilio As String
        Get
            ' Returns Nothing rather than an empty string when no address type is linked or
            ' loaded.
            Return Me.Enumeraciones?.Descripcion
        End Get
    End Property

    ''' <summary>
    ''' Poblacion reads the municipality name through the Municipios association, not the stored
    ''' PoblacionNotificaciones text.
    ''' </summary>
    Public ReadOnly Property Poblacion As String
        Get
            ' Returns an empty string when no municipality is linked or loaded, unlike the
            ' description properties, which return Nothing.
            If (Not (Me.Municipios Is Nothing)) Then
                ' Example: with a municipality loaded, the result is its Nombre exactly as stored,
                ' with no trimming or case change.
                Return Me.Municipios.Nombre
            Else
                ' Example: with no linked municipality, Poblacion and Provincia both give "",
                ' while TipoDomicilio, TipoDomicilioNotificaciones and Pais give Nothing.
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Provincia needs two hops, from this entity to Municipios and from there to Provincias, so
    ''' both must be loaded or lazily loadable.
    ''' </summary>
    Public ReadOnly Property Provincia As String
        Get
            ' Only the first hop decides between the name and the empty string.
            If (Not (Me.Municipios Is Nothing)) Then
                ' Only the municipality is checked for Nothing; Provincias must also be loaded, or
                ' this line throws NullReferenceException.
                Return Me.Municipios.Provincias.Nombre
            Else
                ' An empty string is returned when the municipality is missing, matching
                ' Poblacion.
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' This property reads Enumeraciones1, not Enumeraciones. The site address type comes from
    ''' TipoDomicilio instead.
    ''' </summary>
    Public ReadOnly Property TipoDomicilioNotificaciones As String
        Get
            ' Reads through the TipoDomicilioSolicitante association and returns Nothing when it
            ' is not linked or loaded.
            Return Enumeraciones1?.Descripcion
        End Get
    End Property

    ''' <summary>
    ''' Pais reads the description through Enumeraciones2, so it reflects the linked entry, not the
    ''' idPaisSolicitante number.
    ''' </summary>
    Public ReadOnly Property Pais As String
        Get
            ' Returns Nothing when no country is linked or loaded.
            Return Enumeraciones2?.Descripcion
        End Get
    End Property

    ''' <summary>
    ''' Example: PresentarDocumentacionEnAdmon True gives "SI"; False, including the default on a
    ''' new instance, gives "NO".
    ''' </summary>
    Public ReadOnly Property AutorizaPresentacion As String
        Get
            ' Always yields "SI" or "NO", never Nothing, because the flag is a non-nullable
            ' Boolean.
            Return If(Me.PresentarDocumentacionEnAdmon, "SI", "NO")
        End Get
    End Property

End Class

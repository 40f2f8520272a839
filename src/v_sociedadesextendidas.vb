Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Linq.Dynamic
Imports System.Runtime.Serialization
''' <summary>
''' Row of the extended firms view in BRISATRAModel. The key is composite: idSociedad,
''' PendienteValidacion, Colegiados and OtrosAsociados together identify an instance. Two rows with
''' the same idSociedad but different member lists are therefore separate entities to the context.
''' IsReference on the data contract keeps object identity when a graph is serialized, so an
''' instance reached twice is written once and referenced after that.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="v_sociedadesextendidas")>
<DataContract(IsReference:=True)>
Public Class v_sociedadesextendidas
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields. Only the property setters write them, so every change passes through
    ''' ReportPropertyChanging and ReportPropertyChanged. Assigning a field directly would bypass
    ''' change tracking, and the context would not save the value.
    ''' </summary>
    Private _idSociedad As Integer
    ''' <summary>
    ''' Because the class is marked Serializable, binary serialization writes these fields by their
    ''' own names. Renaming a field changes the stored form, even when the property that wraps it
    ''' keeps its name.
    ''' </summary>
    Private _NIF As String
    Private _NumeroRegistro As String
    Private _NumeroNoColegio As String
    Private _NumeroOtroColegio As String
    ''' <summary>
    ''' _idColegioResidencia is an Integer?, so a new instance holds Nothing here, not 0. The same
    ''' default applies to every Integer?, Date? and Double? field in this class.
    ''' </summary>
    Private _idColegioResidencia As Integer?
    Private _RazonSocial As String
    Private _Representante As String
    ''' <summary>
    ''' The date fields from _AltaProvisional to _Baja start as Nothing on a new instance and change
    ''' only through their own setters. No setter reads one date to fill another.
    ''' </summary>
    Private _AltaProvisional As Date?
    Private _AltaDefinitiva As Date?
    Private _SolicitudBaja As Date?
    Private _Baja As Date?
    Private _idTipoDomicilio As Integer?
    Private _Domicilio As String
    Private _CodigoPostal As String
    Private _Provincia As String
    Private _Poblacion As String
    Private _Nacion As String
    Private _Telefono1 As String
    Private _Telefono2 As String
    Private _FAX As String
    Private _Email As String
    ''' <summary>
    ''' _FechaConstitucion and _FechaFinConstitucion are two separate fields. The end date is not
    ''' computed from the start date or from any other value.
    ''' </summary>
    Private _FechaConstitucion As Date?
    Private _FechaFinConstitucion As Date?
    Private _NotarioAutorizante1 As String
    Private _NotarioAutorizante2 As String
    Private _EscrituraPublica1 As String
    Private _EscrituraPublica2 As String
    Private _TranscripcionDelObjetoSocial1 As String
    Private _TranscripcionDelObjetoSocial2 As String
    Private _InscripcionRegistroMercantil As String
    Private _FechaInscripcion As Date?
    ''' <summary>
    ''' _CapitalSocial and _ImporteDeuda are the only Double? fields. Both start as Nothing, so code
    ''' reading them has to handle a missing value as well as a number.
    ''' </summary>
    Private _CapitalSocial As Double?
    Private _idCiaSeguro As Integer?
    Private _NumeroPoliza As String
    Private _FechaInicioVigencia As Date?
    Private _FechaFinVigencia As Date?
    Private _IBANCuota As String
    Private _IBANOtro As String
    Private _Observaciones As String
    Private _ImporteDeuda As Double?
    ''' <summary>
    ''' _libre1 follows the same pattern as the other Date? fields. It is written and read only
    ''' through the libre1 property.
    ''' </summary>
    Private _libre1 As Date?
    ''' <summary>
    ''' The numbered blocks repeat one address slot each, from 1 to 4, with the slot digit at the
    ''' end of every name. The unnumbered block before them is the fifth slot, which has FAX and no
    ''' idTipoDireccion.
    ''' </summary>
    Private _idTipoDomicilio1 As Integer?
    Private _Domicilio1 As String
    Private _CodigoPostal1 As String
    Private _Provincia1 As String
    Private _Poblacion1 As String
    Private _Nacion1 As String
    Private _Telefono11 As String
    Private _Telefono21 As String
    Private _Email1 As String
    Private _idTipoDireccion1 As Integer?
    ''' <summary>
    ''' _idTipoDomicilio2 starts slot 2. Its ten fields run to _idTipoDireccion2 in the same order
    ''' as slot 1.
    ''' </summary>
    Private _idTipoDomicilio2 As Integer?
    Private _Domicilio2 As String
    Private _CodigoPostal2 As String
    Private _Provincia2 As String
    Private _Poblacion2 As String
    Private _Nacion2 As String
    Private _Telefono12 As String
    Private _Telefono22 As String
    Private _Email2 As String
    Private _idTipoDireccion2 As Integer?
    ''' <summary>
    ''' Slot 3 starts here with the same ten fields in the same order.
    ''' </summary>
    Private _idTipoDomicilio3 As Integer?
    Private _Domicilio3 As String
    Private _CodigoPostal3 As String
    Private _Provincia3 As String
    Private _Poblacion3 As String
    Private _Nacion3 As String
    Private _Telefono13 As String
    Private _Telefono23 As String
    Private _Email3 As String
    Private _idTipoDireccion3 As Integer?
    ''' <summary>
    ''' Slot 4 starts here. It is the last numbered slot, and its ten fields end at
    ''' _idTipoDireccion4.
    ''' </summary>
    Private _idTipoDomicilio4 As Integer?
    Private _Domicilio4 As String
    Private _CodigoPostal4 As String
    Private _Provincia4 As String
    Private _Poblacion4 As String
    Private _Nacion4 As String
    Private _Telefono14 As String
    Private _Telefono24 As String
    Private _Email4 As String
    Private _idTipoDireccion4 As Integer?
    ''' <summary>
    ''' These four fields back key properties. Their setters skip the change report when the value
    ''' is equal, unlike the other properties.
    ''' </summary>
    Private _PendienteValidacion As Boolean
    ''' <summary>
    ''' Of the four fields in this group, _ProvinciaResidencia is the one that does not back a key
    ''' property. Its property carries EntityKeyProperty False and has no equality guard, so it
    ''' reports every assignment like the other non-key setters.
    ''' </summary>
    Private _ProvinciaResidencia As String
    ''' <summary>
    ''' _Colegiados and _OtrosAsociados start as Nothing even though their properties are declared
    ''' not nullable. The not-nullable rule is enforced only when a setter passes a value through
    ''' SetValidValue, so an untouched instance can still hold Nothing here.
    ''' </summary>
    Private _Colegiados As String
    Private _OtrosAsociados As String

    ''' <summary>
    ''' Factory that fills only the four key properties, the ones declared not nullable. Every other
    ''' property starts as Nothing. On a new instance _Colegiados and _OtrosAsociados are Nothing,
    ''' and the guards in those setters treat Nothing and an empty string as equal. Passing Nothing
    ''' or an empty string here therefore leaves the field Nothing and never reaches the null check.
    ''' </summary>
    Public Overloads Shared Function Createv_sociedadesextendidas(ByVal idSociedad As Integer, ByVal pendienteValidacion As Boolean, ByVal colegiados As String, ByVal otrosAsociados As String) As v_sociedadesextendidas
        ' The instance comes from the implicit parameterless constructor, so it is detached. The
        ' key setters below therefore only raise PropertyChanging and PropertyChanged, and no
        ' context is involved in accepting the values.
        Dim v_sociedadesextendidas As New v_sociedadesextendidas()
        ' Worked case: idSociedad 0 leaves the field at its default of 0 and raises no events,
        ' because the guard sees an equal value. idSociedad 42 raises both events and stores 42.
        v_sociedadesextendidas.idSociedad = idSociedad
        ' The field starts False, so passing False raises nothing and passing True raises both
        ' events and stores True. Either way, the field ends up equal to the argument.
        v_sociedadesextendidas.PendienteValidacion = pendienteValidacion
        ' A non-empty string is stored as given. An empty string or Nothing is skipped by the
        ' guard, so Colegiados keeps reading Nothing after this call.
        v_sociedadesextendidas.Colegiados = colegiados
        ' This step works the same way as the Colegiados assignment. The order of these four
        ' assignments does not matter, because each key setter reads and writes only its own
        ' field.
        v_sociedadesextendidas.OtrosAsociados = otrosAsociados
        ' The returned object is not added to any context. It is saved only after a caller adds or
        ' attaches it. When the object is attached, EF builds its EntityKey from these four key
        ' values, so they have to be final by then.
        Return v_sociedadesextendidas
    End Function

    ''' <summary>
    ''' EF reads these attributes to map the property to the model entity. EntityKeyProperty and
    ''' IsNullable have to agree with BRISATRAModel, or loading the mapping fails.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idSociedad() As Integer
        Get
            ' Read before any assignment, this returns 0. A caller cannot tell that default apart
            ' from an explicit 0 passed to the factory, since the setter reports nothing in both
            ' cases.
            Return _idSociedad
        End Get
        Set(ByVal value As Integer)
            ' The equality guard is needed because EF does not let key values of a tracked entity
            ' change. Assigning the same id to an attached instance reports nothing, so it does
            ' not fail. On a new instance the field is 0, so assigning 0 also reports nothing.
            If Not (_idSociedad = value) Then
                ' Changing must come before the assignment and Changed after it. EF keeps the
                ' original value at Changing and records the new one at Changed, so swapping them
                ' or assigning in between loses the original value.
                ReportPropertyChanging("idSociedad")
                ' The non-nullable Integer overload has no null to reject and returns the value
                ' unchanged. Any Integer, including 0 and negative numbers, is stored.
                _idSociedad = StructuralObject.SetValidValue(value, "idSociedad")
                ' If the context refuses a key change, the exception comes from
                ' ReportPropertyChanging above, before the assignment. In that case the field
                ' still holds its previous id and this report never runs.
                ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both attributes bind by the CLR property name. EF matches NIF to the model property of the
    ''' same name, and DataContractSerializer writes it under that name, so a rename breaks both the
    ''' mapping and data serialized earlier.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NIF() As String
        Get
            ' The getter returns the field as stored. Neither read nor write trims, upper-cases or
            ' reformats the NIF, so spaces and letter case survive unchanged, and a comparison
            ' elsewhere has to allow for them.
            Return _NIF
        End Get
        Set(ByVal value As String)
            ' Non-key setters have no equality guard. They report a change on every assignment,
            ' including one that writes back the value already held, and the context counts the
            ' property as changed.
            ReportPropertyChanging("NIF")
            ' True marks the string as nullable, so Nothing is stored as is. The property name
            ' string has to match the property exactly, including case, because EF looks the
            ' member up by that name.
            _NIF = StructuralObject.SetValidValue(value, True, "NIF")
            ReportPropertyChanged("NIF")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroRegistro() As String
        Get
            Return _NumeroRegistro
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroRegistro")
            ' The nullable string overload keeps an empty string as an empty string, so Nothing
            ' and an empty string are two different stored values here. In the key setters, the
            ' guard treats them as equal.
            _NumeroRegistro = StructuralObject.SetValidValue(value, True, "NumeroRegistro")
            ReportPropertyChanged("NumeroRegistro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroNoColegio() As String
        Get
            Return _NumeroNoColegio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroNoColegio")
            ' NumeroNoColegio, NumeroOtroColegio and idColegioResidencia are written
            ' independently. Setting one never clears or fills the others.
            _NumeroNoColegio = StructuralObject.SetValidValue(value, True, "NumeroNoColegio")
            ReportPropertyChanged("NumeroNoColegio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroOtroColegio() As String
        Get
            Return _NumeroOtroColegio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroOtroColegio")
            _NumeroOtroColegio = StructuralObject.SetValidValue(value, True, "NumeroOtroColegio")
            ReportPropertyChanged("NumeroOtroColegio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idColegioResidencia() As Integer?
        Get
            Return _idColegioResidencia
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idColegioResidencia")
            ' Nothing is a valid value here and stands for no residence association recorded. The
            ' setter checks no range.
            _idColegioResidencia = StructuralObject.SetValidValue(value, "idColegioResidencia")
            ReportPropertyChanged("idColegioResidencia")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RazonSocial")
            ' SetValidValue checks a string only for Nothing, and here Nothing is allowed, so no
            ' length is checked. A value longer than the store column is accepted by this setter
            ' and surfaces only when the context saves.
            _RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Representante() As String
        Get
            Return _Representante
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Representante")
            ' ReportPropertyChanged also raises PropertyChanged. A bound control showing
            ' Representante therefore refreshes after every assignment, including one that writes
            ' the same text again.
            _Representante = StructuralObject.SetValidValue(value, True, "Representante")
            ReportPropertyChanged("Representante")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property AltaProvisional() As Date?
        Get
            Return _AltaProvisional
        End Get
        Set(ByVal value As Date?)
            ReportPropertyChanging("AltaProvisional")
            ' The date setters store the value as given. No setter compares AltaProvisional,
            ' AltaDefinitiva, SolicitudBaja and Baja with each other, so any order of these dates
            ' is accepted.
            _AltaProvisional = StructuralObject.SetValidValue(value, "AltaProvisional")
            ReportPropertyChanged("AltaProvisional")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property AltaDefinitiva() As Date?
        Get
            Return _AltaDefinitiva
        End Get
        Set(ByVal value As Date?)
            ReportPropertyChanging("AltaDefinitiva")
            ' The Date? value passes through unchanged into the field, so the time part and
            ' DateTime.Kind of the incoming value stay as they were. Code that needs date-only
            ' values has to strip the time before assigning.
            _AltaDefinitiva = StructuralObject.SetValidValue(value, "AltaDefinitiva")
            ReportPropertyChanged("AltaDefinitiva")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SolicitudBaja() As Date?
        Get
            Return _SolicitudBaja
        End Get
        Set(ByVal value As Date?)
            ReportPropertyChanging("SolicitudBaja")
            ' SolicitudBaja and Baja are set separately. Assigning Baja neither requires nor
            ' changes SolicitudBaja, and the reverse also holds.
            _SolicitudBaja = StructuralObject.SetValidValue(value, "SolicitudBaja")
            ReportPropertyChanged("SolicitudBaja")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Baja() As Date?
        Get
            Return _Baja
        End Get
        Set(ByVal value As Date?)
            ReportPropertyChanging("Baja")
            ' Nothing is stored as Nothing, which means no date. Date.MinValue is not treated
            ' specially and would be kept as an ordinary date, so callers should clear a date with
            ' Nothing.
            _Baja = StructuralObject.SetValidValue(value, "Baja")
            ReportPropertyChanged("Baja")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDomicilio() As Integer?
        Get
            Return _idTipoDomicilio
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoDomicilio")
            ' This is the idTipoDomicilio of the unnumbered slot. The numbered slots have their
            ' own idTipoDomicilio1 to idTipoDomicilio4, and no setter copies values between slots.
            _idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Domicilio() As String
        Get
            Return _Domicilio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Domicilio")
            ' Setting Domicilio alone leaves CodigoPostal, Provincia, Poblacion and Nacion
            ' unchanged. A full address change takes one assignment per field, and each one is
            ' reported separately.
            _Domicilio = StructuralObject.SetValidValue(value, True, "Domicilio")
            ReportPropertyChanged("Domicilio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostal")
            ' CodigoPostal is held as text, so leading zeros are kept. A code such as 08001 stays
            ' five characters, while a numeric type would turn it into 8001.
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Provincia() As String
        Get
            Return _Provincia
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Provincia")
            ' Provincia is free text. No list or lookup in this class limits which values it
            ' takes.
            _Provincia = StructuralObject.SetValidValue(value, True, "Provincia")
            ReportPropertyChanged("Provincia")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Poblacion() As String
        Get
            Return _Poblacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Poblacion")
            _Poblacion = StructuralObject.SetValidValue(value, True, "Poblacion")
            ReportPropertyChanged("Poblacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nacion() As String
        Get
            Return _Nacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nacion")
            _Nacion = StructuralObject.SetValidValue(value, True, "Nacion")
            ReportPropertyChanged("Nacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono1() As String
        Get
            Return _Telefono1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono1")
            ' Telefono1 and Telefono2 are the two phones of the unnumbered slot. Their names have
            ' one digit, while the numbered slots use two-digit phone names.
            _Telefono1 = StructuralObject.SetValidValue(value, True, "Telefono1")
            ReportPropertyChanged("Telefono1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono2() As String
        Get
            Return _Telefono2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono2")
            _Telefono2 = StructuralObject.SetValidValue(value, True, "Telefono2")
            ReportPropertyChanged("Telefono2")
        End Set
    End Property

    ''' <summary>
    ''' FAX exists only for the unnumbered address slot. The numbered slots have two phones and an
    ''' email but no FAX.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FAX() As String
        Get
            Return _FAX
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("FAX")
            _FAX = StructuralObject.SetValidValue(value, True, "FAX")
            ReportPropertyChanged("FAX")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Email")
            ' The address is stored exactly as received. No format check runs, so text without an
            ' at sign is accepted.
            _Email = StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaConstitucion() As Date?
        Get
            Return _FechaConstitucion
        End Get
        Set(ByVal value As Date?)
            ReportPropertyChanging("FechaConstitucion")
            ' FechaConstitucion is independent of FechaInscripcion. Neither setter reads the
            ' other, and either may be set first.
            _FechaConstitucion = StructuralObject.SetValidValue(value, "FechaConstitucion")
            ReportPropertyChanged("FechaConstitucion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaFinConstitucion() As Date?
        Get
            Return _FechaFinConstitucion
        End Get
        Set(ByVal value As Date?)
            ' Nothing here checks that the end date is on or after FechaConstitucion. Nothing is
            ' accepted for an open-ended period.
            ReportPropertyChanging("FechaFinConstitucion")
            _FechaFinConstitucion = StructuralObject.SetValidValue(value, "FechaFinConstitucion")
            ReportPropertyChanged("FechaFinConstitucion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NotarioAutorizante1() As String
        Get
            Return _NotarioAutorizante1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NotarioAutorizante1")
            ' The notary, deed and transcription fields come in pairs ending in 1 and 2. Here the
            ' digit numbers the entry within the pair, not an address slot.
            _NotarioAutorizante1 = StructuralObject.SetValidValue(value, True, "NotarioAutorizante1")
            ReportPropertyChanged("NotarioAutorizante1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NotarioAutorizante2() As String
        Get
            Return _NotarioAutorizante2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NotarioAutorizante2")
            _NotarioAutorizante2 = StructuralObject.SetValidValue(value, True, "NotarioAutorizante2")
            ReportPropertyChanged("NotarioAutorizante2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property EscrituraPublica1() As String
        Get
            Return _EscrituraPublica1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("EscrituraPublica1")
            ' EscrituraPublica1 lines up with NotarioAutorizante1 only by its digit. No setter
            ' keeps the members of a pair in step, so a caller that replaces one has to replace
            ' the other.
            _EscrituraPublica1 = StructuralObject.SetValidValue(value, True, "EscrituraPublica1")
            ReportPropertyChanged("EscrituraPublica1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property EscrituraPublica2() As String
        Get
            Return _EscrituraPublica2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("EscrituraPublica2")
            _EscrituraPublica2 = StructuralObject.SetValidValue(value, True, "EscrituraPublica2")
            ReportPropertyChanged("EscrituraPublica2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TranscripcionDelObjetoSocial1() As String
        Get
            Return _TranscripcionDelObjetoSocial1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("TranscripcionDelObjetoSocial1")
            ' The transcription fields may hold long text. As with RazonSocial, nothing checks
            ' length here, so an overlong value is rejected, if at all, only when the store
            ' receives it on save.
            _TranscripcionDelObjetoSocial1 = StructuralObject.SetValidValue(value, True, "TranscripcionDelObjetoSocial1")
            ReportPropertyChanged("TranscripcionDelObjetoSocial1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TranscripcionDelObjetoSocial2() As String
        Get
            Return _TranscripcionDelObjetoSocial2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("TranscripcionDelObjetoSocial2")
            _TranscripcionDelObjetoSocial2 = StructuralObject.SetValidValue(value, True, "TranscripcionDelObjetoSocial2")
            ReportPropertyChanged("TranscripcionDelObjetoSocial2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property InscripcionRegistroMercantil() As String
        Get
            Return _InscripcionRegistroMercantil
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("InscripcionRegistroMercantil")
            ' InscripcionRegistroMercantil is text, while FechaInscripcion is a Date?. The two are
            ' set by separate assignments, and neither fills the other.
            _InscripcionRegistroMercantil = StructuralObject.SetValidValue(value, True, "InscripcionRegistroMercantil")
            ReportPropertyChanged("InscripcionRegistroMercantil")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaInscripcion() As Date?
        Get
            Return _FechaInscripcion
        End Get
        Set(ByVal value As Date?)
            ReportPropertyChanging("FechaInscripcion")
            _FechaInscripcion = StructuralObject.SetValidValue(value, "FechaInscripcion")
            ReportPropertyChanged("FechaInscripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CapitalSocial() As Double?
        Get
            Return _CapitalSocial
        End Get
        Set(ByVal value As Double?)
            ReportPropertyChanging("CapitalSocial")
            ' Double stores the amount as binary floating point, so decimal cents are not exact.
            ' For example, 0.1 + 0.2 gives 0.30000000000000004. Nothing stays distinct from 0.
            _CapitalSocial = StructuralObject.SetValidValue(value, "CapitalSocial")
            ReportPropertyChanged("CapitalSocial")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCiaSeguro() As Integer?
        Get
            Return _idCiaSeguro
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idCiaSeguro")
            ' idCiaSeguro is a plain number. Nothing in this class looks up any entity by this
            ' value, and Nothing is accepted.
            _idCiaSeguro = StructuralObject.SetValidValue(value, "idCiaSeguro")
            ReportPropertyChanged("idCiaSeguro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroPoliza() As String
        Get
            Return _NumeroPoliza
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroPoliza")
            ' NumeroPoliza and the two validity dates are independent of idCiaSeguro. Clearing
            ' idCiaSeguro leaves the policy number and dates as they were.
            _NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
            ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaInicioVigencia() As Date?
        Get
            Return _FechaInicioVigencia
        End Get
        Set(ByVal value As Date?)
            ReportPropertyChanging("FechaInicioVigencia")
            ' FechaInicioVigencia stores any Date? it is given, including a date after
            ' FechaFinVigencia.
            _FechaInicioVigencia = StructuralObject.SetValidValue(value, "FechaInicioVigencia")
            ReportPropertyChanged("FechaInicioVigencia")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaFinVigencia() As Date?
        Get
            Return _FechaFinVigencia
        End Get
        Set(ByVal value As Date?)
            ReportPropertyChanging("FechaFinVigencia")
            ' As with FechaFinConstitucion, nothing checks this date against FechaInicioVigencia.
            _FechaFinVigencia = StructuralObject.SetValidValue(value, "FechaFinVigencia")
            ReportPropertyChanged("FechaFinVigencia")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property IBANCuota() As String
        Get
            Return _IBANCuota
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBANCuota")
            ' IBANCuota is stored as received. Spaces, letter case and the check digits are
            ' neither normalized nor checked, so two spellings of the same account compare as
            ' different strings.
            _IBANCuota = StructuralObject.SetValidValue(value, True, "IBANCuota")
            ReportPropertyChanged("IBANCuota")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property IBANOtro() As String
        Get
            Return _IBANOtro
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBANOtro")
            ' IBANOtro is separate from IBANCuota. Assigning one does not change the other, and
            ' both may hold the same text.
            _IBANOtro = StructuralObject.SetValidValue(value, True, "IBANOtro")
            ReportPropertyChanged("IBANOtro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            ' Observaciones accepts any text. An empty string stays distinct from Nothing, because
            ' the nullable string overload keeps it.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ImporteDeuda() As Double?
        Get
            Return _ImporteDeuda
        End Get
        Set(ByVal value As Double?)
            ReportPropertyChanging("ImporteDeuda")
            ' Nothing means no amount recorded and 0 means a recorded zero debt. Code reading this
            ' property has to tell the two apart. The same binary floating point rounding as
            ' CapitalSocial applies.
            _ImporteDeuda = StructuralObject.SetValidValue(value, "ImporteDeuda")
            ReportPropertyChanged("ImporteDeuda")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property libre1() As Date?
        Get
            Return _libre1
        End Get
        Set(ByVal value As Date?)
            ReportPropertyChanging("libre1")
            ' libre1 accepts Nothing or any date, following the same pattern as the other Date?
            ' properties.
            _libre1 = StructuralObject.SetValidValue(value, "libre1")
            ReportPropertyChanged("libre1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDomicilio1() As Integer?
        Get
            Return _idTipoDomicilio1
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoDomicilio1")
            ' idTipoDomicilio1 opens slot 1. The ten properties from here to idTipoDireccion1 make
            ' up the slot, and slots 2 to 4 repeat them in the same order with their own digit.
            _idTipoDomicilio1 = StructuralObject.SetValidValue(value, "idTipoDomicilio1")
            ReportPropertyChanged("idTipoDomicilio1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Domicilio1() As String
        Get
            Return _Domicilio1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Domicilio1")
            ' No method here resets a whole slot. Clearing slot 1 takes ten assignments of
            ' Nothing, one per property, and each raises its own pair of events.
            _Domicilio1 = StructuralObject.SetValidValue(value, True, "Domicilio1")
            ReportPropertyChanged("Domicilio1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoPostal1() As String
        Get
            Return _CodigoPostal1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostal1")
            _CodigoPostal1 = StructuralObject.SetValidValue(value, True, "CodigoPostal1")
            ReportPropertyChanged("CodigoPostal1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Provincia1() As String
        Get
            Return _Provincia1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Provincia1")
            _Provincia1 = StructuralObject.SetValidValue(value, True, "Provincia1")
            ReportPropertyChanged("Provincia1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Poblacion1() As String
        Get
            Return _Poblacion1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Poblacion1")
            _Poblacion1 = StructuralObject.SetValidValue(value, True, "Poblacion1")
            ReportPropertyChanged("Poblacion1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nacion1() As String
        Get
            Return _Nacion1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nacion1")
            _Nacion1 = StructuralObject.SetValidValue(value, True, "Nacion1")
            ReportPropertyChanged("Nacion1")
        End Set
    End Property

    ''' <summary>
    ''' The first digit is the phone number and the second is the slot. Telefono11 is the first
    ''' phone of slot 1, Telefono21 the second phone of slot 1, and Telefono12 the first phone of
    ''' slot 2.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono11() As String
        Get
            Return _Telefono11
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono11")
            _Telefono11 = StructuralObject.SetValidValue(value, True, "Telefono11")
            ReportPropertyChanged("Telefono11")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono21() As String
        Get
            Return _Telefono21
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono21")
            _Telefono21 = StructuralObject.SetValidValue(value, True, "Telefono21")
            ReportPropertyChanged("Telefono21")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Email1() As String
        Get
            Return _Email1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Email1")
            ' Email1 is independent of the unnumbered Email. Copying an address from one slot to
            ' another has to be done by the caller.
            _Email1 = StructuralObject.SetValidValue(value, True, "Email1")
            ReportPropertyChanged("Email1")
        End Set
    End Property

    ''' <summary>
    ''' Only the numbered slots have idTipoDireccion alongside idTipoDomicilio. The unnumbered slot
    ''' has idTipoDomicilio only.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDireccion1() As Integer?
        Get
            Return _idTipoDireccion1
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoDireccion1")
            ' idTipoDireccion1 and idTipoDomicilio1 are two separate numbers. Neither setter
            ' derives one from the other, and either may be Nothing while the other holds a value.
            _idTipoDireccion1 = StructuralObject.SetValidValue(value, "idTipoDireccion1")
            ReportPropertyChanged("idTipoDireccion1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDomicilio2() As Integer?
        Get
            Return _idTipoDomicilio2
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoDomicilio2")
            ' Slot 2 starts here with the same ten properties as slot 1. Telefono12 and Telefono22
            ' below are its first and second phones.
            _idTipoDomicilio2 = StructuralObject.SetValidValue(value, "idTipoDomicilio2")
            ReportPropertyChanged("idTipoDomicilio2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Domicilio2() As String
        Get
            Return _Domicilio2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Domicilio2")
            _Domicilio2 = StructuralObject.SetValidValue(value, True, "Domicilio2")
            ReportPropertyChanged("Domicilio2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoPostal2() As String
        Get
            Return _CodigoPostal2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostal2")
            _CodigoPostal2 = StructuralObject.SetValidValue(value, True, "CodigoPostal2")
            ReportPropertyChanged("CodigoPostal2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Provincia2() As String
        Get
            Return _Provincia2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Provincia2")
            _Provincia2 = StructuralObject.SetValidValue(value, True, "Provincia2")
            ReportPropertyChanged("Provincia2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Poblacion2() As String
        Get
            Return _Poblacion2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Poblacion2")
            _Poblacion2 = StructuralObject.SetValidValue(value, True, "Poblacion2")
            ReportPropertyChanged("Poblacion2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nacion2() As String
        Get
            Return _Nacion2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nacion2")
            _Nacion2 = StructuralObject.SetValidValue(value, True, "Nacion2")
            ReportPropertyChanged("Nacion2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono12() As String
        Get
            Return _Telefono12
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono12")
            _Telefono12 = StructuralObject.SetValidValue(value, True, "Telefono12")
            ReportPropertyChanged("Telefono12")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono22() As String
        Get
            Return _Telefono22
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono22")
            _Telefono22 = StructuralObject.SetValidValue(value, True, "Telefono22")
            ReportPropertyChanged("Telefono22")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Email2() As String
        Get
            Return _Email2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Email2")
            _Email2 = StructuralObject.SetValidValue(value, True, "Email2")
            ReportPropertyChanged("Email2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDireccion2() As Integer?
        Get
            Return _idTipoDireccion2
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoDireccion2")
            _idTipoDireccion2 = StructuralObject.SetValidValue(value, "idTipoDireccion2")
            ReportPropertyChanged("idTipoDireccion2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDomicilio3() As Integer?
        Get
            Return _idTipoDomicilio3
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoDomicilio3")
            ' Slot 3 starts here, and its properties end at idTipoDireccion3.
            _idTipoDomicilio3 = StructuralObject.SetValidValue(value, "idTipoDomicilio3")
            ReportPropertyChanged("idTipoDomicilio3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Domicilio3() As String
        Get
            Return _Domicilio3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Domicilio3")
            _Domicilio3 = StructuralObject.SetValidValue(value, True, "Domicilio3")
            ReportPropertyChanged("Domicilio3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoPostal3() As String
        Get
            Return _CodigoPostal3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostal3")
            _CodigoPostal3 = StructuralObject.SetValidValue(value, True, "CodigoPostal3")
            ReportPropertyChanged("CodigoPostal3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Provincia3() As String
        Get
            Return _Provincia3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Provincia3")
            _Provincia3 = StructuralObject.SetValidValue(value, True, "Provincia3")
            ReportPropertyChanged("Provincia3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Poblacion3() As String
        Get
            Return _Poblacion3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Poblacion3")
            _Poblacion3 = StructuralObject.SetValidValue(value, True, "Poblacion3")
            ReportPropertyChanged("Poblacion3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nacion3() As String
        Get
            Return _Nacion3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nacion3")
            _Nacion3 = StructuralObject.SetValidValue(value, True, "Nacion3")
            ReportPropertyChanged("Nacion3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono13() As String
        Get
            Return _Telefono13
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono13")
            _Telefono13 = StructuralObject.SetValidValue(value, True, "Telefono13")
            ReportPropertyChanged("Telefono13")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono23() As String
        Get
            Return _Telefono23
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono23")
            _Telefono23 = StructuralObject.SetValidValue(value, True, "Telefono23")
            ReportPropertyChanged("Telefono23")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Email3() As String
        Get
            Return _Email3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Email3")
            _Email3 = StructuralObject.SetValidValue(value, True, "Email3")
            ReportPropertyChanged("Email3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDireccion3() As Integer?
        Get
            Return _idTipoDireccion3
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoDireccion3")
            _idTipoDireccion3 = StructuralObject.SetValidValue(value, "idTipoDireccion3")
            ReportPropertyChanged("idTipoDireccion3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDomicilio4() As Integer?
        Get
            Return _idTipoDomicilio4
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoDomicilio4")
            ' Slot 4 starts here. It is the last numbered slot, and its properties end at
            ' idTipoDireccion4.
            _idTipoDomicilio4 = StructuralObject.SetValidValue(value, "idTipoDomicilio4")
            ReportPropertyChanged("idTipoDomicilio4")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Domicilio4() As String
        Get
            Return _Domicilio4
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Domicilio4")
            _Domicilio4 = StructuralObject.SetValidValue(value, True, "Domicilio4")
            ReportPropertyChanged("Domicilio4")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoPostal4() As String
        Get
            Return _CodigoPostal4
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostal4")
            _CodigoPostal4 = StructuralObject.SetValidValue(value, True, "CodigoPostal4")
            ReportPropertyChanged("CodigoPostal4")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Provincia4() As String
        Get
            Return _Provincia4
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Provincia4")
            _Provincia4 = StructuralObject.SetValidValue(value, True, "Provincia4")
            ReportPropertyChanged("Provincia4")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Poblacion4() As String
        Get
            Return _Poblacion4
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Poblacion4")
            _Poblacion4 = StructuralObject.SetValidValue(value, True, "Poblacion4")
            ReportPropertyChanged("Poblacion4")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nacion4() As String
        Get
            Return _Nacion4
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nacion4")
            _Nacion4 = StructuralObject.SetValidValue(value, True, "Nacion4")
            ReportPropertyChanged("Nacion4")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono14() As String
        Get
            Return _Telefono14
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono14")
            _Telefono14 = StructuralObject.SetValidValue(value, True, "Telefono14")
            ReportPropertyChanged("Telefono14")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono24() As String
        Get
            Return _Telefono24
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono24")
            _Telefono24 = StructuralObject.SetValidValue(value, True, "Telefono24")
            ReportPropertyChanged("Telefono24")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Email4() As String
        Get
            Return _Email4
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Email4")
            _Email4 = StructuralObject.SetValidValue(value, True, "Email4")
            ReportPropertyChanged("Email4")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDireccion4() As Integer?
        Get
            Return _idTipoDireccion4
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoDireccion4")
            ' idTipoDireccion4 closes slot 4, the last of the numbered slots. The key properties
            ' follow.
            _idTipoDireccion4 = StructuralObject.SetValidValue(value, "idTipoDireccion4")
            ReportPropertyChanged("idTipoDireccion4")
        End Set
    End Property

    ''' <summary>
    ''' A Boolean in the key means the same firm can appear once pending validation and once not, as
    ''' two distinct entities.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property PendienteValidacion() As Boolean
        Get
            ' On a new instance this returns False until True is assigned, so False cannot be told
            ' apart from an explicit False.
            Return _PendienteValidacion
        End Get
        Set(ByVal value As Boolean)
            ' The guard keeps a no-op assignment on a tracked instance from reporting a key
            ' change. A new instance starts False, so assigning False reports nothing.
            If Not (_PendienteValidacion = value) Then
                ReportPropertyChanging("PendienteValidacion")
                ' Worked case on a detached instance: with the field False, assigning True raises
                ' both events and stores True, and assigning True again reports nothing. If the
                ' context refuses the change, the exception comes from the Changing report above
                ' and the field keeps its old value.
                _PendienteValidacion = StructuralObject.SetValidValue(value, "PendienteValidacion")
                ReportPropertyChanged("PendienteValidacion")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ProvinciaResidencia is separate from the Provincia fields of the five address slots. No
    ''' setter keeps them in step.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ProvinciaResidencia() As String
        Get
            Return _ProvinciaResidencia
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ProvinciaResidencia")
            ' Unlike the three key setters around it, this setter has no guard and reports every
            ' assignment, even one that writes the same text again.
            _ProvinciaResidencia = StructuralObject.SetValidValue(value, True, "ProvinciaResidencia")
            ReportPropertyChanged("ProvinciaResidencia")
        End Set
    End Property

    ''' <summary>
    ''' The member list is part of the key. A tracked instance cannot take a different list, so a
    ''' changed list has to come in as a different entity.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property Colegiados() As String
        Get
            ' This getter can return Nothing on an instance built by the factory, because the
            ' field is written only when a value different from Nothing and from an empty string
            ' arrives.
            Return _Colegiados
        End Get
        Set(ByVal value As String)
            ' In Visual Basic, <> on strings treats Nothing and an empty string as equal.
            ' Assigning an empty string while the field is Nothing, or the reverse, skips the
            ' whole body and leaves the field as it was.
            If _Colegiados <> value Then
                ' Worked case: with the field "A", the value "B" passes the guard and is stored,
                ' and "A" is skipped. With the field Nothing, "" is skipped. With the field "A",
                ' Nothing passes the guard and then throws at SetValidValue below.
                ReportPropertyChanging("Colegiados")
                ' False marks the string as not nullable, so a Nothing that gets past the guard
                ' makes SetValidValue throw ConstraintException. Nothing only gets past the guard
                ' when the field already holds a non-empty string.
                _Colegiados = StructuralObject.SetValidValue(value, False, "Colegiados")
                ' This line runs only after the new list was stored. When SetValidValue throws,
                ' both the assignment and this report are skipped, so listeners receive
                ' PropertyChanging without a following PropertyChanged.
                ReportPropertyChanged("Colegiados")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This property follows the same key rules as Colegiados. A different associate list means a
    ''' different entity, not a change to this one.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property OtrosAsociados() As String
        Get
            ' Like Colegiados, this can return Nothing on a new instance, even though the model
            ' declares the property not nullable.
            Return _OtrosAsociados
        End Get
        Set(ByVal value As String)
            ' As in Colegiados, Nothing and an empty string compare equal here, so switching
            ' between them is not recorded.
            If _OtrosAsociados <> value Then
                ' Under the default Option Compare Binary, the guard above compares ordinally.
                ' Changing "abc" to "ABC" therefore counts as a change and, on a tracked instance,
                ' as a change of key.
                ReportPropertyChanging("OtrosAsociados")
                ' Not nullable. Nothing that gets past the guard throws ConstraintException, and
                ' the field keeps its previous value.
                _OtrosAsociados = StructuralObject.SetValidValue(value, False, "OtrosAsociados")
                ' Colegiados and OtrosAsociados are separate key members. A caller that changes
                ' both lists performs two key changes, each with its own Changing and Changed
                ' reports.
                ReportPropertyChanged("OtrosAsociados")
            End If
        End Set
    End Property
End Class

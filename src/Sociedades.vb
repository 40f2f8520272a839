Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Extensiones = tsl5.Extensiones
Imports tsl5
Imports System.Data.Entity.Core.Objects.DataClasses


''' <summary>
''' Entity for a professional firm, tracked by an Entity Framework ObjectContext. It holds a base
''' address plus four numbered address slots (1 to 4) with matching field sets. IsReference on the
''' data contract keeps object identity, so shared or cyclic references through the navigation
''' properties are written once.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Sociedades"), _
 DataContract(IsReference:=True)> _
Public Class Sociedades
    Inherits EntityObject

    ''' <summary>
    ''' Sets only the two non-nullable columns, the key and PendienteValidacion. Every other
    ''' property keeps its default.
    ''' </summary>
    Public Shared Function CreateSociedades(idSociedad As Integer, pendienteValidacion As Boolean) As Sociedades
        ' New runs the parameterless constructor, so the entity starts detached from any context,
        ' and every field holds its type default until the two assignments below.
        Dim nuevaSociedad As Sociedades = New Sociedades()
        ' The parameter and the property share the name idSociedad, so the qualified access
        ' through nuevaSociedad is what reaches the property. With an argument of 0 the setter's
        ' guard finds no difference from the default 0 and raises no notification at all.
        nuevaSociedad.idSociedad = idSociedad
        ' This setter has no equality guard, so it reports a change even for False, which equals
        ' the default. No context is tracking the object yet, so the report does not affect any
        ' saved state.
        nuevaSociedad.PendienteValidacion = pendienteValidacion
        ' The object is returned without being added to a context, so the caller must add or
        ' attach it before a save can include it.
        Return nuevaSociedad
    End Function

#Region "Primitive Properties"

    ''' <summary>
    ''' EntityKeyProperty True makes this the identity Entity Framework uses to tell instances
    ''' apart, so one context cannot track two instances with the same value at once.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property idSociedad() As Integer
        Get
            ' The getter reads only the backing field, so it runs no query and behaves the same
            ' whether or not the entity is attached.
            Return _idSociedad
        End Get
        Set(ByVal value As Integer)
            ' The key reports a change only when the value really differs, so assigning the same
            ' key again is a no-op. Entity Framework rejects an actual key change on an entity it
            ' already tracks.
            If _idSociedad <> value Then
                ' Changing must be reported before the field is written and Changed after, so
                ' change tracking sees the old and new values in order.
                ReportPropertyChanging("idSociedad")
                ' The Integer overload of SetValidValue returns the value unchanged, so there is
                ' no range check on the key: zero or negative values are stored as given.
                _idSociedad = StructuralObject.SetValidValue(value, "idSociedad")
                ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Written only by the setter above, so a new instance holds 0 here until CreateSociedades or a
    ''' caller assigns a key.
    ''' </summary>
    Private _idSociedad As Integer

    ''' <summary>
    ''' NumeroCuotasPendientes matches invoices by this value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property NIF() As String
        Get
            Return _NIF
        End Get
        Set(ByVal value As String)
            ' Unlike the key, these setters report a change on every assignment, even of an equal
            ' value. The True argument lets SetValidValue accept Nothing for this nullable column.
            ReportPropertyChanging("NIF")
            _NIF = StructuralObject.SetValidValue(value, True, "NIF")
            ReportPropertyChanged("NIF")
        End Set
    End Property
    ''' <summary>
    ''' NumeroCuotasPendientes reads this through the NIF property on every access, so assigning a
    ''' new NIF changes which invoices are counted on the next read, even before the firm is saved.
    ''' </summary>
    Private _NIF As String

    ''' <summary>
    ''' Nullable text column; the True flag in the setter lets Nothing through. No computed member
    ''' of this class reads NumeroRegistro, so within this class it affects only persistence and
    ''' serialization.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property NumeroRegistro() As String
        Get
            Return _NumeroRegistro
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroRegistro")
            _NumeroRegistro = StructuralObject.SetValidValue(value, True, "NumeroRegistro")
            ReportPropertyChanged("NumeroRegistro")
        End Set
    End Property
    Private _NumeroRegistro As String

    ''' <summary>
    ''' Follows the same pattern as NumeroRegistro: the setter always reports a change, Nothing is
    ''' accepted, and no derived member of this class depends on the value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property NumeroNoColegio() As String
        Get
            Return _NumeroNoColegio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroNoColegio")
            _NumeroNoColegio = StructuralObject.SetValidValue(value, True, "NumeroNoColegio")
            ReportPropertyChanged("NumeroNoColegio")
        End Set
    End Property
    Private _NumeroNoColegio As String

    ''' <summary>
    ''' A separate nullable column from NumeroNoColegio. This class never compares or combines the
    ''' two, so both, either one or neither may be set.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _NumeroOtroColegio As String

    ''' <summary>
    ''' Holds the scalar side of FK_Sociedades_ColegioResidencia. The setter writes only this field,
    ''' while the linked entity is reached through Enumeraciones1, and this class has no code that
    ''' keeps the two in step.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idColegioResidencia() As Nullable(Of Integer)
        Get
            Return _idColegioResidencia
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idColegioResidencia")
            ' The Nullable(Of Integer) overload takes no nullability flag, because the type itself
            ' can hold Nothing, and it returns the value as given.
            _idColegioResidencia = StructuralObject.SetValidValue(value, "idColegioResidencia")
            ReportPropertyChanged("idColegioResidencia")
        End Set
    End Property
    Private _idColegioResidencia As Nullable(Of Integer)

    ''' <summary>
    ''' This is the firm's own name column. AdministradoresHTML prints RazonSocial from Colegiados
    ''' or Entidades rows instead, so changing this value does not alter that output.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String

    ''' <summary>
    ''' Stored and serialized like the other text columns. No computed member here reads
    ''' Representante, so it has no part in AdministradoresHTML, which builds its list from
    ''' Asociados.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Representante() As String
        Get
            Return _Representante
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Representante")
            _Representante = StructuralObject.SetValidValue(value, True, "Representante")
            ReportPropertyChanged("Representante")
        End Set
    End Property
    Private _Representante As String

    ''' <summary>
    ''' Nullable date, where Nothing means no date is stored. The class never compares
    ''' AltaProvisional with AltaDefinitiva, SolicitudBaja or Baja, so any order among these four
    ''' dates is accepted.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property AltaProvisional() As Nullable(Of Date)
        Get
            Return _AltaProvisional
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("AltaProvisional")
            _AltaProvisional = StructuralObject.SetValidValue(value, "AltaProvisional")
            ReportPropertyChanged("AltaProvisional")
        End Set
    End Property
    Private _AltaProvisional As Nullable(Of Date)

    ''' <summary>
    ''' Independent of AltaProvisional: setting one neither sets nor clears the other.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property AltaDefinitiva() As Nullable(Of Date)
        Get
            Return _AltaDefinitiva
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("AltaDefinitiva")
            _AltaDefinitiva = StructuralObject.SetValidValue(value, "AltaDefinitiva")
            ReportPropertyChanged("AltaDefinitiva")
        End Set
    End Property
    Private _AltaDefinitiva As Nullable(Of Date)

    ''' <summary>
    ''' Each assignment reports a change even when the same date is set again, because only the key
    ''' setter compares the old and new values.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property SolicitudBaja() As Nullable(Of Date)
        Get
            Return _SolicitudBaja
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("SolicitudBaja")
            _SolicitudBaja = StructuralObject.SetValidValue(value, "SolicitudBaja")
            ReportPropertyChanged("SolicitudBaja")
        End Set
    End Property
    Private _SolicitudBaja As Nullable(Of Date)

    ''' <summary>
    ''' Nothing is accepted and stored as a null. No member here derives any state from whether Baja
    ''' has a value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Baja() As Nullable(Of Date)
        Get
            Return _Baja
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("Baja")
            _Baja = StructuralObject.SetValidValue(value, "Baja")
            ReportPropertyChanged("Baja")
        End Set
    End Property
    Private _Baja As Nullable(Of Date)

    ''' <summary>
    ''' First field of the base address group, which runs from here to Email. DireccionPrincipal and
    ''' ObtieneDomicilio fall back to it. Its type is linked through Enumeraciones10.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idTipoDomicilio() As Nullable(Of Integer)
        Get
            Return _idTipoDomicilio
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDomicilio")
            _idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property
    ''' <summary>
    ''' The fallback in ObtieneDomicilio copies this field as it is, Nothing included, so a result
    ''' built from the base address may carry no domicile type.
    ''' </summary>
    Private _idTipoDomicilio As Nullable(Of Integer)

    ''' <summary>
    ''' The base street is used by DireccionPrincipal even when empty, unlike the numbered slots.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Domicilio() As String
        Get
            Return _Domicilio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Domicilio")
            _Domicilio = StructuralObject.SetValidValue(value, True, "Domicilio")
            ReportPropertyChanged("Domicilio")
        End Set
    End Property
    ''' <summary>
    ''' DireccionPrincipal joins this with the &amp; operator, which treats Nothing as an empty
    ''' string. A Nothing street therefore leaves two adjacent spaces between the label and the
    ''' town.
    ''' </summary>
    Private _Domicilio As String

    ''' <summary>
    ''' ObtieneDomicilio copies the postal code, but DireccionPrincipal never includes one, so the
    ''' one-line address shows no postal code for any slot.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As String

    ''' <summary>
    ''' Compared with Poblacion using VB string inequality, which treats Nothing and "" as equal.
    ''' With Poblacion "Alcalá" and Provincia Nothing the two differ, and the line ends in " ()".
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Provincia() As String
        Get
            Return _Provincia
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Provincia")
            _Provincia = StructuralObject.SetValidValue(value, True, "Provincia")
            ReportPropertyChanged("Provincia")
        End Set
    End Property
    Private _Provincia As String

    ''' <summary>
    ''' DireccionPrincipal places this after the street with one space on each side. It is also the
    ''' value the province is tested against before the province is shown.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Poblacion As String

    ''' <summary>
    ''' Neither DireccionPrincipal nor the fallback in ObtieneDomicilio reads this base Nacion, so
    ''' no derived result of this class carries a country.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Nacion As String

    ''' <summary>
    ''' This base phone name is also the text prefix that ObtieneDomicilio extends with a slot
    ''' digit, so "Telefono1" &amp; 2 names Telefono12 and not this property.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Telefono1() As String
        Get
            Return _Telefono1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono1")
            _Telefono1 = StructuralObject.SetValidValue(value, True, "Telefono1")
            ReportPropertyChanged("Telefono1")
        End Set
    End Property
    Private _Telefono1 As String

    ''' <summary>
    ''' Copied into the fallback result of ObtieneDomicilio. The slots use Telefono2 followed by
    ''' their digit instead, such as Telefono24 for slot 4.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Telefono2 As String

    ''' <summary>
    ''' No numbered slot has a fax column, so each firm has exactly one fax value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _FAX As String

    ''' <summary>
    ''' Ends the base address group. The fallback in ObtieneDomicilio copies it directly, while a
    ''' matched slot supplies Email followed by its digit instead.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Email")
            _Email = StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property
    Private _Email As String

    ''' <summary>
    ''' Nullable date with no link in code to FechaFinConstitucion; the class does not check that
    ''' the end date falls after the start.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property FechaConstitucion() As Nullable(Of Date)
        Get
            Return _FechaConstitucion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("FechaConstitucion")
            _FechaConstitucion = StructuralObject.SetValidValue(value, "FechaConstitucion")
            ReportPropertyChanged("FechaConstitucion")
        End Set
    End Property
    Private _FechaConstitucion As Nullable(Of Date)

    ''' <summary>
    ''' Like every non-key scalar here, the setter reports Changing before the write and Changed
    ''' after it, even when the date is unchanged.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property FechaFinConstitucion() As Nullable(Of Date)
        Get
            Return _FechaFinConstitucion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("FechaFinConstitucion")
            _FechaFinConstitucion = StructuralObject.SetValidValue(value, "FechaFinConstitucion")
            ReportPropertyChanged("FechaFinConstitucion")
        End Set
    End Property
    Private _FechaFinConstitucion As Nullable(Of Date)

    ''' <summary>
    ''' The trailing 1 and 2 on the notary, deed and transcription columns are unrelated to address
    ''' slots. ObtieneDomicilio never builds these names, so renaming them does not affect its
    ''' reflection lookups.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property NotarioAutorizante1() As String
        Get
            Return _NotarioAutorizante1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NotarioAutorizante1")
            _NotarioAutorizante1 = StructuralObject.SetValidValue(value, True, "NotarioAutorizante1")
            ReportPropertyChanged("NotarioAutorizante1")
        End Set
    End Property
    Private _NotarioAutorizante1 As String

    ''' <summary>
    ''' A separate nullable column from NotarioAutorizante1; neither one is required when the other
    ''' is set.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _NotarioAutorizante2 As String

    ''' <summary>
    ''' Text column that accepts Nothing. Its pair EscrituraPublica2 is stored independently.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property EscrituraPublica1() As String
        Get
            Return _EscrituraPublica1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("EscrituraPublica1")
            _EscrituraPublica1 = StructuralObject.SetValidValue(value, True, "EscrituraPublica1")
            ReportPropertyChanged("EscrituraPublica1")
        End Set
    End Property
    Private _EscrituraPublica1 As String

    ''' <summary>
    ''' Uses the same unconditional change reporting as the other text setters, so setting an equal
    ''' string still raises both notifications.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _EscrituraPublica2 As String

    ''' <summary>
    ''' The setter does not limit length, so any limit on this text comes from the store.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property TranscripcionDelObjetoSocial1() As String
        Get
            Return _TranscripcionDelObjetoSocial1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("TranscripcionDelObjetoSocial1")
            _TranscripcionDelObjetoSocial1 = StructuralObject.SetValidValue(value, True, "TranscripcionDelObjetoSocial1")
            ReportPropertyChanged("TranscripcionDelObjetoSocial1")
        End Set
    End Property
    Private _TranscripcionDelObjetoSocial1 As String

    ''' <summary>
    ''' Paired by number with TranscripcionDelObjetoSocial1, though no code here reads either one or
    ''' joins them.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _TranscripcionDelObjetoSocial2 As String

    ''' <summary>
    ''' Nullable text column, independent of FechaInscripcion; neither setter checks whether the
    ''' other has a value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property InscripcionRegistroMercantil() As String
        Get
            Return _InscripcionRegistroMercantil
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("InscripcionRegistroMercantil")
            _InscripcionRegistroMercantil = StructuralObject.SetValidValue(value, True, "InscripcionRegistroMercantil")
            ReportPropertyChanged("InscripcionRegistroMercantil")
        End Set
    End Property
    Private _InscripcionRegistroMercantil As String

    ''' <summary>
    ''' Because the type is Nullable(Of Date), assigning Nothing clears the stored date and is not
    ''' rejected.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property FechaInscripcion() As Nullable(Of Date)
        Get
            Return _FechaInscripcion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("FechaInscripcion")
            _FechaInscripcion = StructuralObject.SetValidValue(value, "FechaInscripcion")
            ReportPropertyChanged("FechaInscripcion")
        End Set
    End Property
    Private _FechaInscripcion As Nullable(Of Date)

    ''' <summary>
    ''' The type is Nullable(Of Double), so the amount is held in binary floating point, and Nothing
    ''' means no capital is recorded.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property CapitalSocial() As Nullable(Of Double)
        Get
            Return _CapitalSocial
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("CapitalSocial")
            _CapitalSocial = StructuralObject.SetValidValue(value, "CapitalSocial")
            ReportPropertyChanged("CapitalSocial")
        End Set
    End Property
    Private _CapitalSocial As Nullable(Of Double)

    ''' <summary>
    ''' Scalar side of FK_Sociedades_CIASeguro. Setting it writes only this field, while the
    ''' Enumeraciones property reaches the linked entity through the relationship manager.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idCiaSeguro() As Nullable(Of Integer)
        Get
            Return _idCiaSeguro
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCiaSeguro")
            _idCiaSeguro = StructuralObject.SetValidValue(value, "idCiaSeguro")
            ReportPropertyChanged("idCiaSeguro")
        End Set
    End Property
    Private _idCiaSeguro As Nullable(Of Integer)

    ''' <summary>
    ''' Free text column. Nothing here ties it to idCiaSeguro or checks that it is filled when an
    ''' insurer is set.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property NumeroPoliza() As String
        Get
            Return _NumeroPoliza
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroPoliza")
            _NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
            ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String

    ''' <summary>
    ''' Nullable start date. It is paired with FechaFinVigencia by name only, and there is no
    ''' ordering check between the two.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property FechaInicioVigencia() As Nullable(Of Date)
        Get
            Return _FechaInicioVigencia
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("FechaInicioVigencia")
            _FechaInicioVigencia = StructuralObject.SetValidValue(value, "FechaInicioVigencia")
            ReportPropertyChanged("FechaInicioVigencia")
        End Set
    End Property
    Private _FechaInicioVigencia As Nullable(Of Date)

    ''' <summary>
    ''' Nothing leaves the end of validity empty. No computed member tests this date against the
    ''' current time.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property FechaFinVigencia() As Nullable(Of Date)
        Get
            Return _FechaFinVigencia
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("FechaFinVigencia")
            _FechaFinVigencia = StructuralObject.SetValidValue(value, "FechaFinVigencia")
            ReportPropertyChanged("FechaFinVigencia")
        End Set
    End Property
    Private _FechaFinVigencia As Nullable(Of Date)

    ''' <summary>
    ''' Stored exactly as assigned. The setter only lets Nothing through and does no format or
    ''' check-digit validation.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property IBANCuota() As String
        Get
            Return _IBANCuota
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBANCuota")
            _IBANCuota = StructuralObject.SetValidValue(value, True, "IBANCuota")
            ReportPropertyChanged("IBANCuota")
        End Set
    End Property
    Private _IBANCuota As String

    ''' <summary>
    ''' Kept separate from IBANCuota, and nothing compares the two, so both may hold the same value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property IBANOtro() As String
        Get
            Return _IBANOtro
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBANOtro")
            _IBANOtro = StructuralObject.SetValidValue(value, True, "IBANOtro")
            ReportPropertyChanged("IBANOtro")
        End Set
    End Property
    Private _IBANOtro As String

    ''' <summary>
    ''' Free text. The True flag to SetValidValue means an empty note can be either Nothing or ""
    ''' without error.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    ''' <summary>
    ''' Stored as a plain value. NumeroCuotasPendientes counts invoices afresh on every read and
    ''' never writes this field, so the two can disagree.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property ImporteDeuda() As Nullable(Of Double)
        Get
            Return _ImporteDeuda
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("ImporteDeuda")
            _ImporteDeuda = StructuralObject.SetValidValue(value, "ImporteDeuda")
            ReportPropertyChanged("ImporteDeuda")
        End Set
    End Property
    Private _ImporteDeuda As Nullable(Of Double)

    ''' <summary>
    ''' Nullable date column. No member of this class reads or writes libre1 outside its own
    ''' property.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property libre1() As Nullable(Of Date)
        Get
            Return _libre1
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("libre1")
            _libre1 = StructuralObject.SetValidValue(value, "libre1")
            ReportPropertyChanged("libre1")
        End Set
    End Property
    Private _libre1 As Nullable(Of Date)

    ''' <summary>
    ''' Slot 1 begins here. Slots 1 to 4 repeat the same fields with the slot number as suffix.
    ''' ObtieneDomicilio reads them by constructed name, so the names must keep that pattern.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idTipoDomicilio1() As Nullable(Of Integer)
        Get
            Return _idTipoDomicilio1
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDomicilio1")
            _idTipoDomicilio1 = StructuralObject.SetValidValue(value, "idTipoDomicilio1")
            ReportPropertyChanged("idTipoDomicilio1")
        End Set
    End Property
    ''' <summary>
    ''' ObtieneDomicilio reads this by reflection as "idTipoDomicilio" &amp; 1 when slot 1 matches,
    ''' so the property name is part of that lookup.
    ''' </summary>
    Private _idTipoDomicilio1 As Nullable(Of Integer)

    ''' <summary>
    ''' DireccionPrincipal passes this through NothingAVacio and needs a non-empty result before
    ''' slot 1 qualifies, so a slot with a type but no street falls through to slot 2.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Domicilio1() As String
        Get
            Return _Domicilio1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Domicilio1")
            _Domicilio1 = StructuralObject.SetValidValue(value, True, "Domicilio1")
            ReportPropertyChanged("Domicilio1")
        End Set
    End Property
    Private _Domicilio1 As String

    ''' <summary>
    ''' ObtieneDomicilio copies this for slot 1, looking it up as "CodigoPostal" &amp; 1.
    ''' DireccionPrincipal does not print it.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _CodigoPostal1 As String

    ''' <summary>
    ''' In DireccionPrincipal this is appended in parentheses only when it differs from Poblacion1.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Provincia1 As String

    ''' <summary>
    ''' Follows Domicilio1 after one space. A Nothing town leaves a trailing space, so a differing
    ''' province then reads "D Mayor 5  (Madrid)" with two spaces.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Poblacion1 As String

    ''' <summary>
    ''' DireccionPrincipal leaves out the country as well, so Nacion1 appears in no derived value of
    ''' this class.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Nacion1 As String

    ''' <summary>
    ''' Phone 1 of slot 1: "Telefono1" followed by the slot number.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Telefono11() As String
        Get
            ' The getter reads only the field. The name is reached by reflection when slot 1 wins
            ' in ObtieneDomicilio, so it must not be renamed on its own.
            Return _Telefono11
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono11")
            _Telefono11 = StructuralObject.SetValidValue(value, True, "Telefono11")
            ReportPropertyChanged("Telefono11")
        End Set
    End Property
    Private _Telefono11 As String

    ''' <summary>
    ''' Phone 2 of slot 1: "Telefono2" followed by the slot number.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Telefono21 As String

    ''' <summary>
    ''' ObtieneDomicilio reaches this as "Email" &amp; 1. The base Email is used instead only when
    ''' no slot matches.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Email1() As String
        Get
            Return _Email1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Email1")
            _Email1 = StructuralObject.SetValidValue(value, True, "Email1")
            ReportPropertyChanged("Email1")
        End Set
    End Property
    Private _Email1 As String

    ''' <summary>
    ''' DireccionPrincipal and ObtieneDomicilio both test this value to choose slot 1. Nothing makes
    ''' both of them ignore the slot.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idTipoDireccion1() As Nullable(Of Integer)
        Get
            Return _idTipoDireccion1
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDireccion1")
            _idTipoDireccion1 = StructuralObject.SetValidValue(value, "idTipoDireccion1")
            ReportPropertyChanged("idTipoDireccion1")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the slot 1 selector, which both address members test. A Nothing value here
    ''' disqualifies slot 1 in each of them.
    ''' </summary>
    Private _idTipoDireccion1 As Nullable(Of Integer)

    ''' <summary>
    ''' Slot 2 starts here. The same fields repeat with suffix 2, and ObtieneDomicilio reads them on
    ''' the second pass of its loop.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idTipoDomicilio2() As Nullable(Of Integer)
        Get
            Return _idTipoDomicilio2
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDomicilio2")
            _idTipoDomicilio2 = StructuralObject.SetValidValue(value, "idTipoDomicilio2")
            ReportPropertyChanged("idTipoDomicilio2")
        End Set
    End Property
    Private _idTipoDomicilio2 As Nullable(Of Integer)

    ''' <summary>
    ''' DireccionPrincipal tests this only after slot 1 fails, so a valid street here is ignored
    ''' when slot 1 already qualifies.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Domicilio2 As String

    ''' <summary>
    ''' Copied only when slot 2 wins in ObtieneDomicilio, through the name "CodigoPostal" &amp; 2.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _CodigoPostal2 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Provincia2 As String

    ''' <summary>
    ''' Compared with Provincia2 to decide whether the province is added in parentheses after the
    ''' town.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Poblacion2 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Nacion2 As String

    ''' <summary>
    ''' Phone 1 of slot 2, reached as "Telefono1" &amp; 2; the 12 is phone 1 plus slot 2, not a
    ''' twelfth phone.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Telefono12 As String

    ''' <summary>
    ''' Phone 2 of slot 2, built as "Telefono2" &amp; 2 in ObtieneDomicilio.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Telefono22 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Email2 As String

    ''' <summary>
    ''' Selects slot 2 in the same way. Its description is reached through Enumeraciones7.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idTipoDireccion2() As Nullable(Of Integer)
        Get
            Return _idTipoDireccion2
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDireccion2")
            _idTipoDireccion2 = StructuralObject.SetValidValue(value, "idTipoDireccion2")
            ReportPropertyChanged("idTipoDireccion2")
        End Set
    End Property
    Private _idTipoDireccion2 As Nullable(Of Integer)

    ''' <summary>
    ''' Slot 3 starts here. ObtieneDomicilio reads it on the third pass, only when neither slot 1
    ''' nor slot 2 carries the requested type.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idTipoDomicilio3() As Nullable(Of Integer)
        Get
            Return _idTipoDomicilio3
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDomicilio3")
            _idTipoDomicilio3 = StructuralObject.SetValidValue(value, "idTipoDomicilio3")
            ReportPropertyChanged("idTipoDomicilio3")
        End Set
    End Property
    Private _idTipoDomicilio3 As Nullable(Of Integer)

    ''' <summary>
    ''' In DireccionPrincipal, slot 3 qualifies only when this is non-empty after NothingAVacio and
    ''' idTipoDireccion3 is one of the three listed types.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Domicilio3 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _CodigoPostal3 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Provincia3 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Poblacion3 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Nacion3 As String

    ''' <summary>
    ''' Phone 1 of slot 3, reached as "Telefono1" &amp; 3.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Telefono13 As String

    ''' <summary>
    ''' Phone 2 of slot 3; the name keeps the phone digit first and the slot digit last.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Telefono23 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Email3 As String

    ''' <summary>
    ''' Selects slot 3 in the same way. Its description is reached through Enumeraciones8.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idTipoDireccion3() As Nullable(Of Integer)
        Get
            Return _idTipoDireccion3
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDireccion3")
            _idTipoDireccion3 = StructuralObject.SetValidValue(value, "idTipoDireccion3")
            ReportPropertyChanged("idTipoDireccion3")
        End Set
    End Property
    Private _idTipoDireccion3 As Nullable(Of Integer)

    ''' <summary>
    ''' Slot 4, the last one, starts here. If it does not match either, ObtieneDomicilio falls back
    ''' to the base address.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idTipoDomicilio4() As Nullable(Of Integer)
        Get
            Return _idTipoDomicilio4
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDomicilio4")
            _idTipoDomicilio4 = StructuralObject.SetValidValue(value, "idTipoDomicilio4")
            ReportPropertyChanged("idTipoDomicilio4")
        End Set
    End Property
    Private _idTipoDomicilio4 As Nullable(Of Integer)

    ''' <summary>
    ''' If slot 4 also has an empty street or an unlisted type, DireccionPrincipal uses the base
    ''' address.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Domicilio4 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _CodigoPostal4 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Provincia4 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Poblacion4 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Nacion4 As String

    ''' <summary>
    ''' Phone 1 of slot 4, reached as "Telefono1" &amp; 4.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Telefono14 As String

    ''' <summary>
    ''' Phone 2 of slot 4, reached as "Telefono2" &amp; 4.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Telefono24 As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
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
    Private _Email4 As String

    ''' <summary>
    ''' Selects slot 4 in the same way. Its description is reached through Enumeraciones9.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idTipoDireccion4() As Nullable(Of Integer)
        Get
            Return _idTipoDireccion4
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDireccion4")
            _idTipoDireccion4 = StructuralObject.SetValidValue(value, "idTipoDireccion4")
            ReportPropertyChanged("idTipoDireccion4")
        End Set
    End Property
    ''' <summary>
    ''' Read by reflection as "idTipoDireccion" &amp; 4 on the last pass of ObtieneDomicilio's loop.
    ''' </summary>
    Private _idTipoDireccion4 As Nullable(Of Integer)

    ''' <summary>
    ''' This column is non-nullable, so the factory requires a value for it. A firm built with New
    ''' starts at False.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property PendienteValidacion() As Boolean
        Get
            Return _PendienteValidacion
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PendienteValidacion")
            ' The Boolean overload returns the value unchanged. The type cannot hold Nothing, so
            ' this non-nullable column has nothing to reject.
            _PendienteValidacion = StructuralObject.SetValidValue(value, "PendienteValidacion")
            ReportPropertyChanged("PendienteValidacion")
        End Set
    End Property
    Private _PendienteValidacion As Boolean

    ''' <summary>
    ''' Separate from Provincia and the numbered provinces. Neither DireccionPrincipal nor
    ''' ObtieneDomicilio reads it.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property ProvinciaResidencia() As String
        Get
            Return _ProvinciaResidencia
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ProvinciaResidencia")
            _ProvinciaResidencia = StructuralObject.SetValidValue(value, True, "ProvinciaResidencia")
            ReportPropertyChanged("ProvinciaResidencia")
        End Set
    End Property
    Private _ProvinciaResidencia As String

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' Like every navigation property here, it is skipped by XML and SOAP serialization but
    ''' included in data-contract serialization.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_ArqInter_Sociedades", "ArqInter")> _
    Public Property ArqInter() As EntityCollection(Of ArqInter)
        Get
            ' The relationship name and role passed here must name a relationship in the model, or
            ' the relationship manager fails when the property is read.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ArqInter)("BRISATRAModel.FK_ArqInter_Sociedades", "ArqInter")
        End Get
        Set(value As EntityCollection(Of ArqInter))
            ' A Nothing value is ignored, so the relationship manager keeps its own collection.
            If (Not value Is Nothing) Then
                ' A DataMember property needs a setter for data-contract deserialization. Other
                ' changes go through Add and Remove on the collection the getter returns.
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ArqInter)("BRISATRAModel.FK_ArqInter_Sociedades", "ArqInter", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' These are the rows AdministradoresHTML reads.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Asociados_Sociedades", "Asociados")> _
    Public Property Asociados() As EntityCollection(Of Asociados)
        Get
            ' AdministradoresHTML enumerates this collection on each read, so the rows it holds at
            ' that moment decide the output.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_Sociedades", "Asociados")
        End Get
        Set(value As EntityCollection(Of Asociados))
            ' Nothing is ignored here as in ArqInter, so assigning Nothing cannot detach the
            ' associated rows.
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Asociados)("BRISATRAModel.FK_Asociados_Sociedades", "Asociados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end of FK_avisossociedades_sociedades. The call below repeats the relationship
    ''' name with the same lower-case spelling as the attribute.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_avisossociedades_sociedades", "avisossociedades")> _
    Public Property avisossociedades() As EntityCollection(Of avisossociedades)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avisossociedades)("BRISATRAModel.FK_avisossociedades_sociedades", "avisossociedades")
        End Get
        Set(value As EntityCollection(Of avisossociedades))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avisossociedades)("BRISATRAModel.FK_avisossociedades_sociedades", "avisossociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference for FK_Sociedades_CIASeguro, paired with idCiaSeguro. Setting Value to Nothing
    ''' removes the relationship, and there is no Nothing guard here, unlike the collection setters.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Sociedades_CIASeguro", "Enumeraciones")> _
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Value yields the linked entity, or Nothing when none is linked or it has not been
            ' loaded, so callers must test it before reading its members.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_CIASeguro", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_CIASeguro", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from designers through Browsable False. The setter ignores Nothing.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            ' Returns the EntityReference itself, whose Load and IsLoaded let callers fetch the
            ' linked row explicitly when Value is Nothing.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_CIASeguro", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                ' InitializeRelatedReference installs the given reference object for this
                ' relationship end, and the guard keeps the existing one when Nothing is passed.
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_CIASeguro", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference for FK_Sociedades_ColegioResidencia, paired with idColegioResidencia.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Sociedades_ColegioResidencia", "Enumeraciones")> _
    Public Property Enumeraciones1() As Enumeraciones
        Get
            ' Reads the linked entity through FK_Sociedades_ColegioResidencia, and gives Nothing
            ' when no row is linked.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_ColegioResidencia", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_ColegioResidencia", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike Enumeraciones1, this property carries no XmlIgnore or SoapIgnore, only Browsable
    ''' False and DataMember.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Enumeraciones1Reference() As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_ColegioResidencia", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_ColegioResidencia", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Enumeraciones2 to Enumeraciones5 are the references for TipoDomicilio1 to TipoDomicilio4
    ''' (E03 to E06), paired with idTipoDomicilio1 to idTipoDomicilio4.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Sociedades_E03_TipoDomicilio1", "Enumeraciones")> _
    Public Property Enumeraciones2() As Enumeraciones
        Get
            ' Enumeraciones2 reads through the E03 relationship for slot 1, so the property number
            ' runs one ahead of the slot number. Only these strings fix that offset.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E03_TipoDomicilio1", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E03_TipoDomicilio1", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Same shape as the other Reference properties: the getter returns GetRelatedReference, and
    ''' the setter writes only when the value is not Nothing.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Enumeraciones2Reference() As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E03_TipoDomicilio1", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E03_TipoDomicilio1", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Sociedades_E04_TipoDomicilio2", "Enumeraciones")> _
    Public Property Enumeraciones3() As Enumeraciones
        Get
            ' Enumeraciones3 resolves through E04, the relationship for the domicile type of slot
            ' 2.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E04_TipoDomicilio2", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E04_TipoDomicilio2", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Enumeraciones3Reference() As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E04_TipoDomicilio2", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E04_TipoDomicilio2", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Sociedades_E05_TipoDomicilio3", "Enumeraciones")> _
    Public Property Enumeraciones4() As Enumeraciones
        Get
            ' Enumeraciones4 resolves through E05 for slot 3. ObtieneDomicilio copies
            ' idTipoDomicilio3 but never reads this entity.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E05_TipoDomicilio3", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E05_TipoDomicilio3", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Enumeraciones4Reference() As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E05_TipoDomicilio3", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E05_TipoDomicilio3", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Sociedades_E06_TipoDomicilio4", "Enumeraciones")> _
    Public Property Enumeraciones5() As Enumeraciones
        Get
            ' Enumeraciones5 resolves through E06 for slot 4. No member of this class reads
            ' Enumeraciones2 to Enumeraciones5, so they serve only as navigation.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E06_TipoDomicilio4", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E06_TipoDomicilio4", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Enumeraciones5Reference() As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E06_TipoDomicilio4", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E06_TipoDomicilio4", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Enumeraciones6 to Enumeraciones9 are the references for TipoDireccion1 to TipoDireccion4
    ''' (E12 to E15). DireccionPrincipal reads their Descripcion, so the numbering must stay aligned
    ''' with the slots.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Sociedades_E12_TipoDireccion1", "Enumeraciones")> _
    Public Property Enumeraciones6() As Enumeraciones
        Get
            ' Value is read again on every call, so a changed Descripcion on the linked entity
            ' shows up in the next DireccionPrincipal result.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E12_TipoDireccion1", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E12_TipoDireccion1", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Enumeraciones6Reference() As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E12_TipoDireccion1", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E12_TipoDireccion1", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Sociedades_E13_TipoDireccion2", "Enumeraciones")> _
    Public Property Enumeraciones7() As Enumeraciones
        Get
            ' Label source for slot 2 in DireccionPrincipal, through E13.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E13_TipoDireccion2", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E13_TipoDireccion2", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Enumeraciones7Reference() As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E13_TipoDireccion2", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E13_TipoDireccion2", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Sociedades_E14_TipoDireccion3", "Enumeraciones")> _
    Public Property Enumeraciones8() As Enumeraciones
        Get
            ' Label source for slot 3 in DireccionPrincipal, through E14.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E14_TipoDireccion3", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E14_TipoDireccion3", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Enumeraciones8Reference() As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E14_TipoDireccion3", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E14_TipoDireccion3", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Sociedades_E15_TipoDireccion4", "Enumeraciones")> _
    Public Property Enumeraciones9() As Enumeraciones
        Get
            ' Label source for slot 4 in DireccionPrincipal, through E15; it is read only when
            ' slots 1 to 3 have all failed.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E15_TipoDireccion4", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E15_TipoDireccion4", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Enumeraciones9Reference() As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E15_TipoDireccion4", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_E15_TipoDireccion4", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference for the base address type, paired with idTipoDomicilio. It supplies the fallback
    ''' label in DireccionPrincipal.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Sociedades_TipoDomicilio", "Enumeraciones")> _
    Public Property Enumeraciones10() As Enumeraciones
        Get
            ' Read only in the last branch of DireccionPrincipal, so a firm whose four slots all
            ' fail needs this link to produce a main address.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_TipoDomicilio", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_TipoDomicilio", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Enumeraciones10Reference() As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_TipoDomicilio", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Sociedades_TipoDomicilio", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection for FK_OtrosProfesionalesAsociados_Sociedades. The setter ignores Nothing.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_OtrosProfesionalesAsociados_Sociedades", "otrosprofesionalesasociados")> _
    Public Property otrosprofesionalesasociados() As EntityCollection(Of otrosprofesionalesasociados)
        Get
            ' Collection end of FK_OtrosProfesionalesAsociados_Sociedades. Its role name is lower
            ' case, the same as the property name.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of otrosprofesionalesasociados)("BRISATRAModel.FK_OtrosProfesionalesAsociados_Sociedades", "otrosprofesionalesasociados")
        End Get
        Set(value As EntityCollection(Of otrosprofesionalesasociados))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of otrosprofesionalesasociados)("BRISATRAModel.FK_OtrosProfesionalesAsociados_Sociedades", "otrosprofesionalesasociados", value)
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Counts issued invoices for this firm that have no payment date and whose series has Tipo 1.
    ''' </summary>
    Public ReadOnly Property NumeroCuotasPendientes As Integer
        Get
            Try
                ' The query runs against whatever context ObtieneContexto returns for this entity,
                ' so the count comes from the store through that context.
                Dim db As BRISATRAEntities = Extensiones.ObtieneContexto(Me)
                ' Only Count is taken from this list, so the loaded rows are dropped as soon as
                ' the getter returns.
                Dim lst As List(Of facturasemitidas)
                ' Invoices are matched by NIF, not by idSociedad. The count therefore follows
                ' whatever NIF holds now and includes every invoice carrying that NIF. All
                ' matching rows are loaded into a list before counting, and the query runs again
                ' on every read.
                lst = (From X In db.facturasemitidas Where X.NIF = Me.NIF And X.FechaPago.HasValue = False And X.seriesfacturas.Tipo = seriesfacturas.TipoFacturaEnum.CUOTAS_COLEGIALES ).ToList
                ' With three unpaid invoices carrying this NIF in a CUOTAS_COLEGIALES series, the
                ' list has three rows and the property returns 3. A paid invoice, or one in
                ' another series type, adds nothing.
                Return lst.Count
            Catch ex As Exception
                ' Any exception raised while getting the context or running the query yields 0, so
                ' 0 means either no pending invoices or a failure.
                Return 0
            End Try

        End Get
    End Property

    ''' <summary>
    ''' Returns an HTML fragment with one paragraph per associated row whose position code is
    ''' CARG.AD, CARG.ADU, CARG.ADM or CARG.ADS. Paragraphs follow the order in which Asociados
    ''' yields the rows. No type is declared, so the property is typed Object even though it always
    ''' returns a String.
    ''' </summary>
    Public ReadOnly Property AdministradoresHTML
        Get
            ' Starts empty, so a firm with no matching administrators gets an empty string.
            Dim RS As String = ""
            ' Each row's Enumeraciones, Colegiados and Entidades are read through that row's own
            ' navigation properties, one row at a time.
            For Each Administrador In Asociados
                ' Rows without a position enumeration are skipped rather than read.
                If Administrador.Enumeraciones IsNot Nothing Then
                    ' Select Case compares the code by string equality under the file's Option
                    ' Compare setting, so a code in a different letter case matches only under
                    ' text comparison.
                    Select Case Administrador.Enumeraciones.Codigo

                        ' Any other code, Nothing included, matches no Case and adds nothing to
                        ' the result.
                        Case "CARG.AD", "CARG.ADU", "CARG.ADM", "CARG.ADS"

                            ' A linked Colegiados row takes precedence. Otherwise the name comes
                            ' from Entidades, which must then be set or the next line throws.
                            If Administrador.Colegiados IsNot Nothing Then
                                ' RazonSocial is HTML-encoded before it is placed between the tags.
                                RS &= "<p>" & System.Net.WebUtility.HtmlEncode(Administrador.Colegiados.RazonSocial) & "</p>"
                            Else
                                ' HtmlEncode escapes markup, so the name "A & B" becomes "<p>A
                                ' &amp; B</p>". A Nothing name concatenates as empty and gives
                                ' "<p></p>".
                                RS &= "<p>" & System.Net.WebUtility.HtmlEncode(Administrador.Entidades.RazonSocial) & "</p>"
                            End If


                    End Select
                End If
            Next
            ' The paragraphs are joined with no separator, so administrators named A and B give
            ' "<p>A</p><p>B</p>".
            Return RS
        End Get
    End Property

    ''' <summary>
    ''' Builds a one-line main address. Slots 1 to 4 are tried in order, and a slot is used only if
    ''' its idTipoDireccion is one of the three codes looked up below and its Domicilio is not empty
    ''' after NothingAVacio. If no slot qualifies, the unnumbered base address is used. Every read
    ''' runs three queries against the context.
    ''' </summary>
    Public ReadOnly Property DireccionPrincipal As String
        Get
            ' Unlike NumeroCuotasPendientes there is no Try here, so a failure getting the context
            ' or running a query reaches the caller.
            Dim db As BRISATRAEntities = Extensiones.ObtieneContexto(Me)
            ' First throws if a code is absent from Enumeraciones, so the property cannot be read
            ' unless all three rows exist. The same holds for the next two lookups.
            Dim idTDEST1 As Integer = (From x In db.Enumeraciones Where x.Codigo = "TDCO.EST1").First.idEnumeracion
            Dim idTDEST2 As Integer = (From x In db.Enumeraciones Where x.Codigo = "TDCO.EST2").First.idEnumeracion
            ' The three ids form the set of qualifying address types. A slot typed with any other
            ' enumeration is passed over even when its street is filled.
            Dim idTDESTCOR As Integer = (From x In db.Enumeraciones Where x.Codigo = "TDCO.ESTCOR").First.idEnumeracion

            ' Every branch below assigns RS, so this initial text is never what the property
            ' returns.
            Dim RS As String = "No consta"
            ' HasValue is tested first with AndAlso, so the nullable comparisons that follow only
            ' run on a value and cannot yield Nothing. The three comparisons use Or, so all of
            ' them are evaluated.
            If idTipoDireccion1.HasValue AndAlso Extensiones.NothingAVacio(Me.Domicilio1) <> "" AndAlso (idTipoDireccion1 = idTDEST1 Or idTipoDireccion1 = idTDEST2 Or idTipoDireccion1 = idTDESTCOR) Then
                ' The label comes from Enumeraciones6, the reference for
                ' FK_Sociedades_E12_TipoDireccion1. That reference must resolve to an entity or
                ' this line throws. With description D, Domicilio1 "Mayor 5", Poblacion1 "Alcalá"
                ' and Provincia1 "Madrid", the result is "D Mayor 5 Alcalá (Madrid)".
                RS = Enumeraciones6.Descripcion & " " & Domicilio1 & " " & Poblacion1
                ' The province is appended in parentheses only when it differs from the town. With
                ' town and province both "Madrid", the line ends in a single "Madrid".
                If Poblacion1 <> Provincia1 Then
                    ' With Poblacion1 "Alcalá" and Provincia1 Nothing the two differ, and the line
                    ' ends in " ()".
                    RS = RS & " (" & Provincia1 & ")"
                End If
            Else
                ' Evaluated only when slot 1 failed one of its tests, so a qualifying slot 2 is
                ' used only if slot 1 does not qualify.
                If idTipoDireccion2.HasValue AndAlso Extensiones.NothingAVacio(Me.Domicilio2) <> "" AndAlso (idTipoDireccion2 = idTDEST1 Or idTipoDireccion2 = idTDEST2 Or idTipoDireccion2 = idTDESTCOR) Then
                    ' Slot 2 follows the same rule, labelled through Enumeraciones7
                    ' (FK_Sociedades_E13_TipoDireccion2).
                    RS = Enumeraciones7.Descripcion & " " & Domicilio2 & " " & Poblacion2
                    ' The same province rule as slot 1, tested on Poblacion2 and Provincia2.
                    If Poblacion2 <> Provincia2 Then
                        RS = RS & " (" & Provincia2 & ")"
                    End If
                Else
                    ' Slot 3 is tried only after slots 1 and 2 have both failed.
                    If idTipoDireccion3.HasValue AndAlso Extensiones.NothingAVacio(Me.Domicilio3) <> "" AndAlso (idTipoDireccion3 = idTDEST1 Or idTipoDireccion3 = idTDEST2 Or idTipoDireccion3 = idTDESTCOR) Then
                        ' Slot 3 follows the same rule, labelled through Enumeraciones8
                        ' (FK_Sociedades_E14_TipoDireccion3).
                        RS = Enumeraciones8.Descripcion & " " & Domicilio3 & " " & Poblacion3
                        If Poblacion3 <> Provincia3 Then
                            RS = RS & " (" & Provincia3 & ")"
                        End If
                    Else
                        ' Slot 4 is the last typed slot. If it fails too, the base address below
                        ' is used without any type or street test.
                        If idTipoDireccion4.HasValue AndAlso Extensiones.NothingAVacio(Me.Domicilio4) <> "" AndAlso (idTipoDireccion4 = idTDEST1 Or idTipoDireccion4 = idTDEST2 Or idTipoDireccion4 = idTDESTCOR) Then
                            ' Slot 4 follows the same rule, labelled through Enumeraciones9
                            ' (FK_Sociedades_E15_TipoDireccion4).
                            RS = Enumeraciones9.Descripcion & " " & Domicilio4 & " " & Poblacion4
                            If Poblacion4 <> Provincia4 Then
                                RS = RS & " (" & Provincia4 & ")"
                            End If
                        Else
                            ' The base address is reached when no slot qualifies. It is labelled
                            ' through Enumeraciones10 (FK_Sociedades_TipoDomicilio), which must
                            ' resolve or this line throws. It is used even when Domicilio is
                            ' empty, and the result then still holds the label and the town.
                            RS = Enumeraciones10.Descripcion & " " & Domicilio & " " & Poblacion
                            ' The base address follows the same town-versus-province rule, so
                            ' Poblacion "Toledo" and Provincia "Toledo" add no parentheses.
                            If Poblacion <> Provincia Then
                                RS = RS & " (" & Provincia & ")"
                            End If
                        End If
                    End If
                End If
            End If

            ' The result is never Nothing, because & always yields a String even when its parts
            ' are Nothing.
            Return RS

        End Get
    End Property

    ''' <summary>
    ''' Returns the address of the requested type as a new DatosDomicilio. It copies the domicile
    ''' type id, street, postal code, province, town, both phones and email. Nacion is not copied
    ''' from any slot, and FAX is not copied from the base address.
    ''' </summary>
    Public Function ObtieneDomicilio(Tipo As String) As DatosDomicilio

        ' Nothing here marks "no slot found yet" for the fallback check below.
        Dim RS As DatosDomicilio = Nothing

        ' The requested type is matched by code: a Tipo of "EST1" looks up "TDCO.EST1" in
        ' ListadoTiposDireccion. An unknown code leaves RS as Nothing, which skips the loop and
        ' goes straight to the base address below.
        Dim tiporelacion As Enumeraciones = Enumeraciones.ListadoTiposDireccion.FirstOrDefault(Function(x) x.Codigo = "TDCO." & Tipo)
        ' The code is built by plain concatenation, so Tipo must come without the prefix. Passing
        ' "TDCO.EST1" searches for "TDCO.TDCO.EST1", finds nothing and falls back to the base
        ' address.
        If tiporelacion IsNot Nothing Then
            ' Slots 1 to 4 are scanned in order and the first match wins. If two slots carry the
            ' same type, the lower-numbered one hides the higher one.
            For i As Integer = 1 To 4
                ' Slot properties are found by building their names at run time, so every slot
                ' must keep the exact pattern "idTipoDireccion" plus its number. Renaming or
                ' removing one makes GetProperty return Nothing, and the call then fails with a
                ' NullReferenceException at run time rather than at compile time. GetValue returns
                ' Object, and this line relies on implicit late conversion to Integer?.
                Dim idTipoDireccion As Integer? = Me.GetType().GetProperty("idTipoDireccion" & i.ToString()).GetValue(Me, Nothing)
                ' A slot whose idTipoDireccion is Nothing is skipped.
                If idTipoDireccion IsNot Nothing Then
                    ' The match uses the slot's idTipoDireccion. The idTipoDomicilio copied into
                    ' the result comes from the slot's separate idTipoDomicilio field.
                    If idTipoDireccion = tiporelacion.idEnumeracion Then
                        ' Each call builds a new DatosDomicilio, so changes a caller makes to the
                        ' result do not reach this entity's properties.
                        RS = New DatosDomicilio

                        With RS
                            ' Every field of the winning slot is read by the same name pattern, so
                            ' all eight slot property names must stay in step with the numbered
                            ' properties of the entity.
                            .idTipoDomicilio = Me.GetType().GetProperty("idTipoDomicilio" & i.ToString()).GetValue(Me, Nothing)
                            ' The street is copied even when it is empty or Nothing, because this
                            ' path, unlike DireccionPrincipal, does not need a street for a slot
                            ' to match.
                            .Domicilio = Me.GetType().GetProperty("Domicilio" & i.ToString()).GetValue(Me, Nothing)
                            .CodigoPostal = Me.GetType().GetProperty("CodigoPostal" & i.ToString()).GetValue(Me, Nothing)
                            .Provincia = Me.GetType().GetProperty("Provincia" & i.ToString()).GetValue(Me, Nothing)
                            ' Town and province are copied as separate values, without the merging
                            ' that DireccionPrincipal applies when they are equal.
                            .Poblacion = Me.GetType().GetProperty("Poblacion" & i.ToString()).GetValue(Me, Nothing)
                            ' The name is "Telefono1" followed by the slot number. For slot 2 it
                            ' reads Telefono12 and for slot 4 it reads Telefono14: the first digit
                            ' is the phone within the slot and the last digit is the slot.
                            .Telefono1 = Me.GetType().GetProperty("Telefono1" & i.ToString()).GetValue(Me, Nothing)
                            ' This one is "Telefono2" plus the slot number, so slot 3 reads
                            ' Telefono23.
                            .Telefono2 = Me.GetType().GetProperty("Telefono2" & i.ToString()).GetValue(Me, Nothing)
                            ' Built as "Email" & i, so slot 4 reads Email4.
                            .Email = Me.GetType().GetProperty("Email" & i.ToString()).GetValue(Me, Nothing)
                        End With
                        ' Stops at the first match, so later slots are never read.
                        Exit For
                    End If
                End If
            Next
        End If

        ' This is the fallback to the unnumbered base address, used when the code is unknown or no
        ' slot carries it. Because of it the function never returns Nothing, and the result alone
        ' does not show whether a typed slot or the base address was used.
        If RS Is Nothing Then
            ' Reached when tiporelacion was Nothing or when the loop ran all four passes without
            ' Exit For.
            RS = New DatosDomicilio

            With RS
                ' The base fields are read by direct property access, not reflection, so renaming
                ' one of them is caught at compile time here.
                .idTipoDomicilio = idTipoDomicilio
                .Domicilio = Domicilio
                .CodigoPostal = CodigoPostal
                .Provincia = Provincia
                .Poblacion = Poblacion
                .Telefono1 = Telefono1
                .Telefono2 = Telefono2
                .Email = Email
            End With

        End If

        Return RS

    End Function

End Class

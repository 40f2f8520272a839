' Defines five Entity Framework entity classes for the BRISATRAModel model. Each derives from
' EntityObject so an ObjectContext can track, persist and serialize it. Every class has a shared
' Create factory that fills its non-nullable scalar properties, and each of those properties wraps
' a private field and brackets every write with ReportPropertyChanging and ReportPropertyChanged
' so the change tracker sees both the old and the new value. Navigation properties hold no state
' of their own: they ask the entity's RelationshipManager for the collection or reference
' registered under an association name and role, so those strings must match the model exactly.
' Option Strict Off allows late binding and implicit narrowing conversions throughout.
Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Diagnostics.CodeAnalysis
Imports System.Runtime.CompilerServices

''' <summary>
''' A link entity keyed by idRelacion. It carries two integer colegiado ids and a NIF string, plus a
''' collection of certificadosrelacionados and two separate references to Colegiados through two
''' distinct associations. DataContract with IsReference:=true makes DataContractSerializer write
''' object ids, so the back-references between this entity and Colegiados serialize without endless
''' recursion.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="colegiadosrelacionados")>
<Serializable()>
<DataContractAttribute(IsReference:=true)>
Public Class colegiadosrelacionados
    Inherits EntityObject
    
    ''' <summary>
    ''' Sets the four non-nullable scalars through their property setters, so each setter's
    ''' validation runs. A Nothing nIFColegiadoHijo therefore throws inside the NIFColegiadoHijo
    ''' setter before the object is returned. No navigation property is set, and the new instance is
    ''' detached until it is added to a context.
    ''' </summary>
    Public Shared Function Createcolegiadosrelacionados(idRelacion As Integer, idColegiadoPadre As Integer, nIFColegiadoHijo As String, idColegiadoHijo As Integer) As colegiadosrelacionados
        Dim colegiadosrelacionados As New colegiadosrelacionados()
        colegiadosrelacionados.idRelacion = idRelacion
        colegiadosrelacionados.idColegiadoPadre = idColegiadoPadre
        colegiadosrelacionados.NIFColegiadoHijo = nIFColegiadoHijo
        colegiadosrelacionados.idColegiadoHijo = idColegiadoHijo
        Return colegiadosrelacionados
    End Function
    
    ''' <summary>
    ''' Entity key. The setter is the only one in this class that compares before writing. Entity
    ''' Framework refuses a key change on an entity its context tracks, so the comparison lets code
    ''' reassign an equal key without hitting that error.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idRelacion() As Integer
        Get
            Return Me._idRelacion
        End Get
        Set
            ' A new instance starts with the field at 0. Createcolegiadosrelacionados(0, ...)
            ' therefore fails this test, raises no notifications and leaves 0 in place.
            If (Me._idRelacion <> value) Then
                ' Changing must be reported before the field is written so the state manager can
                ' capture the original value, and Changed must follow the write. Entity Framework
                ' raises an error when Changed arrives without a preceding Changing.
                Me.ReportPropertyChanging("idRelacion")
                ' For an Integer, SetValidValue returns the value unchanged; the property name is
                ' used only for error reporting.
                Me._idRelacion = StructuralObject.SetValidValue(value, "idRelacion")
                Me.ReportPropertyChanged("idRelacion")
            End If
        End Set
    End Property
    Private _idRelacion As Integer
    
    ''' <summary>
    ''' Non-key setters have no equality test, so every assignment raises the Changing/Changed pair,
    ''' even when it assigns the value the property already holds.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idColegiadoPadre() As Integer
        Get
            Return Me._idColegiadoPadre
        End Get
        Set
            Me.ReportPropertyChanging("idColegiadoPadre")
            Me._idColegiadoPadre = StructuralObject.SetValidValue(value, "idColegiadoPadre")
            Me.ReportPropertyChanged("idColegiadoPadre")
        End Set
    End Property
    Private _idColegiadoPadre As Integer
    
    ''' <summary>
    ''' Non-nullable string: the False argument to SetValidValue makes it reject Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property NIFColegiadoHijo() As String
        Get
            Return Me._NIFColegiadoHijo
        End Get
        Set
            Me.ReportPropertyChanging("NIFColegiadoHijo")
            ' A Nothing value throws here. ReportPropertyChanging has already run by then, but the
            ' field is not written and ReportPropertyChanged is not raised.
            Me._NIFColegiadoHijo = StructuralObject.SetValidValue(value, false, "NIFColegiadoHijo")
            Me.ReportPropertyChanged("NIFColegiadoHijo")
        End Set
    End Property
    Private _NIFColegiadoHijo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idColegiadoHijo() As Integer
        Get
            Return Me._idColegiadoHijo
        End Get
        Set
            Me.ReportPropertyChanging("idColegiadoHijo")
            Me._idColegiadoHijo = StructuralObject.SetValidValue(value, "idColegiadoHijo")
            Me.ReportPropertyChanged("idColegiadoHijo")
        End Set
    End Property
    Private _idColegiadoHijo As Integer
    
    ''' <summary>
    ''' Returns the live EntityCollection that the RelationshipManager keeps for
    ''' FK_certificadosrelacionados_colegiadosrelacionados, so adding or removing items changes the
    ''' relationship itself. XmlIgnore and SoapIgnore keep the XML and SOAP serializers off this
    ''' property, while DataMember keeps it in data-contract serialization.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_certificadosrelacionados_colegiadosrelacionados", "certificadosrelacionados")>
    Public Property certificadosrelacionados() As EntityCollection(Of certificadosrelacionados)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of certificadosrelacionados)("BRISATRAModel.FK_certificadosrelacionados_colegiadosrelacionados", "certificadosrelacionados")
        End Get
        Set
            ' A Nothing value is ignored and the current collection stays. Any other collection is
            ' installed as this related end through InitializeRelatedCollection.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of certificadosrelacionados)("BRISATRAModel.FK_certificadosrelacionados_colegiadosrelacionados", "certificadosrelacionados", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reads the Value of the reference, which is Nothing when no related Colegiados is attached or
    ''' loaded. Assigning replaces the related entity, and assigning Nothing removes the link. The
    ''' role name "Colegiados" is the same one Colegiados1 uses, so only the association name tells
    ''' the two apart.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_colegiadosrelacionados_Colegiados", "Colegiados")>
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados", "Colegiados").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados", "Colegiados").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself rather than the entity it points to, so callers can use
    ''' its members, such as Load or EntityKey, without going through Value. Browsable(false) hides
    ''' it from property grids and designers.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados", "Colegiados")
        End Get
        Set
            ' Nothing is ignored here, unlike the Colegiados setter, where Nothing clears the
            ' link.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same shape as Colegiados but bound to FK_colegiadosrelacionados_Colegiados1. Swapping the
    ''' association strings between the two properties would swap which Colegiados each one returns.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_colegiadosrelacionados_Colegiados1", "Colegiados")>
    Public Property Colegiados1() As Colegiados
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados1", "Colegiados").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados1", "Colegiados").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Raw EntityReference for the FK_colegiadosrelacionados_Colegiados1 association, hidden from
    ''' designers like ColegiadosReference.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>
    Public Property Colegiados1Reference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados1", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados1", "Colegiados", value)
            End If
        End Set
    End Property
End Class

''' <summary>
''' An entity keyed by a NIF string, with nullable string and integer columns and no navigation
''' properties. The FTP-related values, ClaveServidorFTP included, are stored and returned exactly
''' as assigned, with no conversion in this class.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="ColegiadosSERVU")>
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class ColegiadosSERVU
    Inherits EntityObject
    
    ''' <summary>
    ''' Sets only NIF, the one non-nullable property. Because the NIF setter compares first,
    ''' CreateColegiadosSERVU(Nothing) finds Nothing equal to the unset field. It skips
    ''' SetValidValue and returns an instance whose NIF is still Nothing, without raising an error.
    ''' </summary>
    Public Shared Function CreateColegiadosSERVU(nIF As String) As ColegiadosSERVU
        Dim nuevoColegiadoSERVU As New ColegiadosSERVU()
        nuevoColegiadoSERVU.NIF = nIF
        Return nuevoColegiadoSERVU
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            ' The VB string comparison here treats a Nothing field and a Nothing value as equal,
            ' so the null check in SetValidValue only runs when the value actually differs from
            ' the current one.
            If (Me._NIF <> value) Then
                Me.ReportPropertyChanging("NIF")
                Me._NIF = StructuralObject.SetValidValue(value, false, "NIF")
                Me.ReportPropertyChanged("NIF")
            End If
        End Set
    End Property
    Private _NIF As String
    
    ''' <summary>
    ''' Nullable string: the True argument to SetValidValue lets Nothing be stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property SKEY() As String
        Get
            Return Me._SKEY
        End Get
        Set
            Me.ReportPropertyChanging("SKEY")
            Me._SKEY = StructuralObject.SetValidValue(value, true, "SKEY")
            Me.ReportPropertyChanged("SKEY")
        End Set
    End Property
    Private _SKEY As String
    
    ''' <summary>
    ''' Nullable integer. Nothing stores "no value", and any Integer is accepted, since the setter
    ''' applies no range check.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property TipoPassword() As Global.System.Nullable(Of Integer)
        Get
            Return Me._TipoPassword
        End Get
        Set
            Me.ReportPropertyChanging("TipoPassword")
            Me._TipoPassword = StructuralObject.SetValidValue(value, "TipoPassword")
            Me.ReportPropertyChanged("TipoPassword")
        End Set
    End Property
    Private _TipoPassword As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' PermisosFTP, DirectorioFTP and ClaveServidorFTP are independent nullable strings. None
    ''' validates format or length, and setting one never touches the others.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property PermisosFTP() As String
        Get
            Return Me._PermisosFTP
        End Get
        Set
            Me.ReportPropertyChanging("PermisosFTP")
            Me._PermisosFTP = StructuralObject.SetValidValue(value, true, "PermisosFTP")
            Me.ReportPropertyChanged("PermisosFTP")
        End Set
    End Property
    Private _PermisosFTP As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property DirectorioFTP() As String
        Get
            Return Me._DirectorioFTP
        End Get
        Set
            Me.ReportPropertyChanging("DirectorioFTP")
            Me._DirectorioFTP = StructuralObject.SetValidValue(value, true, "DirectorioFTP")
            Me.ReportPropertyChanged("DirectorioFTP")
        End Set
    End Property
    Private _DirectorioFTP As String
    
    ''' <summary>
    ''' Nullable like the other FTP fields. The value passes through SetValidValue unchanged and
    ''' sits in the field as plain text.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ClaveServidorFTP() As String
        Get
            Return Me._ClaveServidorFTP
        End Get
        Set
            Me.ReportPropertyChanging("ClaveServidorFTP")
            Me._ClaveServidorFTP = StructuralObject.SetValidValue(value, true, "ClaveServidorFTP")
            Me.ReportPropertyChanged("ClaveServidorFTP")
        End Set
    End Property
    Private _ClaveServidorFTP As String
End Class

''' <summary>
''' An entity keyed by idColegiadoAsociado. It holds an integer idColegiado, a Cargo string and a
''' Double participation figure, with one reference to Colegiados through
''' FK_colegiadosssociados_colegiados.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="colegiadosssociados")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class colegiadosssociados
    Inherits EntityObject
    
    ''' <summary>
    ''' Fills all four non-nullable properties through their setters. A Nothing cargo throws in the
    ''' Cargo setter, while porcentajeParticipacion is stored as given.
    ''' </summary>
    Public Shared Function Createcolegiadosssociados(idColegiadoAsociado As Integer, idColegiado As Integer, cargo As String, porcentajeParticipacion As Double) As colegiadosssociados
        Dim colegiadosssociados As New colegiadosssociados()
        colegiadosssociados.idColegiadoAsociado = idColegiadoAsociado
        colegiadosssociados.idColegiado = idColegiado
        colegiadosssociados.Cargo = cargo
        colegiadosssociados.PorcentajeParticipacion = porcentajeParticipacion
        Return colegiadosssociados
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idColegiadoAsociado() As Integer
        Get
            Return Me._idColegiadoAsociado
        End Get
        Set
            ' On a new instance, Createcolegiadosssociados(0, ...) fails this test, so no
            ' notifications are raised and the key stays 0.
            If (Me._idColegiadoAsociado <> value) Then
                Me.ReportPropertyChanging("idColegiadoAsociado")
                Me._idColegiadoAsociado = StructuralObject.SetValidValue(value, "idColegiadoAsociado")
                Me.ReportPropertyChanged("idColegiadoAsociado")
            End If
        End Set
    End Property
    Private _idColegiadoAsociado As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idColegiado() As Integer
        Get
            Return Me._idColegiado
        End Get
        Set
            Me.ReportPropertyChanging("idColegiado")
            Me._idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            Me.ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Integer
    
    ''' <summary>
    ''' Non-nullable string: assigning Nothing throws from SetValidValue after
    ''' ReportPropertyChanging has run.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property Cargo() As String
        Get
            Return Me._Cargo
        End Get
        Set
            Me.ReportPropertyChanging("Cargo")
            Me._Cargo = StructuralObject.SetValidValue(value, false, "Cargo")
            Me.ReportPropertyChanged("Cargo")
        End Set
    End Property
    Private _Cargo As String
    
    ''' <summary>
    ''' A Double with no range check in the setter. Values such as 150.0 or -5.0 are stored exactly
    ''' as passed.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property PorcentajeParticipacion() As Double
        Get
            Return Me._PorcentajeParticipacion
        End Get
        Set
            Me.ReportPropertyChanging("PorcentajeParticipacion")
            Me._PorcentajeParticipacion = StructuralObject.SetValidValue(value, "PorcentajeParticipacion")
            Me.ReportPropertyChanged("PorcentajeParticipacion")
        End Set
    End Property
    Private _PorcentajeParticipacion As Double
    
    ''' <summary>
    ''' The reference's Value is Nothing until a Colegiados is attached or loaded. Assigning Nothing
    ''' removes the link.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_colegiadosssociados_colegiados", "Colegiados")>  _
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosssociados_colegiados", "Colegiados").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosssociados_colegiados", "Colegiados").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Raw EntityReference for FK_colegiadosssociados_colegiados. Its setter ignores Nothing.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosssociados_colegiados", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_colegiadosssociados_colegiados", "Colegiados", value)
            End If
        End Set
    End Property
End Class

''' <summary>
''' An entity keyed by CodigoComarca. CodigoProvincia is a plain required string with no navigation
''' to another entity, and a collection of Municipios comes through FK_Municipios_Comarcas.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Comarcas")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class Comarcas
    Inherits EntityObject
    
    ''' <summary>
    ''' Sets both required strings through their setters. A Nothing codigoProvincia throws, while a
    ''' Nothing codigoComarca equals the unset key field and leaves it Nothing.
    ''' </summary>
    Public Shared Function CreateComarcas(codigoComarca As String, codigoProvincia As String) As Comarcas
        Dim nuevaComarca As New Comarcas()
        nuevaComarca.CodigoComarca = codigoComarca
        nuevaComarca.CodigoProvincia = codigoProvincia
        Return nuevaComarca
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property CodigoComarca() As String
        Get
            Return Me._CodigoComarca
        End Get
        Set
            ' The comparison is needed because the key may not change while the entity is tracked.
            ' It also means assigning Nothing to an unset key skips SetValidValue.
            If (Me._CodigoComarca <> value) Then
                Me.ReportPropertyChanging("CodigoComarca")
                Me._CodigoComarca = StructuralObject.SetValidValue(value, false, "CodigoComarca")
                Me.ReportPropertyChanged("CodigoComarca")
            End If
        End Set
    End Property
    Private _CodigoComarca As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property CodigoProvincia() As String
        Get
            Return Me._CodigoProvincia
        End Get
        Set
            Me.ReportPropertyChanging("CodigoProvincia")
            Me._CodigoProvincia = StructuralObject.SetValidValue(value, false, "CodigoProvincia")
            Me.ReportPropertyChanged("CodigoProvincia")
        End Set
    End Property
    Private _CodigoProvincia As String
    
    ''' <summary>
    ''' Nullable name. Nothing is accepted and stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set
            Me.ReportPropertyChanging("Nombre")
            Me._Nombre = StructuralObject.SetValidValue(value, true, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String
    
    ''' <summary>
    ''' The live collection of Municipios for FK_Municipios_Comarcas. Its setter ignores Nothing and
    ''' otherwise installs the given collection.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Municipios_Comarcas", "Municipios")>  _
    Public Property Municipios() As EntityCollection(Of Municipios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Municipios)("BRISATRAModel.FK_Municipios_Comarcas", "Municipios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Municipios)("BRISATRAModel.FK_Municipios_Comarcas", "Municipios", value)
            End If
        End Set
    End Property
End Class

''' <summary>
''' An entity keyed by idCompulsa. It holds a creation date, optional dates, texts and hash strings,
''' and nullable integer ids. It has references to Colegiados and usuarios, plus both ends of a
''' self-association, FK_compulsas_compulsas.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="compulsas")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class compulsas
    Inherits EntityObject
    
    ''' <summary>
    ''' Sets only the key and FechaCreacion. Date is a value type, so any Date is accepted,
    ''' including its default. Every other scalar starts as Nothing.
    ''' </summary>
    Public Shared Function Createcompulsas(idCompulsa As Integer, fechaCreacion As Date) As compulsas
        Dim compulsas As New compulsas()
        compulsas.idCompulsa = idCompulsa
        compulsas.FechaCreacion = fechaCreacion
        Return compulsas
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idCompulsa() As Integer
        Get
            Return Me._idCompulsa
        End Get
        Set
            ' A new instance starts with the key at 0, so Createcompulsas(0, ...) leaves it at 0
            ' without raising notifications.
            If (Me._idCompulsa <> value) Then
                Me.ReportPropertyChanging("idCompulsa")
                Me._idCompulsa = StructuralObject.SetValidValue(value, "idCompulsa")
                Me.ReportPropertyChanged("idCompulsa")
            End If
        End Set
    End Property
    Private _idCompulsa As Integer
    
    ''' <summary>
    ''' Non-nullable Date. The setter rejects nothing, because a Date can never be Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property FechaCreacion() As Date
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Date
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Asunto() As String
        Get
            Return Me._Asunto
        End Get
        Set
            Me.ReportPropertyChanging("Asunto")
            Me._Asunto = StructuralObject.SetValidValue(value, true, "Asunto")
            Me.ReportPropertyChanged("Asunto")
        End Set
    End Property
    Private _Asunto As String
    
    ''' <summary>
    ''' Nullable date. Nothing means no date has been recorded, and the setter does not compare it
    ''' with FechaCreacion or any other field.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaCompulsa() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaCompulsa
        End Get
        Set
            Me.ReportPropertyChanging("FechaCompulsa")
            Me._FechaCompulsa = StructuralObject.SetValidValue(value, "FechaCompulsa")
            Me.ReportPropertyChanged("FechaCompulsa")
        End Set
    End Property
    Private _FechaCompulsa As Global.System.Nullable(Of Date)
    
    ''' <summary>
    ''' FechaError and MotivoError are separate nullable fields. Setting one leaves the other as it
    ''' was.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaError() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaError
        End Get
        Set
            Me.ReportPropertyChanging("FechaError")
            Me._FechaError = StructuralObject.SetValidValue(value, "FechaError")
            Me.ReportPropertyChanged("FechaError")
        End Set
    End Property
    Private _FechaError As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property MotivoError() As String
        Get
            Return Me._MotivoError
        End Get
        Set
            Me.ReportPropertyChanging("MotivoError")
            Me._MotivoError = StructuralObject.SetValidValue(value, true, "MotivoError")
            Me.ReportPropertyChanged("MotivoError")
        End Set
    End Property
    Private _MotivoError As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    ''' <summary>
    ''' Nullable integer. Nothing stores "no value", and the setter does not check it against the
    ''' usuarios reference.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idUsuario() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Nullable integer, handled the same way as idUsuario, with no check against the Colegiados
    ''' reference.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idColegiado() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idColegiado
        End Get
        Set
            Me.ReportPropertyChanging("idColegiado")
            Me._idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            Me.ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Nullable integer with no range check. Any Integer or Nothing is stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Tipo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' The two SHA256 fields are nullable strings stored as given. This class checks neither their
    ''' length nor their characters.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property SHA256FicheroOriginal() As String
        Get
            Return Me._SHA256FicheroOriginal
        End Get
        Set
            Me.ReportPropertyChanging("SHA256FicheroOriginal")
            Me._SHA256FicheroOriginal = StructuralObject.SetValidValue(value, true, "SHA256FicheroOriginal")
            Me.ReportPropertyChanged("SHA256FicheroOriginal")
        End Set
    End Property
    Private _SHA256FicheroOriginal As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property SHA256FicheroFirmado() As String
        Get
            Return Me._SHA256FicheroFirmado
        End Get
        Set
            Me.ReportPropertyChanging("SHA256FicheroFirmado")
            Me._SHA256FicheroFirmado = StructuralObject.SetValidValue(value, true, "SHA256FicheroFirmado")
            Me.ReportPropertyChanged("SHA256FicheroFirmado")
        End Set
    End Property
    Private _SHA256FicheroFirmado As String
    
    ''' <summary>
    ''' Reference to Colegiados through FK_compulsas_Colegiados. It is Nothing until attached or
    ''' loaded, and assigning Nothing removes the link.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_compulsas_Colegiados", "Colegiados")>  _
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_compulsas_Colegiados", "Colegiados").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_compulsas_Colegiados", "Colegiados").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Raw EntityReference for FK_compulsas_Colegiados, hidden from designers. Its setter ignores
    ''' Nothing.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_compulsas_Colegiados", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_compulsas_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reads the "compulsas1" end of the self-association FK_compulsas_compulsas. Both ends use
    ''' GetRelatedReference, so each end holds at most one compulsas. A link set through one
    ''' instance's compulsas1 is seen from the other instance's compulsas2.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_compulsas_compulsas", "compulsas1")>  _
    Public Property compulsas1() As compulsas
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of compulsas)("BRISATRAModel.FK_compulsas_compulsas", "compulsas1").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of compulsas)("BRISATRAModel.FK_compulsas_compulsas", "compulsas1").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Raw EntityReference for the "compulsas1" end. A Nothing value is ignored.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property compulsas1Reference() As EntityReference(Of compulsas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of compulsas)("BRISATRAModel.FK_compulsas_compulsas", "compulsas1")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of compulsas)("BRISATRAModel.FK_compulsas_compulsas", "compulsas1", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The property is named compulsas2, but it reads the role named "compulsas". That role string,
    ''' not the property name, decides which end is read.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_compulsas_compulsas", "compulsas")>  _
    Public Property compulsas2() As compulsas
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of compulsas)("BRISATRAModel.FK_compulsas_compulsas", "compulsas").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of compulsas)("BRISATRAModel.FK_compulsas_compulsas", "compulsas").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Raw EntityReference for the "compulsas" end of the self-association. Any value other than
    ''' Nothing is installed through InitializeRelatedReference.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property compulsas2Reference() As EntityReference(Of compulsas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of compulsas)("BRISATRAModel.FK_compulsas_compulsas", "compulsas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of compulsas)("BRISATRAModel.FK_compulsas_compulsas", "compulsas", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reference to usuarios through FK_compulsas_usuarios. Its Value is Nothing until a user is
    ''' attached or loaded, and assigning Nothing removes the link.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_compulsas_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_compulsas_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_compulsas_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Raw EntityReference for FK_compulsas_usuarios, hidden from property grids. Like the other
    ''' Reference setters, it ignores Nothing and otherwise installs the given reference.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_compulsas_usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_compulsas_usuarios", "usuarios", value)
            End If
        End Set
    End Property
End Class

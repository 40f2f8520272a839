' Maps one row of gestionescolegiados in the BRISATRAModel conceptual model onto an Entity
' Framework EntityObject that the ObjectContext change tracker can follow. Each scalar property
' keeps its value in a private backing field. Every write is wrapped between
' ReportPropertyChanging and ReportPropertyChanged, so the tracker is told before and after the
' field changes. The Colegiados and Correos navigation properties hold nothing themselves; they
' read and write through the RelationshipManager, using association and role names that must exist
' in the model metadata. Creategestionescolegiados fills only the non-nullable columns and leaves
' the optional ones as Nothing until a caller sets them.
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

'''Objeto que representa una entidad de Gestiones a colegiados.
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="gestionescolegiados"),
    DataContract(IsReference:=True),
    Serializable()>
Public Class gestionescolegiados
    Inherits EntityObject

#Region "Enumeraciones"

    ''' <summary>
    ''' These values are stored in the Int32 Tipo property, which is not declared as this enum, so
    ''' convert explicitly when writing or comparing. For example,
    ''' CInt(TipoGestionColegiadoEnum.ENVIO_AVISO_BAJA_SRC) gives 2. Renumbering a member would
    ''' change the meaning of rows already saved with the old number.
    ''' </summary>
    Public Enum TipoGestionColegiadoEnum As Integer
        SOLICITUD_CAMBIO_CONTRASEÑA = 1
        ENVIO_AVISO_BAJA_SRC = 2
    End Enum

#End Region 'Enumeraciones


#Region "Fábrica Métodos"

    '''Crea un nuevo objeto de Gestion de Colegiados.
    '''<param name="idGestion">Valor inicial de la propiedad idGestion.</param>
    '''<param name="idColegiado">Valor inicial de la propiedad idColegiado.</param>
    '''<param name="fechaCreacion">Valor inicial de la propiedad FechaCreacion.</param>
    '''<param name="tipo">Valor inicial de la propiedad Tipo.</param>
    Public Shared Function Creategestionescolegiados(idGestion As Int32, idColegiado As Int32, fechaCreacion As Date, tipo As Int32) As gestionescolegiados
        ' Only the four non-nullable columns are set here. FechaRealizacion, idCorreo, Descripcion
        ' and the four free data fields stay Nothing, and neither navigation property is assigned.
        ' The new object is not attached to any context by this method.
        Dim gestionescolegiados As New gestionescolegiados()

        gestionescolegiados.idGestion = idGestion
        gestionescolegiados.idColegiado = idColegiado
        gestionescolegiados.FechaCreacion = fechaCreacion
        gestionescolegiados.Tipo = tipo
        Return gestionescolegiados
    End Function

#End Region

#Region "Propiedades Primitivas"

    '''Identificador de la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
    DataMemberAttribute()>
    Public Property idGestion() As Int32
        Get
            Return _idGestion
        End Get
        Set(ByVal value As Int32)
            ' idGestion is the entity key, so this equality check keeps an assignment of the
            ' current value from reporting a key change to the tracker. The other setters have no
            ' such check and report a change on every assignment, even of the same value.
            If (_idGestion <> value) Then
                ReportPropertyChanging("idGestion")
                _idGestion = StructuralObject.SetValidValue(value, "idGestion")
                ReportPropertyChanged("idGestion")
            End If
        End Set
    End Property
    Private _idGestion As Int32

    '''Identificador del colegiado al que pertenece la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),
    DataMemberAttribute()>
    Public Property idColegiado() As Int32
        Get
            Return _idColegiado
        End Get
        Set(ByVal value As Int32)
            ' There is no equality check here, so assigning the current value still raises both
            ' notifications. This setter writes only the scalar field; it does not touch the
            ' Colegiados reference.
            ReportPropertyChanging("idColegiado")
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Int32

    '''Fecha de creación de la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),
    DataMemberAttribute()>
    Public Property FechaCreacion() As Date
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As Date)
            ' FechaCreacion is a non-nullable Date, so if it is never assigned it holds
            ' Date.MinValue rather than Nothing. The factory requires a value for it.
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Date

    '''Fecha de realización de la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
        DataMemberAttribute()>
    Public Property FechaRealizacion() As Nullable(Of Date)
        Get
            Return _FechaRealizacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Nothing is a valid value here. It is also the state right after
            ' Creategestionescolegiados, which does not set this date.
            ReportPropertyChanging("FechaRealizacion")
            _FechaRealizacion = StructuralObject.SetValidValue(value, "FechaRealizacion")
            ReportPropertyChanged("FechaRealizacion")
        End Set
    End Property
    Private _FechaRealizacion As Nullable(Of Date)

    '''Identificador del correo si es necesario.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
        DataMemberAttribute()>
    Public Property idCorreo() As Nullable(Of Int32)
        Get
            Return _idCorreo
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ReportPropertyChanging("idCorreo")
            _idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            ReportPropertyChanged("idCorreo")
        End Set
    End Property
    Private _idCorreo As Nullable(Of Int32)

    '''Tipo de gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),
    DataMemberAttribute()>
    Public Property Tipo() As Int32
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Int32)
            ' Any Int32 is accepted, since no check ties the value to TipoGestionColegiadoEnum. A
            ' caller can store 0 or 3 here without an error.
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Int32

    '''Descripción de la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            ' Passing True to SetValidValue marks the string as nullable, so Nothing passes
            ' validation instead of raising an error. The two DatosAlfabeticos setters follow the
            ' same rule. With these arguments the call checks only for Nothing, not length.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    '''Primer dato de tipo alfanumérico libre.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property DatosAlfabeticos1() As String
        Get
            Return _DatosAlfabeticos1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("DatosAlfabeticos1")
            _DatosAlfabeticos1 = StructuralObject.SetValidValue(value, True, "DatosAlfabeticos1")
            ReportPropertyChanged("DatosAlfabeticos1")
        End Set
    End Property
    Private _DatosAlfabeticos1 As String

    '''Segundo dato de tipo alfanumérico libre.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property DatosAlfabeticos2() As String
        Get
            Return _DatosAlfabeticos2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("DatosAlfabeticos2")
            _DatosAlfabeticos2 = StructuralObject.SetValidValue(value, True, "DatosAlfabeticos2")
            ReportPropertyChanged("DatosAlfabeticos2")
        End Set
    End Property
    Private _DatosAlfabeticos2 As String

    '''Primer dato numérico de uso libre.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property DatosNumericos1() As Nullable(Of Double)
        Get
            Return _DatosNumericos1
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("DatosNumericos1")
            ' Double holds whole numbers exactly only up to 2^53 (9,007,199,254,740,992), so
            ' larger integers stored here lose precision.
            _DatosNumericos1 = StructuralObject.SetValidValue(value, "DatosNumericos1")
            ReportPropertyChanged("DatosNumericos1")
        End Set
    End Property
    Private _DatosNumericos1 As Nullable(Of Double)

    '''Segundo dato numérico de uso libre.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property DatosNumericos2() As Nullable(Of Double)
        Get
            Return _DatosNumericos2
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("DatosNumericos2")
            _DatosNumericos2 = StructuralObject.SetValidValue(value, "DatosNumericos2")
            ReportPropertyChanged("DatosNumericos2")
        End Set
    End Property
    Private _DatosNumericos2 As Nullable(Of Double)

#End Region

#Region "Propiedades de Navegación"

    '''Colegiado al que pertenece la gestión.
    <XmlIgnore(),
     SoapIgnore(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionescolegiados_Colegiados", "Colegiados")>
    Public Property Colegiados() As Colegiados
        Get
            ' The association name and role must match the BRISATRAModel metadata exactly. A
            ' mismatch is not caught at compile time and fails only when the relationship is first
            ' used.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_gestionescolegiados_Colegiados", "Colegiados").Value
        End Get
        Set(value As Colegiados)
            ' Assigning an entity relates it through the FK_gestionescolegiados_Colegiados
            ' association, and assigning Nothing clears the related end. XmlIgnore and SoapIgnore
            ' keep this property out of XML and SOAP serialization, while DataMember still
            ' includes it in DataContract serialization.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_gestionescolegiados_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, so callers can use its Load method or IsLoaded flag, and
    ''' DataContract serialization can carry the relationship. Browsable False hides it from
    ''' designers and property grids.
    ''' </summary>
    <BrowsableAttribute(False),
    DataMemberAttribute()>
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_gestionescolegiados_Colegiados", "Colegiados")
        End Get
        Set(value As EntityReference(Of Colegiados))
            ' A Nothing value is ignored and the current reference is kept. Otherwise
            ' InitializeRelatedReference attaches the supplied reference object under the
            ' association and role names.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_gestionescolegiados_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    '''Correo si es necesario (envío de aviso).
    <XmlIgnore(),
     SoapIgnore(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionescolegiados_Correos", "Correos")>
    Public Property Correos() As Correos
        Get
            ' Reads through the separate FK_gestionescolegiados_Correos association. Value is
            ' Nothing when no Correos entity is related or loaded in the context.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_gestionescolegiados_Correos", "Correos").Value
        End Get
        Set(value As Correos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_gestionescolegiados_Correos", "Correos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
    DataMemberAttribute()>
    Public Property CorreosReference() As EntityReference(Of Correos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_gestionescolegiados_Correos", "Correos")
        End Get
        Set(value As EntityReference(Of Correos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_gestionescolegiados_Correos", "Correos", value)
            End If
        End Set
    End Property

#End Region


End Class

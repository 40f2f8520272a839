' Maps one row of gestionesdocumentos in the BRISATRAModel conceptual model onto an Entity
' Framework EntityObject. The row holds a document identifier, an Int32 type code, creation,
' completion, confirmation and cancellation dates, optional user, mail and file identifiers, a
' retry count and a service response string. Scalar setters write private backing fields between
' ReportPropertyChanging and ReportPropertyChanged, so the ObjectContext change tracker sees each
' change. Navigation properties hold no state of their own; each reads and writes through the
' RelationshipManager under an association name and role that must match the model metadata,
' including a self-association linking one record to another of the same type.
' Creategestionesdocumentos sets only the non-nullable columns.
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

'''Objeto que representa una entidad de gestiones a documentos.
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="gestionesdocumentos"),
    DataContract(IsReference:=True),
    Serializable()>
Public Class gestionesdocumentos
    Inherits EntityObject

#Region "Enumeraciones"

    ''' <summary>
    ''' These values are stored in the Int32 TipoGestion property, which is not declared as this
    ''' enum. For example, storing DESCARGA_POR_CODIGO_SEGURO_VERIFICACION means TipoGestion = 4.
    ''' Renumbering or reusing a member would change the meaning of rows already saved with the old
    ''' number.
    ''' </summary>
    Public Enum TiposGestionesENUM As Integer
        ENVIO_A_GUMA = 1
        ENVIO_LIBRO_ORDENES_A_CSCAE = 2
        AVISO_FACTURA_A_TERCEROS = 3
        DESCARGA_POR_CODIGO_SEGURO_VERIFICACION = 4
        REENVIO_AVISO_DOCUMENTO_PENDIENTE_ABONO = 5
        ENVIO_EN_LISTADO_PENDIENTES_ABONO = 6
    End Enum

#End Region 'Enumeraciones


#Region "Fábrica Métodos"

    '''Crea un nuevo objeto de Gestión de Documentos
    '''<param name="idGestion">Valor inicial de la propiedad  idGestion.</param>
    '''<param name="idDocumento">Valor inicial de la propiedad  idDocumento.</param>
    '''<param name="tipoGestion">Valor inicial de la propiedad  TipoGestion.</param>
    '''<param name="fechaCreacion">Valor inicial de la propiedad  FechaCreacion.</param>
    Public Shared Function Creategestionesdocumentos(idGestion As Int32, idDocumento As Int32, _
                                                     tipoGestion As Int32, fechaCreacion As Date) As gestionesdocumentos
        ' The parameter order does not follow the property order: tipoGestion comes before
        ' fechaCreacion. idGestion, idDocumento and tipoGestion are all Int32, so swapping any two
        ' of them still compiles and silently stores the wrong value. Only the four non-nullable
        ' columns are set; everything else, Intentos included, stays Nothing.
        Dim gestionesdocumentos As New gestionesdocumentos()

        gestionesdocumentos.idGestion = idGestion
        gestionesdocumentos.idDocumento = idDocumento
        gestionesdocumentos.TipoGestion = tipoGestion
        gestionesdocumentos.FechaCreacion = fechaCreacion
        Return gestionesdocumentos
    End Function

#End Region

#Region "Propiedades Primitivas"

    '''Identificador de la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
    DataMemberAttribute()>
    Public Property idGestion() As Int32
        Get
            Return Me._idGestion
        End Get
        Set(ByVal value As Int32)
            ' As the entity key, idGestion reports a change only when the value actually differs.
            ' The remaining setters report on every assignment, even of the current value, and the
            ' tracker is told of a change each time.
            If Me._idGestion <> value Then
                Me.ReportPropertyChanging("idGestion")
                Me._idGestion = StructuralObject.SetValidValue(value, "idGestion")
                Me.ReportPropertyChanged("idGestion")
            End If
        End Set
    End Property
    Private _idGestion As Int32

    '''Identificador del documento al que está asociada la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),
    DataMemberAttribute()>
    Public Property idDocumento() As Int32
        Get
            Return Me._idDocumento
        End Get
        Set(ByVal value As Int32)
            ' This setter writes only the scalar field and raises notifications; it does not touch
            ' the Documentos reference.
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Int32

    ''' Identificador de la estructura a la que pertenece el documento.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property idEstructura() As Nullable(Of Int32)
        Get
            Return Me._idEstructura
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ' Unlike idDocumento, this identifier has no matching navigation property in this
            ' class, so it is handled only as a number.
            Me.ReportPropertyChanging("idEstructura")
            Me._idEstructura = StructuralObject.SetValidValue(value, "idEstructura")
            Me.ReportPropertyChanged("idEstructura")
        End Set
    End Property
    Private _idEstructura As Nullable(Of Int32)

    '''Apartado en el que irá la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property Apartado() As String
        Get
            Return Me._Apartado
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Apartado")
            ' Passing True to SetValidValue marks the string as nullable, so Nothing passes
            ' validation instead of raising an error. Observaciones and RespuestaServicio follow
            ' the same rule.
            Me._Apartado = StructuralObject.SetValidValue(value, True, "Apartado")
            Me.ReportPropertyChanged("Apartado")
        End Set
    End Property
    Private _Apartado As String

    '''Tipo de gestión de documento.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),
    DataMemberAttribute()>
    Public Property TipoGestion() As Int32
        Get
            Return Me._TipoGestion
        End Get
        Set(ByVal value As Int32)
            ' Any Int32 is accepted, since no check ties the value to TiposGestionesENUM. A caller
            ' can store 0 or 7 here without an error, so readers should not assume the value maps
            ' to a member.
            Me.ReportPropertyChanging("TipoGestion")
            Me._TipoGestion = StructuralObject.SetValidValue(value, "TipoGestion")
            Me.ReportPropertyChanged("TipoGestion")
        End Set
    End Property
    Private _TipoGestion As Int32

    '''Fecha de creación de la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),
    DataMemberAttribute()>
    Public Property FechaCreacion() As Date
        Get
            Return Me._FechaCreacion
        End Get
        Set(ByVal value As Date)
            ' As a non-nullable Date, FechaCreacion holds Date.MinValue if it is never assigned.
            ' The factory requires it, so entities built there always carry the caller's date.
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Date

    '''Fecha de realización de la gestión (si la gestión se realiza com batch, la fecha de realización corresponde a la fecha de envío del archivo
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property FechaRealizacion() As Nullable(Of Date)
        Get
            Return Me._FechaRealizacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Nothing is valid here and is the state after the factory. It stays Nothing until a
            ' caller assigns a date.
            Me.ReportPropertyChanging("FechaRealizacion")
            Me._FechaRealizacion = StructuralObject.SetValidValue(value, "FechaRealizacion")
            Me.ReportPropertyChanged("FechaRealizacion")
        End Set
    End Property
    Private _FechaRealizacion As Nullable(Of Date)

    '''Identificador del usuario que lanza la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Int32)
        Get
            Return Me._idUsuario
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ' This setter writes only the number; the usuarios navigation property below reads its
            ' own value from the relationship manager.
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Int32)

    '''Permite que un usuario establezca un comentario a la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    '''Identificador en la tabla de ficheros del fichero que se ha generado para el documento (si el apartado corresponde a un anexo, no tiene que estar informado).
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property idFichero() As Nullable(Of Int32)
        Get
            Return Me._idFichero
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ' Two file links exist, this one and idFicheroAcredito, and two separate file
            ' associations appear below, Ficheros and Ficheros1. Keep each identifier paired with
            ' its own association when changing either one.
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Nullable(Of Int32)

    '''Identificador del fichero que corresponde al certificado generado en el proceso de envío de un mensaje certificado.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property idFicheroAcredito() As Nullable(Of Int32)
        Get
            Return Me._idFicheroAcredito
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("idFicheroAcredito")
            Me._idFicheroAcredito = StructuralObject.SetValidValue(value, "idFicheroAcredito")
            Me.ReportPropertyChanged("idFicheroAcredito")
        End Set
    End Property
    Private _idFicheroAcredito As Nullable(Of Int32)

    '''Identificador del correo añadido por el usuario en el momento de realizar la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property idCorreo() As Nullable(Of Int32)
        Get
            Return Me._idCorreo
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("idCorreo")
            Me._idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            Me.ReportPropertyChanged("idCorreo")
        End Set
    End Property
    Private _idCorreo As Nullable(Of Int32)

    '''Respuesta recibida por el servicio con el que se envía la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property RespuestaServicio() As String
        Get
            Return Me._RespuestaServicio
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RespuestaServicio")
            ' With these arguments SetValidValue checks only for Nothing, not length, so a long
            ' service response is not rejected when it is assigned.
            Me._RespuestaServicio = StructuralObject.SetValidValue(value, True, "RespuestaServicio")
            Me.ReportPropertyChanged("RespuestaServicio")
        End Set
    End Property
    Private _RespuestaServicio As String

    '''Número de intentos realizados.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property Intentos() As Nullable(Of Int32)
        Get
            Return Me._Intentos
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ' Because the value is nullable, VB arithmetic on Nothing gives Nothing: Intentos + 1
            ' stays Nothing when Intentos is unset. Use GetValueOrDefault() + 1 to go from unset
            ' to 1.
            Me.ReportPropertyChanging("Intentos")
            Me._Intentos = StructuralObject.SetValidValue(value, "Intentos")
            Me.ReportPropertyChanged("Intentos")
        End Set
    End Property
    Private _Intentos As Nullable(Of Int32)

    '''Fecha de confirmación de recepción de la gestión por parte de un tercero.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property FechaConfirmacion() As Nullable(Of Date)
        Get
            Return Me._FechaConfirmacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaConfirmacion")
            Me._FechaConfirmacion = StructuralObject.SetValidValue(value, "FechaConfirmacion")
            Me.ReportPropertyChanged("FechaConfirmacion")
        End Set
    End Property
    Private _FechaConfirmacion As Nullable(Of Date)

    '''Fecha en la que se anula la generación/envío de la gestión.
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property FechaAnulacion() As Nullable(Of Date)
        Get
            Return Me._FechaAnulacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Like the other optional dates, this is Nothing after the factory. Any query that
            ' tells cancelled records from active ones must treat Nothing as not set.
            Me.ReportPropertyChanging("FechaAnulacion")
            Me._FechaAnulacion = StructuralObject.SetValidValue(value, "FechaAnulacion")
            Me.ReportPropertyChanged("FechaAnulacion")
        End Set
    End Property
    Private _FechaAnulacion As Nullable(Of Date)

    ''' <summary>
    ''' Este campo se usará para almacenar las matrículas o colegiados que hayan quedado pendientes de gestionar por el comando GestionarPoliza.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
    DataMemberAttribute()>
    Public Property ValorNumerico1() As Nullable(Of Double)
        Get
            Return Me._ValorNumerico1
        End Get
        Set(ByVal value As Nullable(Of Double))
            ' Double holds whole numbers exactly only up to 2^53 (9,007,199,254,740,992), so
            ' larger integers stored here lose precision.
            Me.ReportPropertyChanging("ValorNumerico1")
            Me._ValorNumerico1 = StructuralObject.SetValidValue(value, "ValorNumerico1")
            Me.ReportPropertyChanged("ValorNumerico1")
        End Set
    End Property
    Private _ValorNumerico1 As Nullable(Of Double)

#End Region

#Region "Propiedades de Navegación"

    '''Correo si es necesario (envío de aviso).
    <XmlIgnore(),
     SoapIgnore(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesdocumentos_Correos", "Correos")>
    Public Property Correos() As Correos
        Get
            ' Reads through the FK_gestionesdocumentos_Correos association. Value is Nothing when
            ' no Correos entity is related or loaded in the context. XmlIgnore and SoapIgnore keep
            ' this property out of XML and SOAP serialization, while DataMember still includes it
            ' in DataContract serialization.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_gestionesdocumentos_Correos", "Correos").Value
        End Get
        Set(value As Correos)
            ' Assigning an entity relates it through the association, and assigning Nothing clears
            ' the related end.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_gestionesdocumentos_Correos", "Correos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, so callers can use Load or IsLoaded, and DataContract
    ''' serialization can carry the relationship. Browsable False hides it from designers and
    ''' property grids.
    ''' </summary>
    <BrowsableAttribute(False),
    DataMemberAttribute()>
    Public Property CorreosReference() As EntityReference(Of Correos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_gestionesdocumentos_Correos", "Correos")
        End Get
        Set(value As EntityReference(Of Correos))
            ' A Nothing value is ignored and the current reference is kept. Otherwise
            ' InitializeRelatedReference attaches the supplied reference under the association and
            ' role names. The same rule holds for every Reference setter in this class.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_gestionesdocumentos_Correos", "Correos", value)
            End If
        End Set
    End Property

    '''Identificador del documento al que está asociada la gestión.
    <XmlIgnore(),
     SoapIgnore(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesdocumentos_Documentos", "Documentos")>
    Public Property Documentos() As Documentos
        Get
            ' Returns the related Documentos entity object, not a number, through
            ' FK_gestionesdocumentos_Documentos. It is Nothing until that entity is related or
            ' loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_gestionesdocumentos_Documentos", "Documentos").Value
        End Get
        Set(value As Documentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_gestionesdocumentos_Documentos", "Documentos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
    DataMemberAttribute()>
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_gestionesdocumentos_Documentos", "Documentos")
        End Get
        Set(value As EntityReference(Of Documentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_gestionesdocumentos_Documentos", "Documentos", value)
            End If
        End Set
    End Property

    '''Identificador en la tabla de ficheros del fichero que se ha generado para el documento (si el apartado corresponde a un anexo, no tiene que estar informado).
    <XmlIgnore(),
     SoapIgnore(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesdocumentos_Ficheros", "Ficheros")>
    Public Property Ficheros() As Ficheros
        Get
            ' The association name and role must match the BRISATRAModel metadata exactly. A
            ' mismatch is not caught at compile time and fails only when the relationship is first
            ' used.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesdocumentos_Ficheros", "Ficheros").Value
        End Get
        Set(value As Ficheros)
            ' Assigning a Ficheros entity relates it under FK_gestionesdocumentos_Ficheros only;
            ' the Ficheros1 link is left unchanged.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesdocumentos_Ficheros", "Ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
    DataMemberAttribute()>
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesdocumentos_Ficheros", "Ficheros")
        End Get
        Set(value As EntityReference(Of Ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesdocumentos_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property

    '''Identificador del fichero que corresponde al certificado generado en el proceso de envío de un mensaje certificado.
    <XmlIgnore(),
     SoapIgnore(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesdocumentos_Ficheros1", "Ficheros")>
    Public Property Ficheros1() As Ficheros
        Get
            ' Uses the separate association FK_gestionesdocumentos_Ficheros1 with the same role
            ' name, Ficheros. It can therefore point to a different Ficheros row than the Ficheros
            ' property, and only the association name tells the two apart.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesdocumentos_Ficheros1", "Ficheros").Value
        End Get
        Set(value As Ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesdocumentos_Ficheros1", "Ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
    DataMemberAttribute()>
    Public Property Ficheros1Reference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesdocumentos_Ficheros1", "Ficheros")
        End Get
        Set(value As EntityReference(Of Ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_gestionesdocumentos_Ficheros1", "Ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' gestionesdocumentos1 and gestionesdocumentos2 are the two ends of one self-association,
    ''' FK_gestionesdocumentos_gestionesdocumentos; this property navigates to the role named
    ''' gestionesdocumentos1. Both ends are fetched with GetRelatedReference, so each side holds at
    ''' most one related record. DataContract with IsReference True on the class lets the serializer
    ''' write such shared or circular references once rather than looping.
    ''' </summary>
    <XmlIgnore(),
     SoapIgnore(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesdocumentos_gestionesdocumentos", "gestionesdocumentos1")>
    Public Property gestionesdocumentos1() As gestionesdocumentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_gestionesdocumentos", "gestionesdocumentos1").Value
        End Get
        Set(value As gestionesdocumentos)
            ' Assigning a record here relates it under the gestionesdocumentos1 role, and
            ' assigning Nothing clears that end.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_gestionesdocumentos", "gestionesdocumentos1").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
    DataMemberAttribute()>
    Public Property gestionesdocumentos1Reference() As EntityReference(Of gestionesdocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_gestionesdocumentos", "gestionesdocumentos1")
        End Get
        Set(value As EntityReference(Of gestionesdocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_gestionesdocumentos", "gestionesdocumentos1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigates to the other role, gestionesdocumentos, of the same association. The property name
    ''' ends in 2 but the role name has no suffix, so keep the role string unchanged when renaming
    ''' the property.
    ''' </summary>
    <XmlIgnore(),
     SoapIgnore(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesdocumentos_gestionesdocumentos", "gestionesdocumentos")>
    Public Property gestionesdocumentos2() As gestionesdocumentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_gestionesdocumentos", "gestionesdocumentos").Value
        End Get
        Set(value As gestionesdocumentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_gestionesdocumentos", "gestionesdocumentos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
    DataMemberAttribute()>
    Public Property gestionesdocumentos2Reference() As EntityReference(Of gestionesdocumentos)
        Get
            ' The role string here must match the one in gestionesdocumentos2; mixing the roles
            ' would return the opposite end of the self-association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_gestionesdocumentos", "gestionesdocumentos")
        End Get
        Set(value As EntityReference(Of gestionesdocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_gestionesdocumentos", "gestionesdocumentos", value)
            End If
        End Set
    End Property

    <XmlIgnore(),
     SoapIgnore(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesdocumentos_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            ' The association name and role must match the BRISATRAModel metadata exactly for the
            ' user link to resolve at run time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionesdocumentos_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            ' Assigning a usuarios entity relates it through FK_gestionesdocumentos_usuarios, and
            ' assigning Nothing clears the link. The idUsuario field is not written by this
            ' setter.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionesdocumentos_usuarios", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
    DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            ' Returns the reference object for the user link, so callers can call Load when the
            ' user has not been loaded yet.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionesdocumentos_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionesdocumentos_usuarios", "usuarios", value)
            End If
        End Set
    End Property

#End Region


End Class

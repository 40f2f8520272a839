' Maps one row of the gestionestramites table in the BRISATRAModel model as an Entity Framework
' EntityObject, so each mapped property setter reports its change to the context's change tracker
' before and after storing the value. Navigation properties reach the related action type,
' procedure and two user rows through the RelationshipManager, keyed by association name. Several
' unmapped read-only properties use the loaded action type's Aplicacion value to decide what
' idAplicacion points at. They then query the owning BRISATRAEntities context for a file, incoming
' register entry, internal communication, outgoing register entry or issued invoice, so they need
' tiposactuacionestramites to be available and the entity to belong to a context.
Imports System.ComponentModel
Imports System.Data.Entity.Validation
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.SqlClient
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsFluentFTP
Imports tsl5.Extensiones
Imports tsWPF

''' <summary>
''' Serializable plus DataContract with IsReference set lets the entity travel through binary and
''' data-contract serializers; IsReference keeps one copy of each object in a graph, so
''' back-references between related entities do not loop.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="gestionestramites")>
<DataContract(IsReference:=True)>
Public Class gestionestramites
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields hold the mapped column values; only the property setters report changes, so
    ''' writing a field directly hides the edit from the change tracker.
    ''' </summary>
    Private _idGestion As Integer
    Private _idTramite As Integer
    Private _idTipoActuacion As Integer
    Private _Detalle As String
    Private _Fecha As DateTime
    Private _FechaFinalizacion As Nullable(Of DateTime)
    Private _idUsuarioCreacion As Nullable(Of Integer)
    Private _idUsuarioFinalizacion As Nullable(Of Integer)
    Private _idAplicacion As Nullable(Of Integer)
    Private _FechaError As Nullable(Of DateTime)
    Private _CausaError As String
    ''' <summary>
    ''' Cache for the file resolved by the Ficheros property; it is not mapped, so the context never
    ''' saves or reloads it, and it keeps its first value even if idAplicacion changes afterwards.
    ''' </summary>
    Private _Ficheros As Ficheros

    ''' <summary>
    ''' Factory filling only the four non-nullable columns; every nullable column stays Nothing.
    ''' Values go through the property setters, so change notifications fire as on any edit; for
    ''' idGestion 0 the key setter does nothing because the field already starts at 0.
    ''' </summary>
    Public Shared Function Creategestionestramites(idGestion As Integer, idTramite As Integer, idTipoActuacion As Integer, fecha As DateTime) As gestionestramites
        Dim gestion As New gestionestramites
        gestion.idGestion = idGestion
        gestion.idTramite = idTramite
        gestion.idTipoActuacion = idTipoActuacion
        gestion.Fecha = fecha
        Return gestion
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idGestion As Integer
        Get
            Return _idGestion
        End Get
        Set(value As Integer)
            ' The equality guard makes re-assigning the current key a no-op, so no change is
            ' reported; Entity Framework does not accept a real key change on an entity already
            ' attached to a context.
            If _idGestion <> value Then
                ReportPropertyChanging("idGestion")
                _idGestion = StructuralObject.SetValidValue(value, "idGestion")
                ReportPropertyChanged("idGestion")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idTramite As Integer
        Get
            Return _idTramite
        End Get
        Set(value As Integer)
            ' Unlike the key, non-key setters report a change even when the new value equals the
            ' old one.
            ReportPropertyChanging("idTramite")
            _idTramite = StructuralObject.SetValidValue(value, "idTramite")
            ReportPropertyChanged("idTramite")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoActuacion As Integer
        Get
            Return _idTipoActuacion
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idTipoActuacion")
            _idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Detalle As String
        Get
            Return _Detalle
        End Get
        Set(value As String)
            ReportPropertyChanging("Detalle")
            ' The True argument allows Nothing, matching IsNullable:=True; the value is stored as
            ' given.
            _Detalle = StructuralObject.SetValidValue(value, True, "Detalle")
            ReportPropertyChanged("Detalle")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Fecha As DateTime
        Get
            Return _Fecha
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaFinalizacion As Nullable(Of DateTime)
        Get
            Return _FechaFinalizacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaFinalizacion")
            _FechaFinalizacion = StructuralObject.SetValidValue(value, "FechaFinalizacion")
            ReportPropertyChanged("FechaFinalizacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuarioCreacion As Nullable(Of Integer)
        Get
            Return _idUsuarioCreacion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioCreacion")
            _idUsuarioCreacion = StructuralObject.SetValidValue(value, "idUsuarioCreacion")
            ReportPropertyChanged("idUsuarioCreacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuarioFinalizacion As Nullable(Of Integer)
        Get
            Return _idUsuarioFinalizacion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioFinalizacion")
            _idUsuarioFinalizacion = StructuralObject.SetValidValue(value, "idUsuarioFinalizacion")
            ReportPropertyChanged("idUsuarioFinalizacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAplicacion As Nullable(Of Integer)
        Get
            Return _idAplicacion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAplicacion")
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaError As Nullable(Of DateTime)
        Get
            Return _FechaError
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaError")
            _FechaError = StructuralObject.SetValidValue(value, "FechaError")
            ReportPropertyChanged("FechaError")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CausaError As String
        Get
            Return _CausaError
        End Get
        Set(value As String)
            ReportPropertyChanging("CausaError")
            _CausaError = StructuralObject.SetValidValue(value, True, "CausaError")
            ReportPropertyChanged("CausaError")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_gestionestramites_tiposactuacionestramites", "tiposactuacionestramites")>
    Public Property tiposactuacionestramites As tiposactuacionestramites
        Get
            ' Reads the related action type through the
            ' FK_gestionestramites_tiposactuacionestramites association; the result is whatever
            ' the relationship manager holds, which can be Nothing when the reference is not
            ' loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_gestionestramites_tiposactuacionestramites", "tiposactuacionestramites").Value
        End Get
        Set(value As tiposactuacionestramites)
            ' Assigning goes through the same reference object, so the association itself is
            ' updated, not just a local field.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_gestionestramites_tiposactuacionestramites", "tiposactuacionestramites").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property tiposactuacionestramitesReference As EntityReference(Of tiposactuacionestramites)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_gestionestramites_tiposactuacionestramites", "tiposactuacionestramites")
        End Get
        Set(value As EntityReference(Of tiposactuacionestramites))
            ' A Nothing value is ignored, leaving the existing reference in place; a non-null one
            ' is attached with InitializeRelatedReference, which is how serializers restore the
            ' reference object.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_gestionestramites_tiposactuacionestramites", "tiposactuacionestramites", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_gestionestramites_tramites", "tramites")>
    Public Property tramites As tramites
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_gestionestramites_tramites", "tramites").Value
        End Get
        Set(value As tramites)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_gestionestramites_tramites", "tramites").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property tramitesReference As EntityReference(Of tramites)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_gestionestramites_tramites", "tramites")
        End Get
        Set(value As EntityReference(Of tramites))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tramites)("BRISATRAModel.FK_gestionestramites_tramites", "tramites", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_gestionestramites_usuarios", "usuarios")>
    Public Property usuarios As usuarios
        Get
            ' Both usuarios and usuarios1 target the usuarios entity but through different
            ' associations, FK_gestionestramites_usuarios and FK_gestionestramites_usuarios1; only
            ' the string names keep them apart, so copying one block to another must change both
            ' the property and the association name.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionestramites_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionestramites_usuarios", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionestramites_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionestramites_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_gestionestramites_usuarios1", "usuarios")>
    Public Property usuarios1 As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionestramites_usuarios1", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionestramites_usuarios1", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property usuarios1Reference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionestramites_usuarios1", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_gestionestramites_usuarios1", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Carries no DataMember or Edm attribute, so the file is neither mapped nor included in
    ''' data-contract serialization.
    ''' </summary>
    Public Property Ficheros As Ficheros
        Get
            If _Ficheros Is Nothing Then
                ' Reads tiposactuacionestramites.Aplicacion without a null check, so the action
                ' type must be loaded or the read throws a NullReferenceException.
                Select Case Me.tiposactuacionestramites.Aplicacion
                    Case tiposactuacionestramites.AplicacionesEnum.DOCUMENTO
                        If Me.idAplicacion.HasValue Then
                            ' First throws when no Ficheros row has idFichero equal to
                            ' idAplicacion, and DirectCast throws when the context is not a
                            ' BRISATRAEntities. A found file is cached, so later reads skip the
                            ' query; for example idAplicacion 42 loads the file with idFichero 42
                            ' once.
                            _Ficheros = DirectCast(Me.ObtieneContexto, BRISATRAEntities).Ficheros.First(Function(x) x.idFichero = Me.idAplicacion)
                            Return _Ficheros
                        End If
                    ' A DOCUMENTO action with no idAplicacion falls past the Case above and the
                    ' getter ends returning Nothing; any other application type also yields
                    ' Nothing. Neither path fills the cache, so the action type is checked again
                    ' on every read.
                    Case Else
                        Ficheros = Nothing
                End Select
            Else
                Return _Ficheros
            End If
        End Get
        Set(value As Ficheros)
            ' The setter bypasses the query and lets callers supply a file directly; a non-null
            ' value then wins over idAplicacion on later reads.
            _Ficheros = value
        End Set
    End Property

    ''' <summary>
    ''' Plain in-memory stream slot with no mapping or DataMember, so the context never saves or
    ''' loads its content.
    ''' </summary>
    Public Property FicheroTMP As System.IO.MemoryStream

    ''' <summary>
    ''' Descripción de la situación del trámite
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property DescripcionSituacion As String
        Get
            ' Returns the description of the situation linked to the action type, or an empty
            ' string when no action type is available; the action type's situacionestramites must
            ' itself be set or this throws.
            If Me.tiposactuacionestramites IsNot Nothing Then
                Return Me.tiposactuacionestramites.situacionestramites.Descripcion
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Obtiene la descripción de la actuación
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property DescripcionTipoActuacion As String
        Get
            If Me.tiposactuacionestramites IsNot Nothing Then
                ' A missing action type gives an empty string instead of Nothing.
                Return Me.tiposactuacionestramites.CodigoDescripcion
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Devuelve el número de registro de la comunicación
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property Enlace As String
        Get
            Dim sResultado = ""

            If Me.tiposactuacionestramites IsNot Nothing Then
                ' Each read runs a new query against this context, and the result is not cached.
                ' DirectCast throws if the context is not a BRISATRAEntities.
                Dim contexto As BRISATRAEntities = DirectCast(Me.ObtieneContexto, BRISATRAEntities)
                ' Each Aplicacion value selects the table idAplicacion refers to; values without a
                ' Case, including DOCUMENTO, leave the result empty. For FACTURA with idAplicacion
                ' 42 the result is NumeroFactura of the issued invoice with idFactura 42, or an
                ' empty string if none exists.
                Select Case Me.tiposactuacionestramites.Aplicacion
                    Case tiposactuacionestramites.AplicacionesEnum.REGISTRO_ENTRADA
                        Dim re = contexto.RegistroEntrada.FirstOrDefault(Function(x) x.idRegistroEntrada = Me.idAplicacion)
                        If re IsNot Nothing Then
                            sResultado = re.NumeroRegistro
                        End If
                    Case tiposactuacionestramites.AplicacionesEnum.COMUNICACIÓN_INTERNA
                        Dim ci = contexto.comunicacionesinternas.FirstOrDefault(Function(x) x.idComunicacion = Me.idAplicacion)
                        If ci IsNot Nothing Then
                            ' Internal communications yield no register number here, so the link
                            ' text is the communication id itself, for example "17".
                            sResultado = ci.idComunicacion.ToString
                        End If
                    Case tiposactuacionestramites.AplicacionesEnum.REGISTRO_SALIDA
                        Dim rs = contexto.RegistroSalida.FirstOrDefault(Function(x) x.idRegistroSalida = Me.idAplicacion)
                        If rs IsNot Nothing Then
                            sResultado = rs.NumeroRegistro
                        End If
                    Case tiposactuacionestramites.AplicacionesEnum.FACTURA
                        Dim fe = contexto.facturasemitidas.FirstOrDefault(Function(x) x.idFactura = Me.idAplicacion)
                        If fe IsNot Nothing Then
                            sResultado = fe.NumeroFactura
                        End If
                End Select
            End If
            Return sResultado
        End Get
    End Property
End Class

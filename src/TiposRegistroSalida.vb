' Represents one row of TiposRegistroSalida in the BRISATRAModel conceptual model as an Entity
' Framework EntityObject. Scalar columns live in private fields and are exposed through properties
' that notify the object context before and after each write. Related rows are not stored in
' fields. Single references (Agrupaciones, Colegiados, Entidades, FirmantesRegistro, Personas) and
' the RegistroSalida and ValidadoresTiposRegistroSalida collections are fetched on every access
' from the RelationshipManager by relationship name and role. The members in the Propiedades
' region pick a branch from the scalar ids and then read those references to build display text,
' so they depend on the related entities being loaded.
Imports System.Linq.Dynamic.Core

Imports System.Data.Entity
Imports System.Data.Entity.Core
Imports System.Data.Entity.Core.Objects

''' <summary>
''' Serializable allows binary serialization. DataContract with IsReference:=True makes the data
''' contract serializer keep object identity, so an object reached twice in the graph, such as a
''' related entity that points back here, is written once and then referenced.
''' </summary>
<Global.System.Serializable()>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityType(NamespaceName:="BRISATRAModel", Name:="TiposRegistroSalida")>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class TiposRegistroSalida
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    ''' <summary>
    ''' Backing fields, read and written only through the properties below so that every change
    ''' passes the change-notification calls; an instance made with New starts with Nothing strings,
    ''' zero key and unset nullable values until assigned.
    ''' </summary>
    Private _idTipoRegistroSalida As Integer
    Private _Descripcion As String
    Private _FechaAlta As Date
    Private _FechaBaja As Date?
    Private _idColegiado As Integer?
    Private _idEntidad As Integer?
    Private _idPersona As Integer?
    Private _Ubicacion As String
    Private _idFirmante As Integer?
    Private _Contenido As String
    Private _idAgrupacion As Integer?
    Private _Asunto As String
    Private _Cuerpo As String
    Private _idDepartamento As Integer?

    ''' <summary>
    ''' Factory that fills the three columns mapped with IsNullable:=False (key, Descripcion,
    ''' FechaAlta) and leaves every optional column unset. It goes through the property setters, so
    ''' the same validation applies and a Nothing descripcion throws there. Example:
    ''' CreateTiposRegistroSalida(4, "Aviso", fecha) yields an object with key 4, that description
    ''' and that FechaAlta, with all optional ids Nothing.
    ''' </summary>
    Public Shared Function CreateTiposRegistroSalida(ByVal idTipoRegistroSalida As Integer, ByVal descripcion As String, ByVal fechaAlta As Date) As TiposRegistroSalida
        Dim nuevoTipo As TiposRegistroSalida = New TiposRegistroSalida()
        nuevoTipo.idTipoRegistroSalida = idTipoRegistroSalida
        nuevoTipo.Descripcion = descripcion
        nuevoTipo.FechaAlta = fechaAlta
        Return nuevoTipo
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True marks this as the identity the object context uses to track and look
    ''' up the instance.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idTipoRegistroSalida As Integer
        Get
            Return _idTipoRegistroSalida
        End Get
        Set(value As Integer)
            ' Only this setter skips notification when the value is unchanged, so reassigning the
            ' same key raises no events; the setters below notify on every write, even of an equal
            ' value.
            If Not (_idTipoRegistroSalida = value) Then
                ' ReportPropertyChanging must come before the field write and
                ' ReportPropertyChanged after it, so the change tracker records the old value and
                ' then marks the property modified; for an entity already attached to a context,
                ' Entity Framework rejects a key change at this call.
                ReportPropertyChanging("idTipoRegistroSalida")
                ' The value-type overload of SetValidValue takes no nullability flag, since an
                ' Integer cannot be Nothing.
                _idTipoRegistroSalida = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoRegistroSalida")
                ReportPropertyChanged("idTipoRegistroSalida")
            End If
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            ' The False argument declares the string non-nullable: SetValidValue throws a
            ' ConstraintException when value is Nothing, so Descripcion cannot be cleared, while
            ' an empty string still passes.
            _Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaAlta As Date
        Get
            Return _FechaAlta
        End Get
        Set(value As Date)
            ' Date is a value type, so no nullability check is possible; a field never assigned
            ' holds Date.MinValue.
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaBaja As Date?
        Get
            Return _FechaBaja
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaBaja")
            ' Nothing is accepted here and clears the column, matching IsNullable:=True in the
            ' mapping.
            _FechaBaja = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    ''' <summary>
    ''' Foreign-key id paired with the Colegiados reference; Destinatario tests this id, not the
    ''' reference, to decide whether to read the colegiado's name.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idColegiado As Integer?
        Get
            Return _idColegiado
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idColegiado")
            _idColegiado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property

    ''' <summary>
    ''' Checked by Destinatario before idColegiado, so when both are set the entity's name is the
    ''' one shown.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idEntidad As Integer?
        Get
            Return _idEntidad
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idEntidad")
            _idEntidad = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idEntidad")
            ReportPropertyChanged("idEntidad")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idPersona As Integer?
        Get
            Return _idPersona
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idPersona")
            _idPersona = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPersona")
            ReportPropertyChanged("idPersona")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Ubicacion As String
        Get
            Return _Ubicacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Ubicacion")
            ' True as the second argument allows Nothing; Contenido, Asunto and Cuerpo use the
            ' same nullable string check.
            _Ubicacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Ubicacion")
            ReportPropertyChanged("Ubicacion")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idFirmante As Integer?
        Get
            Return _idFirmante
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idFirmante")
            _idFirmante = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFirmante")
            ReportPropertyChanged("idFirmante")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Contenido As String
        Get
            Return _Contenido
        End Get
        Set(value As String)
            ReportPropertyChanging("Contenido")
            _Contenido = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Contenido")
            ReportPropertyChanged("Contenido")
        End Set
    End Property

    ''' <summary>
    ''' Remitente tests this id together with idPersona to choose between the group name, the
    ''' person's name, or both.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idAgrupacion As Integer?
        Get
            Return _idAgrupacion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idAgrupacion")
            _idAgrupacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAgrupacion")
            ReportPropertyChanged("idAgrupacion")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Asunto As String
        Get
            Return _Asunto
        End Get
        Set(value As String)
            ReportPropertyChanging("Asunto")
            _Asunto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Asunto")
            ReportPropertyChanged("Asunto")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Cuerpo As String
        Get
            Return _Cuerpo
        End Get
        Set(value As String)
            ReportPropertyChanging("Cuerpo")
            _Cuerpo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Cuerpo")
            ReportPropertyChanged("Cuerpo")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idDepartamento As Integer?
        Get
            Return _idDepartamento
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idDepartamento")
            ' Besides direct assignment, idDepartamento_Nulable also writes through this setter,
            ' but only with non-null values.
            _idDepartamento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDepartamento")
            ReportPropertyChanged("idDepartamento")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the navigation out of XML and SOAP serialization while
    ''' DataMember keeps it in data contract serialization. No field backs it: each get and set asks
    ''' the RelationshipManager for the reference under relationship
    ''' FK_TiposRegistroSalida_Agrupaciones and role Agrupaciones, so both strings must match the
    ''' model exactly or the lookup fails.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore()>
    <Global.System.Xml.Serialization.SoapIgnore()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_TiposRegistroSalida_Agrupaciones", "Agrupaciones")>
    Public Property Agrupaciones As Agrupaciones
        Get
            ' Value is Nothing when no related Agrupaciones entity is attached or loaded into the
            ' reference.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Agrupaciones)("BRISATRAModel.FK_TiposRegistroSalida_Agrupaciones", "Agrupaciones").Value
        End Get
        Set(value As Agrupaciones)
            ' Assigning an entity replaces the related row through the shared EntityReference;
            ' assigning Nothing removes the relationship.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Agrupaciones)("BRISATRAModel.FK_TiposRegistroSalida_Agrupaciones", "Agrupaciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, which callers can use to check IsLoaded or call Load
    ''' before reading Agrupaciones; Browsable(False) hides it from designer property grids.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AgrupacionesReference As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Agrupaciones)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Agrupaciones)("BRISATRAModel.FK_TiposRegistroSalida_Agrupaciones", "Agrupaciones")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Agrupaciones))
            ' A Nothing value is ignored, so the relationship is never removed through this
            ' setter; a non-null reference is passed to InitializeRelatedReference to bind it to
            ' this entity under the same relationship and role.
            If value IsNot Nothing Then CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Agrupaciones)("BRISATRAModel.FK_TiposRegistroSalida_Agrupaciones", "Agrupaciones", value)
        End Set
    End Property

    ''' <summary>
    ''' Same lookup pattern as Agrupaciones, for the Colegiados relationship; Destinatario reads
    ''' ApellidosNombreNumeroColegiado through this property.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore()>
    <Global.System.Xml.Serialization.SoapIgnore()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_TiposRegistroSalida_Colegiados", "Colegiados")>
    Public Property Colegiados As Colegiados
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_TiposRegistroSalida_Colegiados", "Colegiados").Value
        End Get
        Set(value As Colegiados)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_TiposRegistroSalida_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    <Global.System.ComponentModel.Browsable(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ColegiadosReference As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_TiposRegistroSalida_Colegiados", "Colegiados")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados))
            If value IsNot Nothing Then CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_TiposRegistroSalida_Colegiados", "Colegiados", value)
        End Set
    End Property

    ''' <summary>
    ''' Entidades navigation, same pattern; Destinatario prefers its RazonSocial over the
    ''' colegiado's name.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore()>
    <Global.System.Xml.Serialization.SoapIgnore()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_TiposRegistroSalida_Entidades", "Entidades")>
    Public Property Entidades As Entidades
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_TiposRegistroSalida_Entidades", "Entidades").Value
        End Get
        Set(value As Entidades)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_TiposRegistroSalida_Entidades", "Entidades").Value = value
        End Set
    End Property

    <Global.System.ComponentModel.Browsable(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EntidadesReference As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Entidades)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_TiposRegistroSalida_Entidades", "Entidades")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Entidades))
            If value IsNot Nothing Then CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Entidades)("BRISATRAModel.FK_TiposRegistroSalida_Entidades", "Entidades", value)
        End Set
    End Property

    ''' <summary>
    ''' FirmantesRegistro navigation, resolved through the RelationshipManager in the same way as
    ''' Agrupaciones.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore()>
    <Global.System.Xml.Serialization.SoapIgnore()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_TiposRegistroSalida_FirmantesRegistro", "FirmantesRegistro")>
    Public Property FirmantesRegistro As FirmantesRegistro
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_TiposRegistroSalida_FirmantesRegistro", "FirmantesRegistro").Value
        End Get
        Set(value As FirmantesRegistro)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_TiposRegistroSalida_FirmantesRegistro", "FirmantesRegistro").Value = value
        End Set
    End Property

    <Global.System.ComponentModel.Browsable(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FirmantesRegistroReference As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of FirmantesRegistro)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_TiposRegistroSalida_FirmantesRegistro", "FirmantesRegistro")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of FirmantesRegistro))
            If value IsNot Nothing Then CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_TiposRegistroSalida_FirmantesRegistro", "FirmantesRegistro", value)
        End Set
    End Property

    ''' <summary>
    ''' Personas navigation, same pattern; Remitente reads ApellidosNombre through it.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore()>
    <Global.System.Xml.Serialization.SoapIgnore()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_TiposRegistroSalida_Personas", "Personas")>
    Public Property Personas As Personas
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_TiposRegistroSalida_Personas", "Personas").Value
        End Get
        Set(value As Personas)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_TiposRegistroSalida_Personas", "Personas").Value = value
        End Set
    End Property

    <Global.System.ComponentModel.Browsable(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PersonasReference As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Personas)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_TiposRegistroSalida_Personas", "Personas")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Personas))
            If value IsNot Nothing Then CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_TiposRegistroSalida_Personas", "Personas", value)
        End Set
    End Property

    ''' <summary>
    ''' Many side of the relationship: the RegistroSalida rows that point at this type. The getter
    ''' returns the EntityCollection held by the RelationshipManager, so adding to or removing from
    ''' it changes relationships tracked by the context. The setter ignores Nothing and hands a
    ''' non-null collection to InitializeRelatedCollection.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore()>
    <Global.System.Xml.Serialization.SoapIgnore()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_TiposRegistroSalida", "RegistroSalida")>
    Public Property RegistroSalida As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of RegistroSalida)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_TiposRegistroSalida", "RegistroSalida")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of RegistroSalida))
            If value IsNot Nothing Then CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_TiposRegistroSalida", "RegistroSalida", value)
        End Set
    End Property

    ''' <summary>
    ''' Collection of ValidadoresTiposRegistroSalida rows, resolved and initialized exactly like
    ''' RegistroSalida.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore()>
    <Global.System.Xml.Serialization.SoapIgnore()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("BRISATRAModel", "FK_ValidadoresTiposRegistroSalida_TiposRegistroSalida", "ValidadoresTiposRegistroSalida")>
    Public Property ValidadoresTiposRegistroSalida As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of ValidadoresTiposRegistroSalida)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ValidadoresTiposRegistroSalida)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_TiposRegistroSalida", "ValidadoresTiposRegistroSalida")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of ValidadoresTiposRegistroSalida))
            If value IsNot Nothing Then CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ValidadoresTiposRegistroSalida)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_TiposRegistroSalida", "ValidadoresTiposRegistroSalida", value)
        End Set
    End Property

#Region "Propiedades"
    ''' <summary>
    ''' Recipient text in which an Entidades row wins over a Colegiados row. The branch is chosen on
    ''' the scalar ids and only then is the navigation read, so the matching related entity must
    ''' already be loaded; if its Value is Nothing, the member access throws NullReferenceException.
    ''' Example: idEntidad = 2 with idColegiado = 9 returns Entidades.RazonSocial, and both unset
    ''' returns the fixed unknown marker.
    ''' </summary>
    Public ReadOnly Property Destinatario As String
        Get
            If idEntidad.HasValue Then
                Return Entidades.RazonSocial
            Else
                If idColegiado.HasValue Then
                    Return Colegiados.ApellidosNombreNumeroColegiado
                Else
                    ' Reached only when neither id is set; no navigation is touched on this path,
                    ' so it works on an unloaded entity.
                    Return "** DESCONOCIDO **"
                End If
            End If
        End Get
    End Property
    ''' <summary>
    ''' Sender text built from the Agrupaciones and Personas references. Example: with idAgrupacion
    ''' = 3 and idPersona = 7 it returns the group Nombre followed by the person's ApellidosNombre
    ''' in parentheses; only idAgrupacion gives Nombre alone, only idPersona gives ApellidosNombre
    ''' alone, and neither gives an empty string. As in Destinatario, any reference whose id is set
    ''' must be loaded before this is read.
    ''' </summary>
    Public ReadOnly Property Remitente As String
        Get
            ' And, not AndAlso, evaluates both HasValue checks; both are free of side effects, so
            ' the result equals a short-circuit test.
            If idAgrupacion.HasValue And idPersona.HasValue Then
                Return Agrupaciones.Nombre & " (" & Personas.ApellidosNombre & ")"
            Else
                If idAgrupacion.HasValue Then
                    Return Agrupaciones.Nombre
                Else
                    If idPersona.HasValue Then
                        Return Personas.ApellidosNombre
                    Else
                        ' An empty string, unlike the marker Destinatario uses, so callers get
                        ' blank text when no sender is recorded.
                        Return ""
                    End If
                End If
            End If
        End Get
    End Property
    ''' <summary>
    ''' Nullable-typed wrapper over idDepartamento: the getter passes the value through unchanged,
    ''' but the setter can only store a department, never clear one.
    ''' </summary>
    Public Property idDepartamento_Nulable As Integer?
        Get
            Return idDepartamento
        End Get
        Set(value As Integer?)
            ' Nothing is ignored. Example: with idDepartamento = 5, assigning Nothing leaves 5 and
            ' assigning 8 stores 8, with notification through the idDepartamento setter; clearing
            ' requires setting idDepartamento directly.
            If value.HasValue Then idDepartamento = value
        End Set
    End Property
#End Region

End Class

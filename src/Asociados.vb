' Entity Framework entity for one row of the Asociados set in BRISATRAModel. A row links a
' Sociedades record to a Colegiados or an Entidades record, carries a participation percentage,
' and has three optional Enumeraciones lookups. Each scalar setter sends its write through
' ReportPropertyChanging, StructuralObject.SetValidValue and ReportPropertyChanged, so the change
' tracker and PropertyChanged listeners see it. Navigation properties keep no fields: on every
' call they ask the RelationshipManager for the reference by relationship name and role. A
' hand-added region adds unmapped display fields, which RellenaCamposTemporales fills from the
' loaded related rows, and a Profesion string.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference True makes DataContract serialization keep object identity. Cycles formed through
''' the navigation properties between related entities are then written as references instead of
''' being repeated.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Asociados")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class Asociados
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Sets only the non-nullable members, and it sets them through the property setters, so change
    ''' notifications fire even on this fresh, detached object. The nullable ids start as Nothing
    ''' and no navigation is filled. Example: CreateAsociados(5, 2, 25.0) gives idAsociado 5,
    ''' idSociedad 2, PorcentajeParticipacion 25.0, and idColegiado and idEntidad Nothing.
    ''' </summary>
    Public Shared Function CreateAsociados(idAsociado As Int32, idSociedad As Int32, porcentajeParticipacion As Double) As Asociados
        Dim nuevoAsociado As Asociados = New Asociados
        nuevoAsociado.idAsociado = idAsociado
        nuevoAsociado.idSociedad = idSociedad
        nuevoAsociado.PorcentajeParticipacion = porcentajeParticipacion
        Return nuevoAsociado
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Entity key. Its setter is the only one in this class that compares before reporting.
    ''' Assigning the value it already holds does nothing, while a different value goes through the
    ''' full change-reporting path.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idAsociado() As Int32
        Get
            Return _idAsociado
        End Get
        Set(ByVal value As Int32)
            ' Skipping equal values means ReportPropertyChanging is never called on the key when
            ' nothing changes. For example, the factory passing 0 to a new object, whose field
            ' already defaults to 0, leaves the tracker untouched.
            If _idAsociado <> value Then
                ReportPropertyChanging("idAsociado")
                ' A non-nullable Int32 has no null to reject, so SetValidValue passes the value
                ' through unchanged.
                _idAsociado = StructuralObject.SetValidValue(value, "idAsociado")
                ReportPropertyChanged("idAsociado")
            End If
        End Set
    End Property
    Private _idAsociado As Int32

    ''' <summary>
    ''' Nullable lookup id for which Nothing is valid. Unlike the key, this setter and every other
    ''' non-key setter report a change on each assignment, even when the same value is assigned
    ''' again.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTipo() As Nullable(Of Int32)
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idEntidad() As Nullable(Of Int32)
        Get
            Return _idEntidad
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ReportPropertyChanging("idEntidad")
            _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
            ReportPropertyChanged("idEntidad")
        End Set
    End Property
    Private _idEntidad As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idCargo() As Nullable(Of Int32)
        Get
            Return _idCargo
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ReportPropertyChanging("idCargo")
            _idCargo = StructuralObject.SetValidValue(value, "idCargo")
            ReportPropertyChanged("idCargo")
        End Set
    End Property
    Private _idCargo As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idProfesion() As Nullable(Of Int32)
        Get
            Return _idProfesion
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ReportPropertyChanging("idProfesion")
            _idProfesion = StructuralObject.SetValidValue(value, "idProfesion")
            ReportPropertyChanged("idProfesion")
        End Set
    End Property
    Private _idProfesion As Nullable(Of Int32)

    ''' <summary>
    ''' RellenaCamposTemporales branches on whether this has a value. When it is set, the display
    ''' fields come from Colegiados; when it is Nothing, they come from Entidades.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idColegiado() As Nullable(Of Int32)
        Get
            Return _idColegiado
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ReportPropertyChanging("idColegiado")
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Nullable(Of Int32)

    ''' <summary>
    ''' Required in the model but not part of the key. CreateAsociados takes it as a parameter
    ''' alongside the key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idSociedad() As Int32
        Get
            Return _idSociedad
        End Get
        Set(ByVal value As Int32)
            ReportPropertyChanging("idSociedad")
            _idSociedad = StructuralObject.SetValidValue(value, "idSociedad")
            ReportPropertyChanged("idSociedad")
        End Set
    End Property
    Private _idSociedad As Int32

    ''' <summary>
    ''' SetValidValue only guards against null, which a Double cannot be. Any value, including
    ''' negatives or values above 100, is stored as given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property PorcentajeParticipacion() As Double
        Get
            Return _PorcentajeParticipacion
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PorcentajeParticipacion")
            _PorcentajeParticipacion = StructuralObject.SetValidValue(value, "PorcentajeParticipacion")
            ReportPropertyChanged("PorcentajeParticipacion")
        End Set
    End Property
    Private _PorcentajeParticipacion As Double

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' Lookup reached through the relationship FK_Asociados_Cargo. Both get and set fetch the
    ''' EntityReference anew by relationship name and target role. The getter returns Nothing when
    ''' that reference holds no entity, and the setter changes the relationship through the
    ''' reference's Value.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Asociados_Cargo", "Enumeraciones")> _
    Public Property Enumeraciones() As Enumeraciones
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_Cargo", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_Cargo", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the same EntityReference so callers can load it and serializers can carry it;
    ''' Browsable False hides it from property grids. The setter only acts on a non-null reference,
    ''' passing it to InitializeRelatedReference; assigning Nothing leaves the current reference as
    ''' it is.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_Cargo", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            If Not value Is Nothing Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_Cargo", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related Colegiados through FK_Asociados_Colegiados. RellenaCamposTemporales reads
    ''' RazonSocial and NIF from it when idColegiado has a value.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Asociados_Colegiados", "Colegiados")> _
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Asociados_Colegiados", "Colegiados").Value
        End Get
        Set(ByVal value As Colegiados)
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Asociados_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Asociados_Colegiados", "Colegiados")
        End Get
        Set(ByVal value As EntityReference(Of Colegiados))
            If Not value Is Nothing Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_Asociados_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related Entidades through FK_Asociados_Entidad. This is the fallback source in
    ''' RellenaCamposTemporales, where its CIF goes into NIF_TMP.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Asociados_Entidad", "Entidades")> _
    Public Property Entidades() As Entidades
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_Asociados_Entidad", "Entidades").Value
        End Get
        Set(ByVal value As Entidades)
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_Asociados_Entidad", "Entidades").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property EntidadesReference() As EntityReference(Of Entidades)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_Asociados_Entidad", "Entidades")
        End Get
        Set(ByVal value As EntityReference(Of Entidades))
            If Not value Is Nothing Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Entidades)("BRISATRAModel.FK_Asociados_Entidad", "Entidades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' A second link to the same Enumeraciones type. It differs from Enumeraciones and
    ''' Enumeraciones2 only in the relationship name FK_Asociados_Profesion, so swapping these names
    ''' would read the wrong lookup. The Profesion property reads its Descripcion.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Asociados_Profesion", "Enumeraciones")> _
    Public Property Enumeraciones1() As Enumeraciones
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_Profesion", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_Profesion", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property Enumeraciones1Reference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_Profesion", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            If Not value Is Nothing Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_Profesion", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related Sociedades through FK_Asociados_Sociedades, using the same per-call reference
    ''' lookup.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Asociados_Sociedades", "Sociedades")> _
    Public Property Sociedades() As Sociedades
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_Asociados_Sociedades", "Sociedades").Value
        End Get
        Set(ByVal value As Sociedades)
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_Asociados_Sociedades", "Sociedades").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property SociedadesReference() As EntityReference(Of Sociedades)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_Asociados_Sociedades", "Sociedades")
        End Get
        Set(ByVal value As EntityReference(Of Sociedades))
            If Not value Is Nothing Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Sociedades)("BRISATRAModel.FK_Asociados_Sociedades", "Sociedades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The third Enumeraciones link, distinguished by the relationship name
    ''' FK_Asociados_TipoAsociado.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Asociados_TipoAsociado", "Enumeraciones")> _
    Public Property Enumeraciones2() As Enumeraciones
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_TipoAsociado", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_TipoAsociado", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property Enumeraciones2Reference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_TipoAsociado", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            If Not value Is Nothing Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Asociados_TipoAsociado", "Enumeraciones", value)
            End If
        End Set
    End Property

#End Region

#Region "Añadido a la entidad generada de manera automática"

    'Campos temporales
    Public Property Eliminar_TMP As Boolean
    ''' <summary>
    ''' These plain auto-properties have no Edm or DataMember attributes. The model does not map
    ''' them and DataContract serialization leaves them out, so they hold values only in memory for
    ''' the current object.
    ''' </summary>
    Public Property RazonSocial_TMP As String
    ''' <summary>
    ''' Receives NIF from Colegiados or CIF from Entidades, so consumers read one column whichever
    ''' source the row uses.
    ''' </summary>
    Public Property NIF_TMP As String

    'Con los nombres de tablas relacionados poblamos los campos temporales
    Public Shared Sub RellenaCamposTemporales(la As List(Of Asociados))
        ' la must not be Nothing, because For Each over Nothing throws; an empty list simply does
        ' nothing. Each row's chosen navigation must already be loaded. If Colegiados or Entidades
        ' is Nothing, the member access throws, rows already processed keep their values, and
        ' later rows stay unfilled.
        For Each r In la
            ' Only idColegiado decides the source; idEntidad is never checked. A row with
            ' idColegiado 7 copies from Colegiados even if idEntidad is also set, and a row with
            ' neither id takes the Entidades branch.
            If r.idColegiado.HasValue Then 'Colegiado
                r.RazonSocial_TMP = r.Colegiados.RazonSocial
                r.NIF_TMP = r.Colegiados.NIF
            Else 'Entidad
                r.RazonSocial_TMP = r.Entidades.RazonSocial
                ' Entidades supplies CIF where Colegiados supplies NIF, and both end up in the
                ' same NIF_TMP field.
                r.NIF_TMP = r.Entidades.CIF
            End If
        Next
    End Sub

    'Devolvemos el nombre de la profesion, para mostrarlo en las consultas
    Public ReadOnly Property Profesion As String
        Get
            ' Reads through the FK_Asociados_Profesion navigation. When that entity is not set,
            ' this returns an empty string instead of throwing, unlike the member accesses in
            ' RellenaCamposTemporales.
            If Enumeraciones1 IsNot Nothing Then Return Enumeraciones1.Descripcion
            Return ""
        End Get
    End Property

#End Region

End Class

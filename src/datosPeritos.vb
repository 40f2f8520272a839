' Maps one database row of per-expert data to an Entity Framework object, so that an ObjectContext
' can track it and a DataContractSerializer can carry it. Each scalar setter wraps its assignment
' in ReportPropertyChanging and ReportPropertyChanged, and those calls are how the context records
' original values and marks the entity modified. Every navigation property looks up its
' relationship in the inherited RelationshipManager by a relationship name and a target role name.
' The datospartidosjudiciales collection here and the datosperitos reference on
' datospartidosjudiciales use the same relationship, so they are two ends of one link.
' Createdatosperitos fills only the non-nullable members and goes through the same setters.
Imports System.ComponentModel
Imports System.Data.Entity
Imports System.Data.Entity.Migrations
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Linq.Dynamic.Core
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' DataContract with IsReference set to True writes shared objects once and refers back to them.
''' Without it, the two-way link with datospartidosjudiciales would recurse without end during
''' serialization.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="datosperitos")>
<DataContract(IsReference:=True)>
Public Class datosperitos
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key. Only the idDatosPerito setter checks whether the value has
    ''' changed before writing it.
    ''' </summary>
    Private _idDatosPerito As Integer
    Private _idColegiado As Integer
    Private _FechaInscripcion As DateTime
    Private _JusticiaGratuita As Boolean
    Private _PerteneceAPYFCOAS As Boolean
    Private _QuierePertenecerAPYFCOAS As Boolean
    Private _CesionDatos As Boolean
    Private _idInscripcion As Integer
    ''' <summary>
    ''' Both registry IDs may be Nothing. Createdatosperitos never sets them, so a new entity starts
    ''' without either link.
    ''' </summary>
    Private _idRegistroEntrada As Nullable(Of Integer)
    Private _idRegistroEntradaAnterior As Nullable(Of Integer)

    ''' <summary>
    ''' A parameterless constructor is required so that Entity Framework can materialize rows and
    ''' serializers can create instances.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Each assignment passes through its property setter, so change notifications fire even on a
    ''' detached object. idRegistroEntrada and idRegistroEntradaAnterior are not parameters and
    ''' remain Nothing.
    ''' </summary>
    Public Shared Function Createdatosperitos(ByVal idDatosPerito As Integer, ByVal idColegiado As Integer, ByVal fechaInscripcion As DateTime, ByVal justiciaGratuita As Boolean, ByVal perteneceAPYFCOAS As Boolean, ByVal quierePertenecerAPYFCOAS As Boolean, ByVal cesionDatos As Boolean, ByVal idInscripcion As Integer) As datosperitos
        Dim item As datosperitos = New datosperitos()
        item.idDatosPerito = idDatosPerito
        item.idColegiado = idColegiado
        item.FechaInscripcion = fechaInscripcion
        item.JusticiaGratuita = justiciaGratuita
        item.PerteneceAPYFCOAS = perteneceAPYFCOAS
        item.QuierePertenecerAPYFCOAS = quierePertenecerAPYFCOAS
        item.CesionDatos = cesionDatos
        item.idInscripcion = idInscripcion
        Return item
    End Function

    ''' <summary>
    ''' EntityKeyProperty marks this as the key that the context uses to identify the entity.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idDatosPerito() As Integer
        Get
            Return _idDatosPerito
        End Get
        Set(ByVal value As Integer)
            ' The key setter does nothing when the value is unchanged. For example, setting 5 when
            ' the key is already 5 raises no notifications. The other setters report a change even
            ' when the same value is assigned again.
            If Not (_idDatosPerito = value) Then
                ' The Changing call must come before the write and the Changed call after it, so
                ' that the context can capture the old value before it is replaced.
                ReportPropertyChanging("idDatosPerito")
                _idDatosPerito = StructuralObject.SetValidValue(value, "idDatosPerito")
                ReportPropertyChanged("idDatosPerito")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idColegiado() As Integer
        Get
            Return _idColegiado
        End Get
        Set(ByVal value As Integer)
            ' No equality check here, so assigning the current value still raises both
            ' notifications.
            ReportPropertyChanging("idColegiado")
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaInscripcion() As DateTime
        Get
            Return _FechaInscripcion
        End Get
        Set(ByVal value As DateTime)
            ReportPropertyChanging("FechaInscripcion")
            _FechaInscripcion = StructuralObject.SetValidValue(value, "FechaInscripcion")
            ReportPropertyChanged("FechaInscripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property JusticiaGratuita() As Boolean
        Get
            Return _JusticiaGratuita
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("JusticiaGratuita")
            _JusticiaGratuita = StructuralObject.SetValidValue(value, "JusticiaGratuita")
            ReportPropertyChanged("JusticiaGratuita")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PerteneceAPYFCOAS() As Boolean
        Get
            Return _PerteneceAPYFCOAS
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PerteneceAPYFCOAS")
            _PerteneceAPYFCOAS = StructuralObject.SetValidValue(value, "PerteneceAPYFCOAS")
            ReportPropertyChanged("PerteneceAPYFCOAS")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property QuierePertenecerAPYFCOAS() As Boolean
        Get
            Return _QuierePertenecerAPYFCOAS
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("QuierePertenecerAPYFCOAS")
            _QuierePertenecerAPYFCOAS = StructuralObject.SetValidValue(value, "QuierePertenecerAPYFCOAS")
            ReportPropertyChanged("QuierePertenecerAPYFCOAS")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CesionDatos() As Boolean
        Get
            Return _CesionDatos
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("CesionDatos")
            _CesionDatos = StructuralObject.SetValidValue(value, "CesionDatos")
            ReportPropertyChanged("CesionDatos")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idInscripcion() As Integer
        Get
            Return _idInscripcion
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idInscripcion")
            _idInscripcion = StructuralObject.SetValidValue(value, "idInscripcion")
            ReportPropertyChanged("idInscripcion")
        End Set
    End Property

    ''' <summary>
    ''' IsNullable is True, so Nothing is accepted and passes through SetValidValue unchanged.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idRegistroEntrada() As Nullable(Of Integer)
        Get
            Return _idRegistroEntrada
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idRegistroEntrada")
            _idRegistroEntrada = StructuralObject.SetValidValue(value, "idRegistroEntrada")
            ReportPropertyChanged("idRegistroEntrada")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idRegistroEntradaAnterior() As Nullable(Of Integer)
        Get
            Return _idRegistroEntradaAnterior
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idRegistroEntradaAnterior")
            _idRegistroEntradaAnterior = StructuralObject.SetValidValue(value, "idRegistroEntradaAnterior")
            ReportPropertyChanged("idRegistroEntradaAnterior")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep those serializers from walking into the related graph, while
    ''' DataMember still includes it for DataContract serialization. The relationship name and role
    ''' strings must match the model exactly.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_datosperitos_Colegiados", "Colegiados")>
    Public Property Colegiados() As Colegiados
        Get
            ' Returns Value from the EntityReference. This is Nothing until the related Colegiados
            ' has been loaded or attached, for example through ColegiadosReference.Load().
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_datosperitos_Colegiados", "Colegiados").Value
        End Get
        Set(ByVal value As Colegiados)
            ' Assigning Value changes the relationship itself, which the context tracks separately
            ' from the idColegiado scalar.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_datosperitos_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, so that callers can load it explicitly and serializers
    ''' can restore it. Browsable set to False hides it from designer property grids.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_datosperitos_Colegiados", "Colegiados")
        End Get
        Set(ByVal value As EntityReference(Of Colegiados))
            ' Assigning Nothing is ignored and the existing reference is kept. A non-Nothing
            ' reference is attached through InitializeRelatedReference rather than copied.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_datosperitos_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the many side of the relationship whose other end is the datosperitos reference on
    ''' datospartidosjudiciales.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_datospartidosjudiciales_datosperitos", "datospartidosjudiciales")>
    Public Property datospartidosjudiciales() As EntityCollection(Of datospartidosjudiciales)
        Get
            ' Returns the live EntityCollection. Adding or removing items here changes which
            ' datospartidosjudiciales rows belong to this entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of datospartidosjudiciales)("BRISATRAModel.FK_datospartidosjudiciales_datosperitos", "datospartidosjudiciales")
        End Get
        Set(ByVal value As EntityCollection(Of datospartidosjudiciales))
            ' As with the reference setters, a Nothing collection is skipped rather than clearing
            ' the relationship.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of datospartidosjudiciales)("BRISATRAModel.FK_datospartidosjudiciales_datosperitos", "datospartidosjudiciales", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation for the inscripcionesperitosyforenses relationship. It is tracked independently
    ''' of the idInscripcion scalar.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_datosperitos_inscripcionesperitosyforenses", "inscripcionesperitosyforenses")>
    Public Property inscripcionesperitosyforenses() As inscripcionesperitosyforenses
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of inscripcionesperitosyforenses)("BRISATRAModel.FK_datosperitos_inscripcionesperitosyforenses", "inscripcionesperitosyforenses").Value
        End Get
        Set(ByVal value As inscripcionesperitosyforenses)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of inscripcionesperitosyforenses)("BRISATRAModel.FK_datosperitos_inscripcionesperitosyforenses", "inscripcionesperitosyforenses").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property inscripcionesperitosyforensesReference() As EntityReference(Of inscripcionesperitosyforenses)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of inscripcionesperitosyforenses)("BRISATRAModel.FK_datosperitos_inscripcionesperitosyforenses", "inscripcionesperitosyforenses")
        End Get
        Set(ByVal value As EntityReference(Of inscripcionesperitosyforenses))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of inscripcionesperitosyforenses)("BRISATRAModel.FK_datosperitos_inscripcionesperitosyforenses", "inscripcionesperitosyforenses", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' RegistroEntrada and RegistroEntrada1 both target the RegistroEntrada type with the same role
    ''' name. Only the relationship names FK_datosperitos_RegistroEntrada and
    ''' FK_datosperitos_RegistroEntrada1 tell them apart.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_datosperitos_RegistroEntrada", "RegistroEntrada")>
    Public Property RegistroEntrada() As RegistroEntrada
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_datosperitos_RegistroEntrada", "RegistroEntrada").Value
        End Get
        Set(ByVal value As RegistroEntrada)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_datosperitos_RegistroEntrada", "RegistroEntrada").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property RegistroEntradaReference() As EntityReference(Of RegistroEntrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_datosperitos_RegistroEntrada", "RegistroEntrada")
        End Get
        Set(ByVal value As EntityReference(Of RegistroEntrada))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_datosperitos_RegistroEntrada", "RegistroEntrada", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' If this block is copied to create another link, the relationship string must be changed.
    ''' Otherwise both properties would read and write the same association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_datosperitos_RegistroEntrada1", "RegistroEntrada")>
    Public Property RegistroEntrada1() As RegistroEntrada
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_datosperitos_RegistroEntrada1", "RegistroEntrada").Value
        End Get
        Set(ByVal value As RegistroEntrada)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_datosperitos_RegistroEntrada1", "RegistroEntrada").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property RegistroEntrada1Reference() As EntityReference(Of RegistroEntrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_datosperitos_RegistroEntrada1", "RegistroEntrada")
        End Get
        Set(ByVal value As EntityReference(Of RegistroEntrada))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_datosperitos_RegistroEntrada1", "RegistroEntrada", value)
            End If
        End Set
    End Property

End Class

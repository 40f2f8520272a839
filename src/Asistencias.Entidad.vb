' Asistencias is an Entity Framework entity, derived from EntityObject, for one row of the
' BRISATRAModel "Asistencias" type. Its scalar properties keep private backing fields and wrap
' each assignment in ReportPropertyChanging and ReportPropertyChanged, so an object context
' tracking the instance can record original and current values and write changed columns on save.
' Navigation properties hold no local state: they read and write through the RelationshipManager
' for two relationships, to IncidenciasControlHorario and to Personas. Each relationship is
' exposed both as the related entity and as its EntityReference. The class is Partial and a
' DataContract with IsReference set, so object graphs that point back to the same entity serialize
' once per instance.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Asistencias"), Serializable(), DataContractAttribute(IsReference:=True)>
Partial Public Class Asistencias
    Inherits EntityObject
    #Region "Factory Method"

    '''<summary>
    ''' Create a new Asistencias object.
    '''</summary>
    '''<param name="idAsistencia">Initial value of the idAsistencia property.</param>
    Public Shared Function CreateAsistencias(idAsistencia As Integer) As Asistencias
        ' Only the key is set, so every nullable scalar starts as Nothing and neither reference is
        ' set. For example, CreateAsistencias(5) yields idAsistencia = 5 with all other members
        ' empty.
        Dim Asistencias As New Asistencias()
        Asistencias.idAsistencia = idAsistencia
        Return Asistencias
    End Function

    #End Region
    #Region "Scalar Properties"

    ''' <summary>
    ''' This is the entity key and is not nullable. Its setter is the only one here that compares
    ''' before reporting, so assigning 5 when the value is already 5 raises no change notifications.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := True, IsNullable := False), DataMember()> 
    Public Property idAsistencia() As Integer
        Get
            Return _idAsistencia
        End Get
        Set
            If Not (_idAsistencia = Value) Then
                ' Changing must be reported before the field is written so the tracker can capture
                ' the old value; Changed afterwards marks the property modified. Without either
                ' call the context never learns of the new value.
                ReportPropertyChanging("idAsistencia")
                ' SetValidValue receives the property name so that any validation error can name
                ' the property.
                _idAsistencia = StructuralObject.SetValidValue(Value, "idAsistencia")
                ReportPropertyChanged("idAsistencia")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds 0 until the key is assigned by the factory, the setter, or materialization.
    ''' </summary>
    Private _idAsistencia As Integer

    ''' <summary>
    ''' Nullable, so Nothing is a valid value. Unlike the key, this setter has no equality check:
    ''' every assignment, even of the same value, reports a change to the tracker.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property idPersona() As Global.System.Nullable(Of Integer)
        Get
            Return _idPersona
        End Get
        Set
            ' The name string must exactly match the property name for the tracker to map the
            ' notification to the right property; each setter below follows the same rule.
            ReportPropertyChanging("idPersona")
            _idPersona = StructuralObject.SetValidValue(Value, "idPersona")
            ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' Nullable Date; Nothing means no value was stored.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property Fecha() As Global.System.Nullable(Of Date)
        Get
            Return _Fecha
        End Get
        Set
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(Value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Date)

    ''' <summary>
    ''' No code here ties this value to the IncidenciasControlHorario navigation property; setting
    ''' one does not update the other in this class.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property idIncidenciaControlHorario() As Global.System.Nullable(Of Integer)
        Get
            Return _idIncidenciaControlHorario
        End Get
        Set
            ReportPropertyChanging("idIncidenciaControlHorario")
            _idIncidenciaControlHorario = StructuralObject.SetValidValue(Value, "idIncidenciaControlHorario")
            ReportPropertyChanged("idIncidenciaControlHorario")
        End Set
    End Property
    Private _idIncidenciaControlHorario As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' Like the other Fecha properties, this is a nullable Date stored and reported independently
    ''' of the other date and hour members.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property FechaOcurrencia() As Global.System.Nullable(Of Date)
        Get
            Return _FechaOcurrencia
        End Get
        Set
            ReportPropertyChanging("FechaOcurrencia")
            _FechaOcurrencia = StructuralObject.SetValidValue(Value, "FechaOcurrencia")
            ReportPropertyChanged("FechaOcurrencia")
        End Set
    End Property
    Private _FechaOcurrencia As Global.System.Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property FechaCompensacion() As Global.System.Nullable(Of Date)
        Get
            Return _FechaCompensacion
        End Get
        Set
            ReportPropertyChanging("FechaCompensacion")
            _FechaCompensacion = StructuralObject.SetValidValue(Value, "FechaCompensacion")
            ReportPropertyChanged("FechaCompensacion")
        End Set
    End Property
    Private _FechaCompensacion As Global.System.Nullable(Of Date)

    ''' <summary>
    ''' FechaFinTarde is a Date, while HoraFinTarde further down is a Double; the two are separate
    ''' columns and neither is derived from the other here.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property FechaFinTarde() As Global.System.Nullable(Of Date)
        Get
            Return _FechaFinTarde
        End Get
        Set
            ReportPropertyChanging("FechaFinTarde")
            _FechaFinTarde = StructuralObject.SetValidValue(Value, "FechaFinTarde")
            ReportPropertyChanged("FechaFinTarde")
        End Set
    End Property
    Private _FechaFinTarde As Global.System.Nullable(Of Date)

    ''' <summary>
    ''' Nullable Double; the class applies no range or rounding, so any Double, including negative
    ''' values, is stored as given.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HorasCompensacion() As Global.System.Nullable(Of Double)
        Get
            Return _HorasCompensacion
        End Get
        Set
            ReportPropertyChanging("HorasCompensacion")
            _HorasCompensacion = StructuralObject.SetValidValue(Value, "HorasCompensacion")
            ReportPropertyChanged("HorasCompensacion")
        End Set
    End Property
    Private _HorasCompensacion As Global.System.Nullable(Of Double)

    ''' <summary>
    ''' Hour values in this class are Doubles with no conversion or validation applied by the
    ''' setters.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HoraIncidencia() As Global.System.Nullable(Of Double)
        Get
            Return _HoraIncidencia
        End Get
        Set
            ReportPropertyChanging("HoraIncidencia")
            _HoraIncidencia = StructuralObject.SetValidValue(Value, "HoraIncidencia")
            ReportPropertyChanged("HoraIncidencia")
        End Set
    End Property
    Private _HoraIncidencia As Global.System.Nullable(Of Double)

    ''' <summary>
    ''' The name contains ñ, and the string passed to the Report calls must keep that exact spelling
    ''' to match the property.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HoraInicioMañana() As Global.System.Nullable(Of Double)
        Get
            Return _HoraInicioMañana
        End Get
        Set
            ReportPropertyChanging("HoraInicioMañana")
            _HoraInicioMañana = StructuralObject.SetValidValue(Value, "HoraInicioMañana")
            ReportPropertyChanged("HoraInicioMañana")
        End Set
    End Property
    Private _HoraInicioMañana As Global.System.Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HoraFinMañana() As Global.System.Nullable(Of Double)
        Get
            Return _HoraFinMañana
        End Get
        Set
            ReportPropertyChanging("HoraFinMañana")
            _HoraFinMañana = StructuralObject.SetValidValue(Value, "HoraFinMañana")
            ReportPropertyChanged("HoraFinMañana")
        End Set
    End Property
    Private _HoraFinMañana As Global.System.Nullable(Of Double)

    ''' <summary>
    ''' The Extra start and end form a second morning pair, stored separately from HoraInicioMañana
    ''' and HoraFinMañana.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HoraInicioMañanaExtra() As Global.System.Nullable(Of Double)
        Get
            Return _HoraInicioMañanaExtra
        End Get
        Set
            ReportPropertyChanging("HoraInicioMañanaExtra")
            _HoraInicioMañanaExtra = StructuralObject.SetValidValue(Value, "HoraInicioMañanaExtra")
            ReportPropertyChanged("HoraInicioMañanaExtra")
        End Set
    End Property
    Private _HoraInicioMañanaExtra As Global.System.Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HoraFinMañanaExtra() As Global.System.Nullable(Of Double)
        Get
            Return _HoraFinMañanaExtra
        End Get
        Set
            ReportPropertyChanging("HoraFinMañanaExtra")
            _HoraFinMañanaExtra = StructuralObject.SetValidValue(Value, "HoraFinMañanaExtra")
            ReportPropertyChanged("HoraFinMañanaExtra")
        End Set
    End Property
    Private _HoraFinMañanaExtra As Global.System.Nullable(Of Double)

    ''' <summary>
    ''' Stored, not computed: setting HoraInicioMañana or HoraFinMañana leaves this total unchanged.
    ''' Whoever sets the start and end must set it too.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HorasTrabajadasMañana() As Global.System.Nullable(Of Double)
        Get
            Return _HorasTrabajadasMañana
        End Get
        Set
            ReportPropertyChanging("HorasTrabajadasMañana")
            _HorasTrabajadasMañana = StructuralObject.SetValidValue(Value, "HorasTrabajadasMañana")
            ReportPropertyChanged("HorasTrabajadasMañana")
        End Set
    End Property
    Private _HorasTrabajadasMañana As Global.System.Nullable(Of Double)

    ''' <summary>
    ''' Also stored independently of HoraInicioMañanaExtra and HoraFinMañanaExtra; nothing in this
    ''' class keeps them consistent.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HorasTrabajadasMañanaExtra() As Global.System.Nullable(Of Double)
        Get
            Return _HorasTrabajadasMañanaExtra
        End Get
        Set
            ReportPropertyChanging("HorasTrabajadasMañanaExtra")
            _HorasTrabajadasMañanaExtra = StructuralObject.SetValidValue(Value, "HorasTrabajadasMañanaExtra")
            ReportPropertyChanged("HorasTrabajadasMañanaExtra")
        End Set
    End Property
    Private _HorasTrabajadasMañanaExtra As Global.System.Nullable(Of Double)

    ''' <summary>
    ''' The afternoon members mirror the morning ones: a main pair, an Extra pair, and two stored
    ''' totals.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HoraInicioTarde() As Global.System.Nullable(Of Double)
        Get
            Return _HoraInicioTarde
        End Get
        Set
            ReportPropertyChanging("HoraInicioTarde")
            _HoraInicioTarde = StructuralObject.SetValidValue(Value, "HoraInicioTarde")
            ReportPropertyChanged("HoraInicioTarde")
        End Set
    End Property
    Private _HoraInicioTarde As Global.System.Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HoraFinTarde() As Global.System.Nullable(Of Double)
        Get
            Return _HoraFinTarde
        End Get
        Set
            ReportPropertyChanging("HoraFinTarde")
            _HoraFinTarde = StructuralObject.SetValidValue(Value, "HoraFinTarde")
            ReportPropertyChanged("HoraFinTarde")
        End Set
    End Property
    Private _HoraFinTarde As Global.System.Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HoraInicioTardeExtra() As Global.System.Nullable(Of Double)
        Get
            Return _HoraInicioTardeExtra
        End Get
        Set
            ReportPropertyChanging("HoraInicioTardeExtra")
            _HoraInicioTardeExtra = StructuralObject.SetValidValue(Value, "HoraInicioTardeExtra")
            ReportPropertyChanged("HoraInicioTardeExtra")
        End Set
    End Property
    Private _HoraInicioTardeExtra As Global.System.Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HoraFinTardeExtra() As Global.System.Nullable(Of Double)
        Get
            Return _HoraFinTardeExtra
        End Get
        Set
            ReportPropertyChanging("HoraFinTardeExtra")
            _HoraFinTardeExtra = StructuralObject.SetValidValue(Value, "HoraFinTardeExtra")
            ReportPropertyChanged("HoraFinTardeExtra")
        End Set
    End Property
    Private _HoraFinTardeExtra As Global.System.Nullable(Of Double)

    ''' <summary>
    ''' Not recomputed from HoraInicioTarde and HoraFinTarde; a caller that changes those must
    ''' update this value itself.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HorasTrabajadasTarde() As Global.System.Nullable(Of Double)
        Get
            Return _HorasTrabajadasTarde
        End Get
        Set
            ReportPropertyChanging("HorasTrabajadasTarde")
            _HorasTrabajadasTarde = StructuralObject.SetValidValue(Value, "HorasTrabajadasTarde")
            ReportPropertyChanged("HorasTrabajadasTarde")
        End Set
    End Property
    Private _HorasTrabajadasTarde As Global.System.Nullable(Of Double)

    ''' <summary>
    ''' Like the other totals, this one is written only through its own setter.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty := False, IsNullable := True), DataMember()> 
    Public Property HorasTrabajadasTardeExtra() As Global.System.Nullable(Of Double)
        Get
            Return _HorasTrabajadasTardeExtra
        End Get
        Set
            ReportPropertyChanging("HorasTrabajadasTardeExtra")
            _HorasTrabajadasTardeExtra = StructuralObject.SetValidValue(Value, "HorasTrabajadasTardeExtra")
            ReportPropertyChanged("HorasTrabajadasTardeExtra")
        End Set
    End Property
    Private _HorasTrabajadasTardeExtra As Global.System.Nullable(Of Double)

    #End Region
    #Region "Navigation Properties"

    ''' <summary>
    ''' XmlIgnore and SoapIgnore leave the related entity out of XML and SOAP output, while
    ''' DataMember keeps it in DataContract serialization. The getter returns the Value of the
    ''' reference found by the qualified relationship name and role, and yields Nothing when no
    ''' related entity is set on that reference.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Asistencias_IncidenciasControlHorario", "IncidenciasControlHorario")> 
    Public Property IncidenciasControlHorario() As IncidenciasControlHorario
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of IncidenciasControlHorario)("BRISATRAModel.FK_Asistencias_IncidenciasControlHorario", "IncidenciasControlHorario").Value
        End Get
        Set
            ' Assigning sets the Value of the relationship end, which links the two entities
            ' through the RelationshipManager. The relationship and role strings must match those
            ' in the attribute above.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of IncidenciasControlHorario)("BRISATRAModel.FK_Asistencias_IncidenciasControlHorario", "IncidenciasControlHorario").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, so callers can work with the relationship end directly
    ''' rather than only its Value. It is hidden from designers by Browsable(False).
    ''' </summary>
    <BrowsableAttribute(False), DataMember()> 
    Public Property IncidenciasControlHorarioReference() As EntityReference(Of IncidenciasControlHorario)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of IncidenciasControlHorario)("BRISATRAModel.FK_Asistencias_IncidenciasControlHorario", "IncidenciasControlHorario")
        End Get
        Set
            ' A Nothing assignment is ignored, so this setter cannot clear the relationship. To
            ' unlink the entity, set IncidenciasControlHorario to Nothing instead.
            If (Not value Is Nothing) Then
                ' InitializeRelatedReference attaches the supplied reference object as this
                ' entity's end of the relationship, as happens when a serialized reference is
                ' restored.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of IncidenciasControlHorario)("BRISATRAModel.FK_Asistencias_IncidenciasControlHorario", "IncidenciasControlHorario", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Personas navigation property works the same way as IncidenciasControlHorario, through
    ''' the FK_Asistencias_Personas relationship and its Personas role.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Asistencias_Personas", "Personas")> 
    Public Property Personas() As Personas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Asistencias_Personas", "Personas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Asistencias_Personas", "Personas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' The same pattern is used for the Personas end; it returns the same reference object that the
    ''' Personas property reads and writes.
    ''' </summary>
    <BrowsableAttribute(False), DataMember()> 
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Asistencias_Personas", "Personas")
        End Get
        Set
            ' As above, a Nothing assignment is skipped; set Personas to Nothing to remove the
            ' link.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_Asistencias_Personas", "Personas", value)
            End If
        End Set
    End Property

    #End Region
End Class

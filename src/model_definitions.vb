' Defines three Entity Framework entity classes derived from EntityObject: HorasExtras, HorasMes
' and IncidenciasControlHorario, each mapped to an entity type in the BRISATRAModel namespace.
' Each class pairs private backing fields with public properties. Every scalar setter writes its
' field between ReportPropertyChanging and ReportPropertyChanged, so the object state manager sees
' the old value and then the new one. Navigation properties hold no field of their own; they look
' up related entities or collections through the RelationshipManager by association name and role.
' Each Create factory builds a new instance and fills in only its integer key.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Serializable enables binary serialization, and EdmEntityType maps the class to the model type.
''' DataContract with IsReference set to True makes DataContractSerializer write each object once
''' and refer back to it, so a cycle between an entity and its related entities does not recurse
''' without end.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="HorasExtras")>
<DataContract(IsReference:=True)>
Public Class HorasExtras
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key. It is 0 until the property or CreateHorasExtras sets it.
    ''' </summary>
    Private _idHorasExtras As Integer
    ''' <summary>
    ''' Scalar key of a related row. Its setter does not change the HorariosPersonas navigation
    ''' property, and that property's setter does not change this field.
    ''' </summary>
    Private _idHorariosPersonas As Nullable(Of Integer)
    Private _FechaHoraInicio As Nullable(Of DateTime)
    Private _FechaHoraFin As Nullable(Of DateTime)
    Private _Factor As Nullable(Of Double)
    Private _Descripcion As String
    Private _HorasASumar As Nullable(Of Double)

    ''' <summary>
    ''' Entity Framework materializes query results through this parameterless constructor and then
    ''' assigns each property.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets only the key, so every nullable property starts as Nothing. A caller that needs more
    ''' data must set it before saving.
    ''' </summary>
    Public Shared Function CreateHorasExtras(idHorasExtras As Integer) As HorasExtras
        Dim entity As HorasExtras = New HorasExtras()
        entity.idHorasExtras = idHorasExtras
        Return entity
    End Function

    ''' <summary>
    ''' The key is the only non-nullable property in the class, and the EdmScalarProperty attribute
    ''' marks it with EntityKeyProperty set to True.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idHorasExtras() As Integer
        Get
            Return _idHorasExtras
        End Get
        Set(value As Integer)
            ' Assigning the value the key already holds does nothing. For example, setting 5 when
            ' the field is already 5 raises no notifications, so the state manager never sees the
            ' key being modified; setting 7 over 0 goes through all three steps.
            If Not (_idHorasExtras = value) Then
                ' Must run before the field changes so the change tracker can capture the original
                ' value. Swapping the order with the assignment would record the new value as the
                ' original.
                ReportPropertyChanging("idHorasExtras")
                ' The string argument only names the property in any validation error. For a plain
                ' Integer, the value passes through unchanged.
                _idHorasExtras = StructuralObject.SetValidValue(value, "idHorasExtras")
                ReportPropertyChanged("idHorasExtras")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idHorariosPersonas() As Nullable(Of Integer)
        Get
            Return _idHorariosPersonas
        End Get
        Set(value As Nullable(Of Integer))
            ' Unlike the key setter, this setter has no equality guard. Assigning the value the
            ' field already holds, even Nothing over Nothing, still reports a change to the state
            ' manager.
            ReportPropertyChanging("idHorariosPersonas")
            _idHorariosPersonas = StructuralObject.SetValidValue(value, "idHorariosPersonas")
            ReportPropertyChanged("idHorariosPersonas")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaHoraInicio() As Nullable(Of DateTime)
        Get
            Return _FechaHoraInicio
        End Get
        Set(value As Nullable(Of DateTime))
            ' Nothing is accepted here because the type is Nullable(Of DateTime). No check relates
            ' FechaHoraInicio to FechaHoraFin.
            ReportPropertyChanging("FechaHoraInicio")
            _FechaHoraInicio = StructuralObject.SetValidValue(value, "FechaHoraInicio")
            ReportPropertyChanged("FechaHoraInicio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaHoraFin() As Nullable(Of DateTime)
        Get
            Return _FechaHoraFin
        End Get
        Set(value As Nullable(Of DateTime))
            ' No rule enforces that this value comes after FechaHoraInicio. Any ordering between
            ' the two is left to callers.
            ReportPropertyChanging("FechaHoraFin")
            _FechaHoraFin = StructuralObject.SetValidValue(value, "FechaHoraFin")
            ReportPropertyChanged("FechaHoraFin")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Factor() As Nullable(Of Double)
        Get
            Return _Factor
        End Get
        Set(value As Nullable(Of Double))
            ' Nothing and 0 are distinct values for this Nullable(Of Double). Code that reads
            ' Factor must test HasValue before using Value, or it will throw when the value is
            ' Nothing.
            ReportPropertyChanging("Factor")
            _Factor = StructuralObject.SetValidValue(value, "Factor")
            ReportPropertyChanged("Factor")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            ' The True argument tells SetValidValue that a string may be Nothing, so assigning
            ' Nothing clears Descripcion without raising an error.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property HorasASumar() As Nullable(Of Double)
        Get
            Return _HorasASumar
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HorasASumar")
            ' Same pattern as the other setters: changing, then assign, then changed. Any Double,
            ' including a negative one, is stored as given.
            _HorasASumar = StructuralObject.SetValidValue(value, "HorasASumar")
            ReportPropertyChanged("HorasASumar")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep this property out of XML and SOAP serialization, while
    ''' DataMember keeps it in DataContract serialization. The EdmRelationshipNavigationProperty
    ''' attribute binds it to the FK_HorasExtras_HorariosPersonas association and its
    ''' HorariosPersonas role.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_HorasExtras_HorariosPersonas", "HorariosPersonas")>
    Public Property HorariosPersonas() As HorariosPersonas
        Get
            ' Returns the Value of the EntityReference for this association. Value is Nothing when
            ' no related entity is currently attached to the reference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of HorariosPersonas)("BRISATRAModel.FK_HorasExtras_HorariosPersonas", "HorariosPersonas").Value
        End Get
        Set(value As HorariosPersonas)
            ' Writes through the shared EntityReference, so this property and
            ' HorariosPersonasReference always see the same related entity. Assigning Nothing
            ' detaches the relationship on this side.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of HorariosPersonas)("BRISATRAModel.FK_HorasExtras_HorariosPersonas", "HorariosPersonas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the property from designers and property grids. It exposes the
    ''' EntityReference object itself, which gives access to members such as Load, IsLoaded and
    ''' EntityKey.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property HorariosPersonasReference() As EntityReference(Of HorariosPersonas)
        Get
            ' Looks up the reference by the full association name with its namespace prefix plus
            ' the target role name. Both strings must match the model for the lookup to find the
            ' relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of HorariosPersonas)("BRISATRAModel.FK_HorasExtras_HorariosPersonas", "HorariosPersonas")
        End Get
        Set(value As EntityReference(Of HorariosPersonas))
            ' Ignores Nothing. InitializeRelatedReference takes a non-null reference object, which
            ' is the case when a serializer hands back the reference it rebuilt.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of HorariosPersonas)("BRISATRAModel.FK_HorasExtras_HorariosPersonas", "HorariosPersonas", value)
            End If
        End Set
    End Property
End Class

''' <summary>
''' Same attribute set as HorasExtras, with the class mapped to the HorasMes entity type.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="HorasMes")>
<DataContract(IsReference:=True)>
Public Class HorasMes
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the key of HorasMes. It stays 0 until set.
    ''' </summary>
    Private _idHorasMes As Integer
    Private _FechaInicio As Nullable(Of DateTime)
    Private _FechaFin As Nullable(Of DateTime)
    ''' <summary>
    ''' Plain foreign-key value. Its setter does not touch the Personas navigation property, and the
    ''' navigation setter does not write this field.
    ''' </summary>
    Private _idPersona As Nullable(Of Integer)
    ''' <summary>
    ''' This field and the fields after it are Nullable(Of Double) values with no links between them
    ''' in this class. Any total or balance among them has to be computed and stored by callers.
    ''' </summary>
    Private _HorasJornadaHabitual As Nullable(Of Double)
    Private _HorasTrabajadasJornadaHabitual As Nullable(Of Double)
    Private _HorasTrabajadasFueraJornadaHabitual As Nullable(Of Double)
    Private _HorasTrabajadasFueraJornadaLaboralExtra1 As Nullable(Of Double)
    Private _HorasTrabajadasFueraJornadaLaboralExtra2 As Nullable(Of Double)
    Private _CompensaSemanaAnterior As Nullable(Of Double)
    Private _SaldoJornadaHabitual As Nullable(Of Double)
    Private _SaldoRealJornadaHabitual As Nullable(Of Double)
    Private _SaldoFueraJornadaHabitual As Nullable(Of Double)
    Private _CompensadasSemanaSiguiente As Nullable(Of Double)
    Private _HorasParaCompensar As Nullable(Of Double)
    Private _HorasCompensadas As Nullable(Of Double)
    Private _SaldoHorasCompensadas As Nullable(Of Double)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns an instance that has only idHorasMes set. Dates, idPersona and every hour value
    ''' start as Nothing.
    ''' </summary>
    Public Shared Function CreateHorasMes(idHorasMes As Integer) As HorasMes
        Dim entity As HorasMes = New HorasMes()
        entity.idHorasMes = idHorasMes
        Return entity
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idHorasMes() As Integer
        Get
            Return _idHorasMes
        End Get
        Set(value As Integer)
            ' The equality guard keeps reassigning the same key from reporting a modification. For
            ' example, setting 12 when the field already holds 12 is a no-op.
            If Not (_idHorasMes = value) Then
                ReportPropertyChanging("idHorasMes")
                ' SetValidValue returns the Integer unchanged. The property name is there only for
                ' error reporting.
                _idHorasMes = StructuralObject.SetValidValue(value, "idHorasMes")
                ReportPropertyChanged("idHorasMes")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaInicio() As Nullable(Of DateTime)
        Get
            Return _FechaInicio
        End Get
        Set(value As Nullable(Of DateTime))
            ' Nothing is allowed. No check makes FechaInicio fall before FechaFin.
            ReportPropertyChanging("FechaInicio")
            _FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            ReportPropertyChanged("FechaInicio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaFin() As Nullable(Of DateTime)
        Get
            Return _FechaFin
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaFin")
            _FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            ReportPropertyChanged("FechaFin")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPersona() As Nullable(Of Integer)
        Get
            Return _idPersona
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idPersona")
            ' Setting the same id twice still raises both notifications, because nullable setters
            ' have no guard.
            _idPersona = StructuralObject.SetValidValue(value, "idPersona")
            ReportPropertyChanged("idPersona")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property HorasJornadaHabitual() As Nullable(Of Double)
        Get
            Return _HorasJornadaHabitual
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HorasJornadaHabitual")
            ' Every Double is stored as given, including negative values and NaN.
            _HorasJornadaHabitual = StructuralObject.SetValidValue(value, "HorasJornadaHabitual")
            ReportPropertyChanged("HorasJornadaHabitual")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property HorasTrabajadasJornadaHabitual() As Nullable(Of Double)
        Get
            Return _HorasTrabajadasJornadaHabitual
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HorasTrabajadasJornadaHabitual")
            _HorasTrabajadasJornadaHabitual = StructuralObject.SetValidValue(value, "HorasTrabajadasJornadaHabitual")
            ReportPropertyChanged("HorasTrabajadasJornadaHabitual")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property HorasTrabajadasFueraJornadaHabitual() As Nullable(Of Double)
        Get
            Return _HorasTrabajadasFueraJornadaHabitual
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HorasTrabajadasFueraJornadaHabitual")
            _HorasTrabajadasFueraJornadaHabitual = StructuralObject.SetValidValue(value, "HorasTrabajadasFueraJornadaHabitual")
            ReportPropertyChanged("HorasTrabajadasFueraJornadaHabitual")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property HorasTrabajadasFueraJornadaLaboralExtra1() As Nullable(Of Double)
        Get
            Return _HorasTrabajadasFueraJornadaLaboralExtra1
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HorasTrabajadasFueraJornadaLaboralExtra1")
            _HorasTrabajadasFueraJornadaLaboralExtra1 = StructuralObject.SetValidValue(value, "HorasTrabajadasFueraJornadaLaboralExtra1")
            ReportPropertyChanged("HorasTrabajadasFueraJornadaLaboralExtra1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property HorasTrabajadasFueraJornadaLaboralExtra2() As Nullable(Of Double)
        Get
            Return _HorasTrabajadasFueraJornadaLaboralExtra2
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HorasTrabajadasFueraJornadaLaboralExtra2")
            _HorasTrabajadasFueraJornadaLaboralExtra2 = StructuralObject.SetValidValue(value, "HorasTrabajadasFueraJornadaLaboralExtra2")
            ReportPropertyChanged("HorasTrabajadasFueraJornadaLaboralExtra2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CompensaSemanaAnterior() As Nullable(Of Double)
        Get
            Return _CompensaSemanaAnterior
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("CompensaSemanaAnterior")
            ' Like the other hour fields, this one needs a HasValue check before its Value is
            ' read.
            _CompensaSemanaAnterior = StructuralObject.SetValidValue(value, "CompensaSemanaAnterior")
            ReportPropertyChanged("CompensaSemanaAnterior")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SaldoJornadaHabitual() As Nullable(Of Double)
        Get
            Return _SaldoJornadaHabitual
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SaldoJornadaHabitual")
            ' Each of these setters reports only its own property. Changing one value does not
            ' recompute or notify any related value.
            _SaldoJornadaHabitual = StructuralObject.SetValidValue(value, "SaldoJornadaHabitual")
            ReportPropertyChanged("SaldoJornadaHabitual")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SaldoRealJornadaHabitual() As Nullable(Of Double)
        Get
            Return _SaldoRealJornadaHabitual
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SaldoRealJornadaHabitual")
            _SaldoRealJornadaHabitual = StructuralObject.SetValidValue(value, "SaldoRealJornadaHabitual")
            ReportPropertyChanged("SaldoRealJornadaHabitual")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SaldoFueraJornadaHabitual() As Nullable(Of Double)
        Get
            Return _SaldoFueraJornadaHabitual
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SaldoFueraJornadaHabitual")
            _SaldoFueraJornadaHabitual = StructuralObject.SetValidValue(value, "SaldoFueraJornadaHabitual")
            ReportPropertyChanged("SaldoFueraJornadaHabitual")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CompensadasSemanaSiguiente() As Nullable(Of Double)
        Get
            Return _CompensadasSemanaSiguiente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("CompensadasSemanaSiguiente")
            _CompensadasSemanaSiguiente = StructuralObject.SetValidValue(value, "CompensadasSemanaSiguiente")
            ReportPropertyChanged("CompensadasSemanaSiguiente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property HorasParaCompensar() As Nullable(Of Double)
        Get
            Return _HorasParaCompensar
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HorasParaCompensar")
            ' This setter follows the same changing, assign, changed sequence, and the state
            ' manager records this property on its own.
            _HorasParaCompensar = StructuralObject.SetValidValue(value, "HorasParaCompensar")
            ReportPropertyChanged("HorasParaCompensar")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property HorasCompensadas() As Nullable(Of Double)
        Get
            Return _HorasCompensadas
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HorasCompensadas")
            _HorasCompensadas = StructuralObject.SetValidValue(value, "HorasCompensadas")
            ReportPropertyChanged("HorasCompensadas")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SaldoHorasCompensadas() As Nullable(Of Double)
        Get
            Return _SaldoHorasCompensadas
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SaldoHorasCompensadas")
            ' The last scalar of HorasMes. Any new scalar would need its own field, its attributes
            ' and this same notification sequence to be tracked.
            _SaldoHorasCompensadas = StructuralObject.SetValidValue(value, "SaldoHorasCompensadas")
            ReportPropertyChanged("SaldoHorasCompensadas")
        End Set
    End Property

    ''' <summary>
    ''' DataMember includes this navigation property in DataContract serialization, and XmlIgnore
    ''' and SoapIgnore leave it out of XML and SOAP output. It is bound to the FK_HorasMes_Personas
    ''' association and its Personas role.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_HorasMes_Personas", "Personas")>
    Public Property Personas() As Personas
        Get
            ' Returns the Value of the reference. It is Nothing if no Personas entity is attached
            ' for this association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_HorasMes_Personas", "Personas").Value
        End Get
        Set(value As Personas)
            ' Sets the related Personas entity through the shared EntityReference. Assigning
            ' Nothing removes the relationship on this side, and idPersona is left as it was.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_HorasMes_Personas", "Personas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself so callers can load or inspect the relationship;
    ''' Browsable(False) keeps it out of designers.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_HorasMes_Personas", "Personas")
        End Get
        Set(value As EntityReference(Of Personas))
            ' Assigning Nothing is ignored. A non-null reference is passed on to
            ' InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_HorasMes_Personas", "Personas", value)
            End If
        End Set
    End Property
End Class

''' <summary>
''' Maps this class to the IncidenciasControlHorario entity type. IsReference keeps the collection
''' graphs of Asistencias and Picadas from being serialized more than once.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="IncidenciasControlHorario")>
<DataContract(IsReference:=True)>
Public Class IncidenciasControlHorario
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the key. It is 0 until set.
    ''' </summary>
    Private _idIncidencia As Integer
    Private _Descripcion As String
    ''' <summary>
    ''' Scalar id with no link in this class to the Enumeraciones navigation property.
    ''' </summary>
    Private _idTipo As Nullable(Of Integer)
    Private _NumeroMaximoOcurrenciasDias As Nullable(Of Integer)
    ''' <summary>
    ''' These Nullable(Of Boolean) fields can hold three states: True, False and Nothing. In a
    ''' Visual Basic If statement, a value of Nothing acts like False, so callers that need to tell
    ''' the unset state apart must check HasValue.
    ''' </summary>
    Private _ConcurrenteConPicadas As Nullable(Of Boolean)
    Private _CuentanFestivos As Nullable(Of Boolean)
    Private _CompensaHorasHorario As Nullable(Of Boolean)
    Private _EsIncidenciaDeReloj As Nullable(Of Boolean)
    ''' <summary>
    ''' String field, held separately from idIncidencia. No uniqueness check is made on it here.
    ''' </summary>
    Private _Codigo As String
    ''' <summary>
    ''' Nullable(Of Double), unlike the Nullable(Of Integer) in the field two lines above it.
    ''' </summary>
    Private _NumeroMaximoOcurrenciaHoras As Nullable(Of Double)
    Private _HorasACompensar As Nullable(Of Double)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Fills in only idIncidencia. The Asistencias and Picadas collections are not filled, and each
    ''' starts out with no related entities.
    ''' </summary>
    Public Shared Function CreateIncidenciasControlHorario(idIncidencia As Integer) As IncidenciasControlHorario
        Dim entity As IncidenciasControlHorario = New IncidenciasControlHorario()
        entity.idIncidencia = idIncidencia
        Return entity
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idIncidencia() As Integer
        Get
            Return _idIncidencia
        End Get
        Set(value As Integer)
            ' The guard makes assigning the current key, for example 3 over 3, a no-op with no
            ' change notifications.
            If Not (_idIncidencia = value) Then
                ReportPropertyChanging("idIncidencia")
                _idIncidencia = StructuralObject.SetValidValue(value, "idIncidencia")
                ReportPropertyChanged("idIncidencia")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            ' True lets Descripcion be set to Nothing without a validation error.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipo")
            ' Changing idTipo does not change which Enumeraciones entity the navigation property
            ' returns.
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroMaximoOcurrenciasDias() As Nullable(Of Integer)
        Get
            Return _NumeroMaximoOcurrenciasDias
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NumeroMaximoOcurrenciasDias")
            ' Any Integer, including 0 and negative numbers, is accepted. The value is stored as
            ' given.
            _NumeroMaximoOcurrenciasDias = StructuralObject.SetValidValue(value, "NumeroMaximoOcurrenciasDias")
            ReportPropertyChanged("NumeroMaximoOcurrenciasDias")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ConcurrenteConPicadas() As Nullable(Of Boolean)
        Get
            Return _ConcurrenteConPicadas
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("ConcurrenteConPicadas")
            ' Nothing, True and False are all reported as changes, even when the value assigned
            ' equals the value already held.
            _ConcurrenteConPicadas = StructuralObject.SetValidValue(value, "ConcurrenteConPicadas")
            ReportPropertyChanged("ConcurrenteConPicadas")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CuentanFestivos() As Nullable(Of Boolean)
        Get
            Return _CuentanFestivos
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("CuentanFestivos")
            _CuentanFestivos = StructuralObject.SetValidValue(value, "CuentanFestivos")
            ReportPropertyChanged("CuentanFestivos")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CompensaHorasHorario() As Nullable(Of Boolean)
        Get
            Return _CompensaHorasHorario
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("CompensaHorasHorario")
            _CompensaHorasHorario = StructuralObject.SetValidValue(value, "CompensaHorasHorario")
            ReportPropertyChanged("CompensaHorasHorario")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property EsIncidenciaDeReloj() As Nullable(Of Boolean)
        Get
            Return _EsIncidenciaDeReloj
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("EsIncidenciaDeReloj")
            _EsIncidenciaDeReloj = StructuralObject.SetValidValue(value, "EsIncidenciaDeReloj")
            ReportPropertyChanged("EsIncidenciaDeReloj")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            ' The True argument allows Codigo to be set to Nothing, the same as for Descripcion.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroMaximoOcurrenciaHoras() As Nullable(Of Double)
        Get
            Return _NumeroMaximoOcurrenciaHoras
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("NumeroMaximoOcurrenciaHoras")
            ' This setter has no range check, so values such as negative hours are stored
            ' unchanged.
            _NumeroMaximoOcurrenciaHoras = StructuralObject.SetValidValue(value, "NumeroMaximoOcurrenciaHoras")
            ReportPropertyChanged("NumeroMaximoOcurrenciaHoras")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property HorasACompensar() As Nullable(Of Double)
        Get
            Return _HorasACompensar
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HorasACompensar")
            _HorasACompensar = StructuralObject.SetValidValue(value, "HorasACompensar")
            ReportPropertyChanged("HorasACompensar")
        End Set
    End Property

    ''' <summary>
    ''' One-to-many navigation bound to the FK_Asistencias_IncidenciasControlHorario association and
    ''' its Asistencias role. It is typed as EntityCollection rather than as a single entity.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Asistencias_IncidenciasControlHorario", "Asistencias")>
    Public Property Asistencias() As EntityCollection(Of Asistencias)
        Get
            ' Returns the EntityCollection object for this association. Adding an Asistencias
            ' entity to it or removing one changes the relationship instead of replacing the
            ' collection.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Asistencias)("BRISATRAModel.FK_Asistencias_IncidenciasControlHorario", "Asistencias")
        End Get
        Set(value As EntityCollection(Of Asistencias))
            ' Ignores Nothing. A non-null collection goes to InitializeRelatedCollection, which is
            ' how a deserialized collection is attached to this entity, not how its contents are
            ' copied.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Asistencias)("BRISATRAModel.FK_Asistencias_IncidenciasControlHorario", "Asistencias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Many-to-one navigation bound to the FK_IncidenciasControlHorario_Enumeraciones association
    ''' and its Enumeraciones role.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_IncidenciasControlHorario_Enumeraciones", "Enumeraciones")>
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Returns the Value of the reference. It is Nothing when no Enumeraciones entity is
            ' attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_IncidenciasControlHorario_Enumeraciones", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            ' Assigning through the shared EntityReference keeps this property and
            ' EnumeracionesReference in step. Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_IncidenciasControlHorario_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the raw EntityReference for loading or inspecting the relationship, and it is hidden
    ''' from designers.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_IncidenciasControlHorario_Enumeraciones", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            ' Assigning Nothing leaves the existing reference untouched.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_IncidenciasControlHorario_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection navigation whose association name reads FK_Picadas_IncidenciaControlHorario. The
    ''' lookup works only if this text matches the model's association name exactly.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Picadas_IncidenciaControlHorario", "Picadas")>
    Public Property Picadas() As EntityCollection(Of Picadas)
        Get
            ' Uses the same association string as the attribute above. If either one changed
            ' alone, the lookup would no longer find the relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Picadas)("BRISATRAModel.FK_Picadas_IncidenciaControlHorario", "Picadas")
        End Get
        Set(value As EntityCollection(Of Picadas))
            ' Same rule as for Asistencias: Nothing is ignored, and a non-null collection is
            ' attached through InitializeRelatedCollection.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Picadas)("BRISATRAModel.FK_Picadas_IncidenciaControlHorario", "Picadas", value)
            End If
        End Set
    End Property
End Class

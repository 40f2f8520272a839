' An Entity Framework ObjectContext entity holding a key, a department id, a required date range,
' optional start and end times, one Boolean flag for each weekday from Monday to Friday, and
' optional free-text remarks. Every scalar setter runs the same sequence: the Changing hook,
' ReportPropertyChanging, StructuralObject.SetValidValue, ReportPropertyChanged, then the Changed
' hook. That order lets the change tracker and any PropertyChanged listeners see each assignment.
' The Departamentos navigation property and DepartamentosReference both reach the same link
' through the RelationshipManager, by relationship and role name. idTMP gives callers one
' identifier that works both before and after the key is assigned.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="excepcioneshorariosdepartamentos"), Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class excepcioneshorariosdepartamentos
    Inherits EntityObject
    ''' <summary>
    ''' Parameterless constructor that assigns nothing, so the ids start at 0, the dates at
    ''' DateTime.MinValue, the weekday flags at False, and HoraInicio, HoraFin and Observaciones at
    ''' Nothing. Entity Framework builds query results through a constructor like this, and no
    ''' change notifications are raised here.
    ''' </summary>
    Public Sub New()
    End Sub
    '''<summary>
    ''' Create a new excepcioneshorariosdepartamentos object.
    '''</summary>
    '''<param name="idExcepcionHorario">Initial value of the idExcepcionHorario property.</param>
    '''<param name="idDepartamento">Initial value of the idDepartamento property.</param>
    '''<param name="fechaInicio">Initial value of the FechaInicio property.</param>
    '''<param name="fechaFin">Initial value of the FechaFin property.</param>
    '''<param name="citasEnLunes">Initial value of the CitasEnLunes property.</param>
    '''<param name="citasEnMartes">Initial value of the CitasEnMartes property.</param>
    '''<param name="citasEnMiercoles">Initial value of the CitasEnMiercoles property.</param>
    '''<param name="citasEnJueves">Initial value of the CitasEnJueves property.</param>
    '''<param name="citasEnViernes">Initial value of the CitasEnViernes property.</param>
    Public Shared Function Createexcepcioneshorariosdepartamentos(ByVal idExcepcionHorario As Global.System.Int32, ByVal idDepartamento As Global.System.Int32, ByVal fechaInicio As Global.System.DateTime, ByVal fechaFin As Global.System.DateTime, ByVal citasEnLunes As Global.System.Boolean, ByVal citasEnMartes As Global.System.Boolean, ByVal citasEnMiercoles As Global.System.Boolean, ByVal citasEnJueves As Global.System.Boolean, ByVal citasEnViernes As Global.System.Boolean) As excepcioneshorariosdepartamentos
        ' Sets every property the model marks non-nullable; HoraInicio, HoraFin and Observaciones
        ' are not parameters and stay Nothing. Each assignment goes through the public setter, so
        ' each one runs the hooks and change reports even though the new object is not yet
        ' attached to a context.
        Dim excepcioneshorariosdepartamentos As New excepcioneshorariosdepartamentos
        ' The key setter compares before writing, so passing 0 to a fresh object leaves it
        ' untouched and raises no notification.
        excepcioneshorariosdepartamentos.idExcepcionHorario = idExcepcionHorario
        excepcioneshorariosdepartamentos.idDepartamento = idDepartamento
        ' The factory passes both dates through unchanged and does not compare them; a range whose
        ' start is after its end is accepted.
        excepcioneshorariosdepartamentos.FechaInicio = fechaInicio
        excepcioneshorariosdepartamentos.FechaFin = fechaFin
        ' The five weekday flags are independent, and any combination is accepted, including all
        ' False.
        excepcioneshorariosdepartamentos.CitasEnLunes = citasEnLunes
        excepcioneshorariosdepartamentos.CitasEnMartes = citasEnMartes
        excepcioneshorariosdepartamentos.CitasEnMiercoles = citasEnMiercoles
        excepcioneshorariosdepartamentos.CitasEnJueves = citasEnJueves
        excepcioneshorariosdepartamentos.CitasEnViernes = citasEnViernes
        ' The caller receives a detached object and must add it to a context before it can be
        ' saved.
        Return excepcioneshorariosdepartamentos
    End Function

#Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idExcepcionHorario() As Global.System.Int32
        Get
            Return _idExcepcionHorario
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Only a value that differs from the stored key goes through the notify sequence, so
            ' re-assigning the current key is silent. The other setters in this class do not
            ' compare first and report every assignment, even of an unchanged value.
            If _idExcepcionHorario <> value Then
                OnidExcepcionHorarioChanging(value)
                ' ReportPropertyChanging must run before the field is written and
                ' ReportPropertyChanged after it. Between the two calls the change tracker records
                ' the original value; reversing the order would record the new value as the
                ' original.
                ReportPropertyChanging("idExcepcionHorario")
                ' For a non-nullable Int32, SetValidValue returns the value unchanged, so any
                ' Int32 is accepted, including 0 and negatives.
                _idExcepcionHorario = StructuralObject.SetValidValue(value, "idExcepcionHorario")
                ReportPropertyChanged("idExcepcionHorario")
                OnidExcepcionHorarioChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Stays 0 until a key is assigned, and idTMP reads 0 as "no key yet".
    ''' </summary>
    Private _idExcepcionHorario As Global.System.Int32
    Partial Private Sub OnidExcepcionHorarioChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidExcepcionHorarioChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idDepartamento() As Global.System.Int32
        Get
            Return _idDepartamento
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Any Int32 is stored, and this setter does not touch the Departamentos navigation
            ' property below.
            OnidDepartamentoChanging(value)
            ReportPropertyChanging("idDepartamento")
            _idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
            ReportPropertyChanged("idDepartamento")
            OnidDepartamentoChanged()
        End Set
    End Property
    Private _idDepartamento As Global.System.Int32
    Partial Private Sub OnidDepartamentoChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidDepartamentoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property FechaInicio() As Global.System.DateTime
        Get
            Return _FechaInicio
        End Get
        Set(ByVal value As Global.System.DateTime)
            ' FechaInicio and FechaFin are set independently. The setter accepts any DateTime, and
            ' nothing here requires the start to fall on or before the end.
            OnFechaInicioChanging(value)
            ReportPropertyChanging("FechaInicio")
            ' The DateTime is kept as given, including its time part and Kind; the setter does not
            ' truncate it to a date.
            _FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            ReportPropertyChanged("FechaInicio")
            OnFechaInicioChanged()
        End Set
    End Property
    Private _FechaInicio As Global.System.DateTime
    Partial Private Sub OnFechaInicioChanging(ByVal value As Global.System.DateTime)
    End Sub
    Partial Private Sub OnFechaInicioChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property FechaFin() As Global.System.DateTime
        Get
            Return _FechaFin
        End Get
        Set(ByVal value As Global.System.DateTime)
            ' Like every other non-key setter, this one reports a change even when the new date
            ' equals the stored one.
            OnFechaFinChanging(value)
            ReportPropertyChanging("FechaFin")
            _FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            ReportPropertyChanged("FechaFin")
            OnFechaFinChanged()
        End Set
    End Property
    Private _FechaFin As Global.System.DateTime
    Partial Private Sub OnFechaFinChanging(ByVal value As Global.System.DateTime)
    End Sub
    Partial Private Sub OnFechaFinChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    ' Not mapped: the SQLite stand-in of the database has no time type (README).
    <DataMemberAttribute()> _
    Public Property HoraInicio() As Global.System.Nullable(Of Global.System.TimeSpan)
        Get
            Return _HoraInicio
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.TimeSpan))
            ' Nothing means no start time. Assignments run the same hook and report sequence as
            ' the other properties.
            OnHoraInicioChanging(value)
            ReportPropertyChanging("HoraInicio")
            ' The Nullable overload of SetValidValue passes both Nothing and any TimeSpan through
            ' unchanged, so negative spans and spans of a day or more are kept as given.
            _HoraInicio = StructuralObject.SetValidValue(value, "HoraInicio")
            ReportPropertyChanged("HoraInicio")
            OnHoraInicioChanged()
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing until set, because neither the constructor nor the factory assigns it.
    ''' </summary>
    Private _HoraInicio As Global.System.Nullable(Of Global.System.TimeSpan)
    Partial Private Sub OnHoraInicioChanging(ByVal value As Global.System.Nullable(Of Global.System.TimeSpan))
    End Sub
    Partial Private Sub OnHoraInicioChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    ' Not mapped: the SQLite stand-in of the database has no time type (README).
    <DataMemberAttribute()> _
    Public Property HoraFin() As Global.System.Nullable(Of Global.System.TimeSpan)
        Get
            Return _HoraFin
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.TimeSpan))
            ' HoraFin is independent of HoraInicio. Either, both or neither may be Nothing, and no
            ' order between them is checked.
            OnHoraFinChanging(value)
            ReportPropertyChanging("HoraFin")
            _HoraFin = StructuralObject.SetValidValue(value, "HoraFin")
            ReportPropertyChanged("HoraFin")
            OnHoraFinChanged()
        End Set
    End Property
    Private _HoraFin As Global.System.Nullable(Of Global.System.TimeSpan)
    Partial Private Sub OnHoraFinChanging(ByVal value As Global.System.Nullable(Of Global.System.TimeSpan))
    End Sub
    Partial Private Sub OnHoraFinChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property CitasEnLunes() As Global.System.Boolean
        Get
            Return _CitasEnLunes
        End Get
        Set(ByVal value As Global.System.Boolean)
            ' This setter does not compare first, so assigning the value the flag already holds
            ' still raises both reports and both hooks.
            OnCitasEnLunesChanging(value)
            ReportPropertyChanging("CitasEnLunes")
            _CitasEnLunes = StructuralObject.SetValidValue(value, "CitasEnLunes")
            ReportPropertyChanged("CitasEnLunes")
            OnCitasEnLunesChanged()
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False when the object is built through the parameterless constructor.
    ''' </summary>
    Private _CitasEnLunes As Global.System.Boolean
    Partial Private Sub OnCitasEnLunesChanging(ByVal value As Global.System.Boolean)
    End Sub
    Partial Private Sub OnCitasEnLunesChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property CitasEnMartes() As Global.System.Boolean
        Get
            Return _CitasEnMartes
        End Get
        Set(ByVal value As Global.System.Boolean)
            ' Same unconditional notify sequence as CitasEnLunes.
            OnCitasEnMartesChanging(value)
            ReportPropertyChanging("CitasEnMartes")
            _CitasEnMartes = StructuralObject.SetValidValue(value, "CitasEnMartes")
            ReportPropertyChanged("CitasEnMartes")
            OnCitasEnMartesChanged()
        End Set
    End Property
    Private _CitasEnMartes As Global.System.Boolean
    Partial Private Sub OnCitasEnMartesChanging(ByVal value As Global.System.Boolean)
    End Sub
    Partial Private Sub OnCitasEnMartesChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property CitasEnMiercoles() As Global.System.Boolean
        Get
            Return _CitasEnMiercoles
        End Get
        Set(ByVal value As Global.System.Boolean)
            ' Same unconditional notify sequence as CitasEnLunes.
            OnCitasEnMiercolesChanging(value)
            ReportPropertyChanging("CitasEnMiercoles")
            _CitasEnMiercoles = StructuralObject.SetValidValue(value, "CitasEnMiercoles")
            ReportPropertyChanged("CitasEnMiercoles")
            OnCitasEnMiercolesChanged()
        End Set
    End Property
    Private _CitasEnMiercoles As Global.System.Boolean
    Partial Private Sub OnCitasEnMiercolesChanging(ByVal value As Global.System.Boolean)
    End Sub
    Partial Private Sub OnCitasEnMiercolesChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property CitasEnJueves() As Global.System.Boolean
        Get
            Return _CitasEnJueves
        End Get
        Set(ByVal value As Global.System.Boolean)
            ' Same unconditional notify sequence as CitasEnLunes.
            OnCitasEnJuevesChanging(value)
            ReportPropertyChanging("CitasEnJueves")
            _CitasEnJueves = StructuralObject.SetValidValue(value, "CitasEnJueves")
            ReportPropertyChanged("CitasEnJueves")
            OnCitasEnJuevesChanged()
        End Set
    End Property
    Private _CitasEnJueves As Global.System.Boolean
    Partial Private Sub OnCitasEnJuevesChanging(ByVal value As Global.System.Boolean)
    End Sub
    Partial Private Sub OnCitasEnJuevesChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property CitasEnViernes() As Global.System.Boolean
        Get
            Return _CitasEnViernes
        End Get
        Set(ByVal value As Global.System.Boolean)
            ' Same unconditional notify sequence as CitasEnLunes.
            OnCitasEnViernesChanging(value)
            ReportPropertyChanging("CitasEnViernes")
            _CitasEnViernes = StructuralObject.SetValidValue(value, "CitasEnViernes")
            ReportPropertyChanged("CitasEnViernes")
            OnCitasEnViernesChanged()
        End Set
    End Property
    Private _CitasEnViernes As Global.System.Boolean
    Partial Private Sub OnCitasEnViernesChanging(ByVal value As Global.System.Boolean)
    End Sub
    Partial Private Sub OnCitasEnViernesChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Observaciones() As Global.System.String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As Global.System.String)
            ' Observaciones accepts Nothing as well as any string; an empty string and Nothing are
            ' stored as different values.
            OnObservacionesChanging(value)
            ReportPropertyChanging("Observaciones")
            ' The True argument marks the string as nullable, so SetValidValue stores Nothing.
            ' With False it would raise a ConstraintException for Nothing.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
            OnObservacionesChanged()
        End Set
    End Property
    Private _Observaciones As Global.System.String
    Partial Private Sub OnObservacionesChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnObservacionesChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_excepcioneshorariosdepartamentos_Departamentos", "Departamentos")> _
    Public Property Departamentos() As Departamentos
        Get
            ' Looks up the reference by the model relationship name and the target role; both
            ' strings must match the model exactly, or the lookup fails at run time rather than at
            ' compile time. Value is Nothing when no Departamentos entity is linked.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_excepcioneshorariosdepartamentos_Departamentos", "Departamentos").Value
        End Get
        Set(ByVal value As Departamentos)
            ' Assigning an entity links this record to it through the same reference object the
            ' getter reads; assigning Nothing removes the link.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_excepcioneshorariosdepartamentos_Departamentos", "Departamentos").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property DepartamentosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Departamentos)
        Get
            ' Returns the EntityReference itself rather than the related entity, for callers that
            ' need Load, IsLoaded or EntityKey.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_excepcioneshorariosdepartamentos_Departamentos", "Departamentos")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Departamentos))
            ' Nothing is ignored, so this setter never clears or replaces the reference with an
            ' empty one.
            If (value IsNot Nothing) Then
                ' Because the property is a DataMember, DataContract deserialization can hand a
                ' reference object in through here to be bound to this entity.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Departamentos)("BRISATRAModel.FK_excepcioneshorariosdepartamentos_Departamentos", "Departamentos", value)
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Not a DataMember and carries no EDM attribute, so it is neither part of the data contract
    ''' nor stored in the database.
    ''' </summary>
    Private _idTmp As Integer
    ''' <summary>
    ''' Gives one identifier that works before and after the store assigns idExcepcionHorario, so
    ''' callers can tag unsaved rows with a temporary number.
    ''' </summary>
    Public Property idTMP As Integer
        Get
            ' A key of 0 means no key has been assigned yet. Example: a new row with idTMP set to
            ' -2 and key 0 reads back -2. Once idExcepcionHorario becomes 41, it reads 41, even
            ' though _idTmp still holds -2.
            If idExcepcionHorario = 0 Then
                Return _idTmp
            Else
                Return idExcepcionHorario
            End If
        End Get
        Set(ByVal value As Integer)
            ' Writes only the temporary value. It never changes idExcepcionHorario and raises no
            ' change notification, so PropertyChanged listeners are not told. Once the key is
            ' non-zero, the assigned value is hidden by the getter.
            _idTmp = value
        End Set
    End Property
End Class

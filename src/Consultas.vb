' Maps one record of the entity model to an Entity Framework change-tracked object and adds
' read-only display values computed from its fields and its related entities. Each scalar setter
' reports the change to the change tracker before and after storing the new value. The navigation
' properties read and write through the RelationshipManager, using the relationship name and role
' named in their attributes. The computed properties need the matching related entity already
' loaded. They raise no notifications on their own, so RefrescaCamposSoloLectura is the way to
' tell bound listeners to read them again.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The entity-type attribute ties this class to the "Consultas" entity of the conceptual model.
''' IsReference:=True makes the data contract serializer preserve object identity, so a related
''' entity reached twice is written once, not duplicated.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="Consultas")>
<DataContract(IsReference:=True)>
Public Class Consultas
    Inherits EntityObject

    ''' <summary>
    ''' These backing fields are written only through the property setters below, so every change
    ''' passes through SetValidValue and is reported to the change tracker.
    ''' </summary>
    Private _idConsulta As Integer
    Private _FechaInicio As DateTime
    Private _FechaFin As Nullable(Of DateTime)
    Private _idColegiado As Nullable(Of Integer)
    Private _idDepartamento As Integer
    Private _idPersonaAsignada As Integer
    Private _TipoConsulta As Integer
    Private _NombreNoColegiado As String
    Private _emailNoColegiado As String
    Private _Telefono1NoColegiado As String
    Private _Telefono2NoColegiado As String
    Private _OrganismoNoColegiado As String
    Private _TextoConsulta As String
    Private _TextoSolucion As String
    Private _idUsuarioAlta As Integer
    Private _Urgente As Boolean
    Private _Solucionado As Boolean

    ''' <summary>
    ''' Sets only the non-nullable scalar members; FechaFin, idColegiado and all the text fields
    ''' stay Nothing. The values go through the property setters, so each reports a change. The
    ''' exception is idConsulta = 0, which equals the field's default and is skipped by that
    ''' setter's equality check.
    ''' </summary>
    Public Shared Function CreateConsultas(idConsulta As Integer, fechaInicio As DateTime, idDepartamento As Integer, idPersonaAsignada As Integer, tipoConsulta As Integer, idUsuarioAlta As Integer, urgente As Boolean, solucionado As Boolean) As Consultas
        Dim nuevaConsulta As Consultas = New Consultas()
        nuevaConsulta.idConsulta = idConsulta
        nuevaConsulta.FechaInicio = fechaInicio
        nuevaConsulta.idDepartamento = idDepartamento
        nuevaConsulta.idPersonaAsignada = idPersonaAsignada
        nuevaConsulta.TipoConsulta = tipoConsulta
        nuevaConsulta.idUsuarioAlta = idUsuarioAlta
        nuevaConsulta.Urgente = urgente
        nuevaConsulta.Solucionado = solucionado
        Return nuevaConsulta
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idConsulta As Integer
        Get
            Return _idConsulta
        End Get
        Set(value As Integer)
            ' Only the key property checks for an unchanged value. Assigning the same key again
            ' reports nothing, and the change tracker never sees a key change that didn't happen.
            If Not (_idConsulta = value) Then
                ' ReportPropertyChanging must run before the field is written and
                ' ReportPropertyChanged after it, so the tracker can record the original value
                ' between the two calls.
                ReportPropertyChanging("idConsulta")
                _idConsulta = StructuralObject.SetValidValue(value, "idConsulta")
                ReportPropertyChanged("idConsulta")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaInicio As DateTime
        Get
            Return _FechaInicio
        End Get
        Set(value As DateTime)
            ' There is no equality check from here on, so assigning a property its current value
            ' still reports a change.
            ReportPropertyChanging("FechaInicio")
            _FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            ReportPropertyChanged("FechaInicio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaFin As Nullable(Of DateTime)
        Get
            Return _FechaFin
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaFin")
            ' The Nullable overload accepts Nothing, which leaves FechaFin without a value; Estado
            ' treats that as an open record.
            _FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            ReportPropertyChanged("FechaFin")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idColegiado As Nullable(Of Integer)
        Get
            Return _idColegiado
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idColegiado")
            ' A value here is what makes RazonSocial read the related Colegiados entity instead of
            ' NombreNoColegiado.
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idDepartamento As Integer
        Get
            Return _idDepartamento
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idDepartamento")
            _idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
            ReportPropertyChanged("idDepartamento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idPersonaAsignada As Integer
        Get
            Return _idPersonaAsignada
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idPersonaAsignada")
            _idPersonaAsignada = StructuralObject.SetValidValue(value, "idPersonaAsignada")
            ReportPropertyChanged("idPersonaAsignada")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property TipoConsulta As Integer
        Get
            Return _TipoConsulta
        End Get
        Set(value As Integer)
            ReportPropertyChanging("TipoConsulta")
            ' Holds the integer form of TipoConsultaEnum; DescripcionConsulta turns it back into
            ' the enum's name.
            _TipoConsulta = StructuralObject.SetValidValue(value, "TipoConsulta")
            ReportPropertyChanged("TipoConsulta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NombreNoColegiado As String
        Get
            Return _NombreNoColegiado
        End Get
        Set(value As String)
            ReportPropertyChanging("NombreNoColegiado")
            ' The True argument is the isNullable flag of SetValidValue, so Nothing is stored as
            ' is. With False, SetValidValue would throw a ConstraintException on Nothing.
            _NombreNoColegiado = StructuralObject.SetValidValue(value, True, "NombreNoColegiado")
            ReportPropertyChanged("NombreNoColegiado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property emailNoColegiado As String
        Get
            Return _emailNoColegiado
        End Get
        Set(value As String)
            ReportPropertyChanging("emailNoColegiado")
            _emailNoColegiado = StructuralObject.SetValidValue(value, True, "emailNoColegiado")
            ReportPropertyChanged("emailNoColegiado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono1NoColegiado As String
        Get
            Return _Telefono1NoColegiado
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono1NoColegiado")
            _Telefono1NoColegiado = StructuralObject.SetValidValue(value, True, "Telefono1NoColegiado")
            ReportPropertyChanged("Telefono1NoColegiado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono2NoColegiado As String
        Get
            Return _Telefono2NoColegiado
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono2NoColegiado")
            _Telefono2NoColegiado = StructuralObject.SetValidValue(value, True, "Telefono2NoColegiado")
            ReportPropertyChanged("Telefono2NoColegiado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property OrganismoNoColegiado As String
        Get
            Return _OrganismoNoColegiado
        End Get
        Set(value As String)
            ReportPropertyChanging("OrganismoNoColegiado")
            _OrganismoNoColegiado = StructuralObject.SetValidValue(value, True, "OrganismoNoColegiado")
            ReportPropertyChanged("OrganismoNoColegiado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TextoConsulta As String
        Get
            Return _TextoConsulta
        End Get
        Set(value As String)
            ReportPropertyChanging("TextoConsulta")
            _TextoConsulta = StructuralObject.SetValidValue(value, True, "TextoConsulta")
            ReportPropertyChanged("TextoConsulta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TextoSolucion As String
        Get
            Return _TextoSolucion
        End Get
        Set(value As String)
            ReportPropertyChanging("TextoSolucion")
            _TextoSolucion = StructuralObject.SetValidValue(value, True, "TextoSolucion")
            ReportPropertyChanged("TextoSolucion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idUsuarioAlta As Integer
        Get
            Return _idUsuarioAlta
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idUsuarioAlta")
            _idUsuarioAlta = StructuralObject.SetValidValue(value, "idUsuarioAlta")
            ReportPropertyChanged("idUsuarioAlta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Urgente As Boolean
        Get
            Return _Urgente
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Urgente")
            _Urgente = StructuralObject.SetValidValue(value, "Urgente")
            ReportPropertyChanged("Urgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Solucionado As Boolean
        Get
            Return _Solucionado
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Solucionado")
            ' Estado reads Solucionado only once FechaFin has a value; while the record is open
            ' this flag does not change the state.
            _Solucionado = StructuralObject.SetValidValue(value, "Solucionado")
            ReportPropertyChanged("Solucionado")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Consultas_Colegiados", "Colegiados")>
    Public Property Colegiados As Colegiados
        Get
            ' Returns the Value of the EntityReference for this role. That is Nothing if no
            ' related entity is attached or it has not been loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Consultas_Colegiados", "Colegiados").Value
        End Get
        Set(value As Colegiados)
            ' Assigning through the reference changes the relationship itself. The idColegiado
            ' scalar is a separate member with its own setter.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Consultas_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property ColegiadosReference As EntityReference(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Consultas_Colegiados", "Colegiados")
        End Get
        Set(value As EntityReference(Of Colegiados))
            ' Nothing is ignored, so this setter can only attach a reference, never clear one. It
            ' is the entry point used when a serialized reference is restored.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_Consultas_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Consultas_Departamentos", "Departamentos")>
    Public Property Departamentos As Departamentos
        Get
            ' DescripcionDepartamento reads this property directly, so it must return a loaded
            ' entity before that property is used.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_Consultas_Departamentos", "Departamentos").Value
        End Get
        Set(value As Departamentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_Consultas_Departamentos", "Departamentos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property DepartamentosReference As EntityReference(Of Departamentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_Consultas_Departamentos", "Departamentos")
        End Get
        Set(value As EntityReference(Of Departamentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Departamentos)("BRISATRAModel.FK_Consultas_Departamentos", "Departamentos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Consultas_Personas", "Personas")>
    Public Property Personas As Personas
        Get
            ' DescripcionPersonaAsignada dereferences this value, so the related Personas entity
            ' must be loaded first.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Consultas_Personas", "Personas").Value
        End Get
        Set(value As Personas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Consultas_Personas", "Personas").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property PersonasReference As EntityReference(Of Personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Consultas_Personas", "Personas")
        End Get
        Set(value As EntityReference(Of Personas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_Consultas_Personas", "Personas", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Consultas_Usuarios", "usuarios")>
    Public Property usuarios As usuarios
        Get
            ' The role name is the lower-case "usuarios", matching the type name; the relationship
            ' string has to match the model exactly for GetRelatedReference to find it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_Consultas_Usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_Consultas_Usuarios", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_Consultas_Usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_Consultas_Usuarios", "usuarios", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_documentosconsultas_Consultas", "documentosconsultas")>
    Public Property documentosconsultas As EntityCollection(Of documentosconsultas)
        Get
            ' GetRelatedCollection returns the live collection for this relationship. Adding or
            ' removing items changes the relationship, and ListaDocumentosExtendidos enumerates it
            ' as it stands.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentosconsultas)("BRISATRAModel.FK_documentosconsultas_Consultas", "documentosconsultas")
        End Get
        Set(value As EntityCollection(Of documentosconsultas))
            ' As with the references, Nothing is ignored, so the collection can be initialized but
            ' not replaced with an empty one.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentosconsultas)("BRISATRAModel.FK_documentosconsultas_Consultas", "documentosconsultas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' These states are never stored. Estado computes them on each read from FechaFin, Solucionado
    ''' and the time elapsed since FechaInicio.
    ''' </summary>
    Public Enum EstadoEnum
        FINALIZADO_SOLUCIONADO = 1
        FINALIZADO_SIN_SOLUCIONAR = 2
        PENDIENTE = 3
        PENDIENTE_MÁS_DE_2_HORAS = 4
        PENDIENTE_MÁS_DE_4_HORAS = 5
    End Enum
    ''' <summary>
    ''' The numbers match the integers stored in TipoConsulta.
    ''' </summary>
    Public Enum TipoConsultaEnum
        TELEFONO = 1
        PRESENCIAL = 2
        EMAIL = 3
    End Enum
    ''' <summary>
    ''' A value in FechaFin means the record is finished, and Solucionado then picks between the two
    ''' finished states. An open record gets its state from its age. Because that depends on the
    ''' clock, the result can change between two reads with no property having changed.
    ''' </summary>
    Public ReadOnly Property Estado As EstadoEnum
        Get
            If FechaFin.HasValue Then
                If Solucionado Then
                    Return EstadoEnum.FINALIZADO_SOLUCIONADO
                Else
                    Return EstadoEnum.FINALIZADO_SIN_SOLUCIONAR
                End If
            Else
                ' TotalHours is the local time Now minus FechaInicio. For example, FechaInicio
                ' 09:00 and Now 12:30 give 3.5, which is not below 2 but is below 4, so the result
                ' is PENDIENTE_MÁS_DE_2_HORAS. Exactly 2.0 falls in that second band, and a
                ' FechaInicio in the future gives a negative value and PENDIENTE.
                Select Case Now.Subtract(FechaInicio).TotalHours
                    Case Is < 2
                        Return EstadoEnum.PENDIENTE
                    Case Is < 4
                        Return EstadoEnum.PENDIENTE_MÁS_DE_2_HORAS
                    Case Else
                        Return EstadoEnum.PENDIENTE_MÁS_DE_4_HORAS
                End Select
            End If
        End Get
    End Property
    Public ReadOnly Property RazonSocial As String
        Get
            ' With a value in idColegiado, the related Colegiados entity must be loaded, or
            ' reading its member fails. Without one, the name typed in for the person without that
            ' link is returned, possibly Nothing.
            If idColegiado.HasValue Then
                Return Colegiados.ApellidosNombreNumeroColegiado
            Else
                Return NombreNoColegiado
            End If
        End Get
    End Property

    Public ReadOnly Property DescripcionDepartamento As String
        Get
            ' Returns the name only when the loaded Departamentos entity carries the same id as
            ' the idDepartamento scalar. For example, after idDepartamento is changed but the
            ' reference still points at the old department, the result is "".
            If Departamentos.idDepartamento = idDepartamento Then
                Return Departamentos.Nombre
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property DescripcionConsulta As String
        Get
            ' The cast accepts any integer. A defined value such as 3 gives "EMAIL", while an
            ' undefined one such as 7 gives "7". The underscore replacement has no effect on the
            ' names in TipoConsultaEnum.
            Return CType(TipoConsulta, TipoConsultaEnum).ToString.Replace("_", " ")
        End Get
    End Property

    Public ReadOnly Property DescripcionPersonaAsignada As String
        Get
            ' Same id check as DescripcionDepartamento: a related Personas that does not match
            ' idPersonaAsignada yields "" instead of another person's name.
            If Personas.idPersona = idPersonaAsignada Then
                Return Personas.ApellidosNombre
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property DescripcionEstado As String
        Get
            ' Turns names into readable text, e.g. PENDIENTE_MÁS_DE_4_HORAS becomes "PENDIENTE MÁS
            ' DE 4 HORAS". It is recomputed from Estado on every read.
            Return Estado.ToString.Replace("_", " ")
        End Get
    End Property

    Public ReadOnly Property ListaDocumentosExtendidos As List(Of DocumentosExtendidos)
        Get
            ' Builds a new list on each read, wrapping the Documentos entity of each item
            ' currently in the documentosconsultas collection; an empty collection gives an empty
            ' list.
            Return (From doc In Me.documentosconsultas Select New DocumentosExtendidos(doc.Documentos)).ToList
        End Get
    End Property

    ''' <summary>
    ''' Colegiados and DescripcionEstado raise no notification when their result changes: one
    ''' changes through the relationship, the other with the clock. Calling this makes bound views
    ''' read them again. OnPropertyChanged only raises PropertyChanged and, unlike
    ''' ReportPropertyChanged, does not mark anything as modified for the change tracker.
    ''' </summary>
    Public Sub RefrescaCamposSoloLectura()
        OnPropertyChanged("Colegiados")
        OnPropertyChanged("DescripcionEstado")
    End Sub
End Class

' Represents the BRISATRAModel SesionControlHorario entity: an integer key, a description, a start
' timestamp and two nullable integers, plus two navigation properties that both lead to an
' Enumeraciones entity through different relationships. Scalar setters notify the change tracker
' before and after writing their field. The navigation members delegate entirely to the
' relationship manager, so no related object is cached in this class. Each navigation pair exposes
' the related entity itself and the EntityReference that holds it; the reference setters accept an
' existing reference and ignore Nothing.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="SesionControlHorario")>
<DataContractAttribute(IsReference:=True)>
Public Class SesionControlHorario
    Inherits EntityObject

    Private _idSesionControlHorario As Integer
    Private _Descripcion As String
    Private _FechaHoraInicio As Nullable(Of DateTime)
    Private _IdTipo As Nullable(Of Integer)
    Private _idTurno As Nullable(Of Integer)

    ''' <summary>
    ''' Sets only the non-nullable key; there is no argument check, so any Integer, including 0 or a
    ''' negative value, is accepted.
    ''' </summary>
    Public Shared Function CreateSesionControlHorario(idSesionControlHorario As Integer) As SesionControlHorario
        Dim nuevo As New SesionControlHorario
        nuevo.idSesionControlHorario = idSesionControlHorario
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idSesionControlHorario() As Integer
        Get
            Return _idSesionControlHorario
        End Get
        Set(value As Integer)
            ' Assigning the current key again does nothing, so change reporting for the key member
            ' happens only when the value really differs.
            If _idSesionControlHorario <> value Then
                ReportPropertyChanging("idSesionControlHorario")
                _idSesionControlHorario = StructuralObject.SetValidValue(value, "idSesionControlHorario")
                ReportPropertyChanged("idSesionControlHorario")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            ' Passing True allows Nothing as a description.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaHoraInicio() As Nullable(Of DateTime)
        Get
            Return _FechaHoraInicio
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaHoraInicio")
            ' A Nullable(Of DateTime) passes through SetValidValue unchanged, so assigning Nothing
            ' clears the start time.
            _FechaHoraInicio = StructuralObject.SetValidValue(value, "FechaHoraInicio")
            ReportPropertyChanged("FechaHoraInicio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IdTipo() As Nullable(Of Integer)
        Get
            Return _IdTipo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("IdTipo")
            _IdTipo = StructuralObject.SetValidValue(value, "IdTipo")
            ReportPropertyChanged("IdTipo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTurno() As Nullable(Of Integer)
        Get
            Return _idTurno
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTurno")
            _idTurno = StructuralObject.SetValidValue(value, "idTurno")
            ReportPropertyChanged("idTurno")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the XML and SOAP serializers from walking into the related
    ''' entity, while DataMember keeps it in data-contract output, where IsReference on the class
    ''' lets shared or cyclic references be written only once.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_SesionControlHorario_EnumeracionesTipo", "Enumeraciones")>
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Resolved through the relationship manager on every read, keyed by the relationship's
            ' full name and the target role name.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTipo", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            ' Assigning an entity relates it through the Tipo relationship; assigning Nothing
            ' removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTipo", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            ' Returns the EntityReference itself, through which callers can check IsLoaded, call
            ' Load or set EntityKey without going through the related object.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTipo", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            ' Nothing is ignored, so this setter cannot clear the link; a non-Nothing reference
            ' created elsewhere, such as one rebuilt by deserialization, is attached with
            ' InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTipo", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as Enumeraciones but over the Turno relationship; both properties use the role
    ''' name Enumeraciones, so only the relationship name tells them apart.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_SesionControlHorario_EnumeracionesTurno", "Enumeraciones")>
    Public Property Enumeraciones1() As Enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTurno", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTurno", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Enumeraciones1Reference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTurno", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            ' As with EnumeracionesReference, Nothing is ignored.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_SesionControlHorario_EnumeracionesTurno", "Enumeraciones", value)
            End If
        End Set
    End Property

End Class

' Maps a Colaboradores row: an integer key, two nullable integer ids, one nullable string, and
' references to a Documentos and an Entidades object. Scalar setters report each write to the
' inherited EntityObject change tracking before and after storing it, and the key setter does so
' only when the value differs. Each of the two relationships, FK_Colaboradores_Documentos and
' FK_Colaboradores_Entidades, is exposed twice: once as the related object and once as its
' EntityReference, and both are served by the same RelationshipManager entry.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="Colaboradores")>
<DataContract(IsReference:=True)>
Public Class Colaboradores
    Inherits EntityObject

    Private _idColaborador As Integer
    Private _idDocumento As Nullable(Of Integer)
    Private _idEntidad As Nullable(Of Integer)
    Private _DescripcionTrabajo As String

    ''' <summary>
    ''' Only the key is required here. idDocumento, idEntidad and DescripcionTrabajo are nullable in
    ''' the model and start as Nothing. Calling with 0 leaves the key at 0 without raising
    ''' notifications, because the setter's guard finds no change.
    ''' </summary>
    Public Shared Function CreateColaboradores(idColaborador As Integer) As Colaboradores
        Dim entidad As Colaboradores = New Colaboradores()
        entidad.idColaborador = idColaborador
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idColaborador() As Integer
        Get
            Return _idColaborador
        End Get
        Set(value As Integer)
            ' Comparing first means that writing back the current key, as the factory may do,
            ' raises nothing. Only a real change reaches ReportPropertyChanging, where Entity
            ' Framework refuses key edits on tracked entities.
            If (_idColaborador <> value) Then
                ReportPropertyChanging("idColaborador")
                _idColaborador = StructuralObject.SetValidValue(value, "idColaborador")
                ReportPropertyChanged("idColaborador")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idDocumento() As Nullable(Of Integer)
        Get
            Return _idDocumento
        End Get
        Set(value As Nullable(Of Integer))
            ' Nullable(Of Integer) accepts Nothing, and SetValidValue returns value types
            ' unchanged, so no range check applies to this id.
            ReportPropertyChanging("idDocumento")
            _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            ReportPropertyChanged("idDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idEntidad() As Nullable(Of Integer)
        Get
            Return _idEntidad
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idEntidad")
            _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
            ReportPropertyChanged("idEntidad")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DescripcionTrabajo() As String
        Get
            Return _DescripcionTrabajo
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionTrabajo")
            ' True tells SetValidValue that Nothing is allowed, so no ConstraintException can
            ' arise here, unlike with a required string.
            _DescripcionTrabajo = StructuralObject.SetValidValue(value, True, "DescripcionTrabajo")
            ReportPropertyChanged("DescripcionTrabajo")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Colaboradores_Documentos", "Documentos")>
    Public Property Documentos() As Documentos
        Get
            ' Reads Value from the FK_Colaboradores_Documentos reference. Nothing means no related
            ' document is attached or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_Colaboradores_Documentos", "Documentos").Value
        End Get
        Set(value As Documentos)
            ' Assigning Nothing clears the relationship, and assigning an object relates it,
            ' through the same EntityReference that DocumentosReference returns.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_Colaboradores_Documentos", "Documentos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_Colaboradores_Documentos", "Documentos")
        End Get
        Set(value As EntityReference(Of Documentos))
            ' A Nothing argument is skipped, which keeps the reference the RelationshipManager
            ' already holds.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_Colaboradores_Documentos", "Documentos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Colaboradores_Entidades", "Entidades")>
    Public Property Entidades() As Entidades
        Get
            ' Same pattern as Documentos, under FK_Colaboradores_Entidades with role Entidades.
            ' GetRelatedReference looks these strings up by name, so they must match the EDM model
            ' exactly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_Colaboradores_Entidades", "Entidades").Value
        End Get
        Set(value As Entidades)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_Colaboradores_Entidades", "Entidades").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property EntidadesReference() As EntityReference(Of Entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_Colaboradores_Entidades", "Entidades")
        End Get
        Set(value As EntityReference(Of Entidades))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Entidades)("BRISATRAModel.FK_Colaboradores_Entidades", "Entidades", value)
            End If
        End Set
    End Property
End Class

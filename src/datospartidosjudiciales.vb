' Maps a row that links one datosperitos entity to one partidosjudiciales entity, using the same
' EntityObject pattern: setters that report changes and navigation properties backed by the
' RelationshipManager. idDatosPeritos and the datosperitos reference describe the same link twice,
' once as a scalar and once as a navigation through FK_datospartidosjudiciales_datosperitos.
' PartidoJudicial is a convenience property that reads through the partidosjudiciales navigation,
' so it only works once that entity is available.
Imports System.ComponentModel
Imports System.Data.Entity
Imports System.Data.Entity.Migrations
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="datospartidosjudiciales")>
<DataContract(IsReference:=True)>
Public Class datospartidosjudiciales
    Inherits EntityObject

    ''' <summary>
    ''' Entity key. Its setter is the only one in this class that skips unchanged values.
    ''' </summary>
    Private _idDatosPartidosJudiciales As Integer
    Private _idPartidoJudicial As Integer
    ''' <summary>
    ''' Holds the key of the owning datosperitos, matching that entity's idDatosPerito.
    ''' </summary>
    Private _idDatosPeritos As Integer

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets all three non-nullable members through their setters. For example, arguments 1, 7, 3
    ''' give key 1, linked to judicial district 7 and to expert data 3.
    ''' </summary>
    Public Shared Function Createdatospartidosjudiciales(ByVal idDatosPartidosJudiciales As Integer, ByVal idPartidoJudicial As Integer, ByVal idDatosPeritos As Integer) As datospartidosjudiciales
        Dim item As datospartidosjudiciales = New datospartidosjudiciales()
        item.idDatosPartidosJudiciales = idDatosPartidosJudiciales
        item.idPartidoJudicial = idPartidoJudicial
        item.idDatosPeritos = idDatosPeritos
        Return item
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idDatosPartidosJudiciales() As Integer
        Get
            Return _idDatosPartidosJudiciales
        End Get
        Set(ByVal value As Integer)
            ' Skipping an unchanged key avoids change notifications on the identity when the same
            ' value is reassigned.
            If Not (_idDatosPartidosJudiciales = value) Then
                ReportPropertyChanging("idDatosPartidosJudiciales")
                _idDatosPartidosJudiciales = StructuralObject.SetValidValue(value, "idDatosPartidosJudiciales")
                ReportPropertyChanged("idDatosPartidosJudiciales")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idPartidoJudicial() As Integer
        Get
            Return _idPartidoJudicial
        End Get
        Set(ByVal value As Integer)
            ' Raises notifications on every assignment, including when the value is unchanged.
            ReportPropertyChanging("idPartidoJudicial")
            _idPartidoJudicial = StructuralObject.SetValidValue(value, "idPartidoJudicial")
            ReportPropertyChanged("idPartidoJudicial")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idDatosPeritos() As Integer
        Get
            Return _idDatosPeritos
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idDatosPeritos")
            _idDatosPeritos = StructuralObject.SetValidValue(value, "idDatosPeritos")
            ReportPropertyChanged("idDatosPeritos")
        End Set
    End Property

    ''' <summary>
    ''' Reference end of the one-to-many relationship whose collection end is
    ''' datosperitos.datospartidosjudiciales. Both ends use the same relationship name and role
    ''' strings.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_datospartidosjudiciales_datosperitos", "datosperitos")>
    Public Property datosperitos() As datosperitos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of datosperitos)("BRISATRAModel.FK_datospartidosjudiciales_datosperitos", "datosperitos").Value
        End Get
        Set(ByVal value As datosperitos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of datosperitos)("BRISATRAModel.FK_datospartidosjudiciales_datosperitos", "datosperitos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property datosperitosReference() As EntityReference(Of datosperitos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of datosperitos)("BRISATRAModel.FK_datospartidosjudiciales_datosperitos", "datosperitos")
        End Get
        Set(ByVal value As EntityReference(Of datosperitos))
            ' Assigning Nothing leaves the current reference untouched.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of datosperitos)("BRISATRAModel.FK_datospartidosjudiciales_datosperitos", "datosperitos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the judicial district. PartidoJudicial depends on it.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_datospartidosjudiciales_partidosjudiciales", "partidosjudiciales")>
    Public Property partidosjudiciales() As partidosjudiciales
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of partidosjudiciales)("BRISATRAModel.FK_datospartidosjudiciales_partidosjudiciales", "partidosjudiciales").Value
        End Get
        Set(ByVal value As partidosjudiciales)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of partidosjudiciales)("BRISATRAModel.FK_datospartidosjudiciales_partidosjudiciales", "partidosjudiciales").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property partidosjudicialesReference() As EntityReference(Of partidosjudiciales)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of partidosjudiciales)("BRISATRAModel.FK_datospartidosjudiciales_partidosjudiciales", "partidosjudiciales")
        End Get
        Set(ByVal value As EntityReference(Of partidosjudiciales))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of partidosjudiciales)("BRISATRAModel.FK_datospartidosjudiciales_partidosjudiciales", "partidosjudiciales", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Read-only and not marked as a DataMember, so DataContract serialization does not include it.
    ''' </summary>
    Public ReadOnly Property PartidoJudicial As String
        Get
            ' Requires the partidosjudiciales navigation to be loaded or attached. If it is
            ' Nothing, this line throws a NullReferenceException.
            Return partidosjudiciales.Nombre
        End Get
    End Property

End Class

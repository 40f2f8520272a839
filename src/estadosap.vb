' Maps one row of the model's estadosap entity set onto an Entity Framework EntityObject holding a
' key, a type value and the id of an estadoscolegio row. The estadoscolegio and
' estadoscolegioReference members address the FK_estadosap_estadoscolegio relationship. The other
' end of that relationship is the estadosap collection on estadoscolegio, so the
' RelationshipManager keeps both sides in step.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="estadosap")>
<DataContract(IsReference:=True)>
Public Class estadosap
    Inherits EntityObject

    Private _idEstadoAP As Integer
    Private _Tipo As Integer
    Private _idEstadoColegio As Integer

    ''' <summary>
    ''' Sets the three required columns on a new detached entity. The navigation link to
    ''' estadoscolegio is not set here and stays empty until it is assigned or loaded.
    ''' </summary>
    Public Shared Function Createestadosap(idEstadoAP As Integer, tipo As Integer, idEstadoColegio As Integer) As estadosap
        Dim entidad As estadosap = New estadosap()
        entidad.idEstadoAP = idEstadoAP
        entidad.Tipo = tipo
        entidad.idEstadoColegio = idEstadoColegio
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idEstadoAP() As Integer
        Get
            Return _idEstadoAP
        End Get
        Set(value As Integer)
            ' Only the key setter skips unchanged values; Tipo and idEstadoColegio below report a
            ' change on every assignment.
            If (_idEstadoAP <> value) Then
                ReportPropertyChanging("idEstadoAP")
                _idEstadoAP = StructuralObject.SetValidValue(value, "idEstadoAP")
                ReportPropertyChanged("idEstadoAP")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idEstadoColegio() As Integer
        Get
            Return _idEstadoColegio
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idEstadoColegio")
            _idEstadoColegio = StructuralObject.SetValidValue(value, "idEstadoColegio")
            ReportPropertyChanged("idEstadoColegio")
        End Set
    End Property

    ''' <summary>
    ''' Hidden from XML and SOAP serialization but kept in data contracts, where IsReference on both
    ''' classes lets the back-reference from estadoscolegio serialize without looping.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_estadosap_estadoscolegio", "estadoscolegio")>
    Public Property estadoscolegio() As estadoscolegio
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_estadosap_estadoscolegio", "estadoscolegio").Value
        End Get
        Set(value As estadoscolegio)
            ' Assigning an estadoscolegio instance also adds this entity to that instance's
            ' estadosap collection, and assigning Nothing removes it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_estadosap_estadoscolegio", "estadoscolegio").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property estadoscolegioReference() As EntityReference(Of estadoscolegio)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_estadosap_estadoscolegio", "estadoscolegio")
        End Get
        Set(value As EntityReference(Of estadoscolegio))
            ' Nothing is ignored, so clearing the link must go through the estadoscolegio property
            ' instead.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_estadosap_estadoscolegio", "estadoscolegio", value)
            End If
        End Set
    End Property
End Class

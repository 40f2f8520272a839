' Entity Framework EntityObject for a row linking tipos de actuación. It carries its own key plus
' two Integer ids, idTipoActuacionPadre and idTipoActuacionHijo, and one navigation reference to
' tiposactuacionestramites through the RelationshipManager. The factory sets all three integers.
' The key setter reports only real changes, while the other setters report every write. The editor
' binds two separate views to the context's Local set of these rows and filters the nested control
' on idTipoActuacionSiguiente.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="tiposactuacionestramitessiguientes")>
<DataContract(IsReference:=True)>
Partial Public Class tiposactuacionestramitessiguientes
    Inherits EntityObject

    Private _idTipoActuacionSiguiente As Integer
    Private _idTipoActuacionPadre As Integer
    Private _idTipoActuacionHijo As Integer

    ''' <summary>
    ''' Every id is non-nullable and has no default here; the factory does not check that padre and
    ''' hijo exist or differ from each other.
    ''' </summary>
    Public Shared Function Createtiposactuacionestramitessiguientes(idTipoActuacionSiguiente As Integer, idTipoActuacionPadre As Integer, idTipoActuacionHijo As Integer) As tiposactuacionestramitessiguientes
        Dim nuevo As tiposactuacionestramitessiguientes = New tiposactuacionestramitessiguientes()
        nuevo.idTipoActuacionSiguiente = idTipoActuacionSiguiente
        nuevo.idTipoActuacionPadre = idTipoActuacionPadre
        nuevo.idTipoActuacionHijo = idTipoActuacionHijo
        Return nuevo
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoActuacionSiguiente() As Integer
        Get
            Return _idTipoActuacionSiguiente
        End Get
        Set(value As Integer)
            ' Same guard as the tipo key: re-assigning the current value reports nothing to the
            ' tracker.
            If (_idTipoActuacionSiguiente <> value) Then
                ReportPropertyChanging("idTipoActuacionSiguiente")
                _idTipoActuacionSiguiente = StructuralObject.SetValidValue(value, "idTipoActuacionSiguiente")
                ReportPropertyChanged("idTipoActuacionSiguiente")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoActuacionPadre() As Integer
        Get
            Return _idTipoActuacionPadre
        End Get
        Set(value As Integer)
            ' Reported even when unchanged; the Integer is stored as given, with no check that a
            ' tipo with this id exists.
            ReportPropertyChanging("idTipoActuacionPadre")
            _idTipoActuacionPadre = StructuralObject.SetValidValue(value, "idTipoActuacionPadre")
            ReportPropertyChanged("idTipoActuacionPadre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoActuacionHijo() As Integer
        Get
            Return _idTipoActuacionHijo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idTipoActuacionHijo")
            _idTipoActuacionHijo = StructuralObject.SetValidValue(value, "idTipoActuacionHijo")
            ReportPropertyChanged("idTipoActuacionHijo")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_tiposactuacionestramitessiguientes_tiposactuacionestramites", "tiposactuacionestramites")>
    Public Property tiposactuacionestramites() As tiposactuacionestramites
        Get
            ' Resolves the single tipo on this association, the inverse of the siguientes
            ' collection on tiposactuacionestramites; the editor loads it with Include, so it is
            ' filled for loaded rows whose related tipo exists.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramitessiguientes_tiposactuacionestramites", "tiposactuacionestramites").Value
        End Get
        Set(value As tiposactuacionestramites)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramitessiguientes_tiposactuacionestramites", "tiposactuacionestramites").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property tiposactuacionestramitesReference() As EntityReference(Of tiposactuacionestramites)
        Get
            ' Exposes the EntityReference for Load, IsLoaded or EntityKey; a Nothing assignment is
            ' ignored, so it cannot detach the reference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramitessiguientes_tiposactuacionestramites", "tiposactuacionestramites")
        End Get
        Set(value As EntityReference(Of tiposactuacionestramites))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramitessiguientes_tiposactuacionestramites", "tiposactuacionestramites", value)
            End If
        End Set
    End Property

End Class

' Entity Framework entity that links one cajas row to one clavescaja row through the idCaja and
' idClave columns, with its own key idCajaAutorizada. Scalar setters report each change to the
' context. Each navigation pair exposes both the related object and the EntityReference holding
' it, and both are resolved through the RelationshipManager by relationship and role name. It is
' the single-valued end of FK_cajasautorizadas_cajas, whose collection end is
' cajas.cajasautorizadas.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="cajasautorizadas")>
<DataContractAttribute(IsReference:=True)>
Public Class cajasautorizadas
    Inherits EntityObject

    Private _idCajaAutorizada As Integer
    Private _idCaja As Integer
    Private _idClave As Integer

    ''' <summary>
    ''' Creates a detached link from the three mandatory ids; the navigation references are left
    ''' unset.
    ''' </summary>
    Public Shared Function Createcajasautorizadas(ByVal idCajaAutorizada As Integer, ByVal idCaja As Integer, ByVal idClave As Integer) As cajasautorizadas
        Dim cajasautorizadas As New cajasautorizadas()
        cajasautorizadas.idCajaAutorizada = idCajaAutorizada
        cajasautorizadas.idCaja = idCaja
        cajasautorizadas.idClave = idClave
        Return cajasautorizadas
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCajaAutorizada() As Integer
        Get
            Return _idCajaAutorizada
        End Get
        Set(ByVal value As Integer)
            ' As in cajas.idCaja, the key is reported only when it actually changes; the other
            ' setters report on every assignment.
            If (_idCajaAutorizada <> value) Then
                ReportPropertyChanging("idCajaAutorizada")
                _idCajaAutorizada = StructuralObject.SetValidValue(value, "idCajaAutorizada")
                ReportPropertyChanged("idCajaAutorizada")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCaja() As Integer
        Get
            Return _idCaja
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idCaja")
            _idCaja = StructuralObject.SetValidValue(value, "idCaja")
            ReportPropertyChanged("idCaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idClave() As Integer
        Get
            Return _idClave
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idClave")
            _idClave = StructuralObject.SetValidValue(value, "idClave")
            ReportPropertyChanged("idClave")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_cajasautorizadas_cajas", "cajas")>
    Public Property cajas() As cajas
        Get
            ' Returns the Value held by the reference. The setter assigns that Value directly, so
            ' passing Nothing clears the link instead of being ignored as it is in cajasReference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_cajasautorizadas_cajas", "cajas").Value
        End Get
        Set(ByVal value As cajas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_cajasautorizadas_cajas", "cajas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself for work on the relationship beyond reading the object;
    ''' Browsable(False) hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property cajasReference() As EntityReference(Of cajas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_cajasautorizadas_cajas", "cajas")
        End Get
        Set(ByVal value As EntityReference(Of cajas))
            ' Only a non-null reference is wired in, so a serializer assigning Nothing leaves the
            ' existing relationship untouched.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("BRISATRAModel.FK_cajasautorizadas_cajas", "cajas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_cajasautorizadas_clavescaja", "clavescaja")>
    Public Property clavescaja() As clavescaja
        Get
            ' Same pattern for the clavescaja end of FK_cajasautorizadas_clavescaja: reading
            ' returns the reference Value, and assigning Nothing clears it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clavescaja)("BRISATRAModel.FK_cajasautorizadas_clavescaja", "clavescaja").Value
        End Get
        Set(ByVal value As clavescaja)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clavescaja)("BRISATRAModel.FK_cajasautorizadas_clavescaja", "clavescaja").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property clavescajaReference() As EntityReference(Of clavescaja)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clavescaja)("BRISATRAModel.FK_cajasautorizadas_clavescaja", "clavescaja")
        End Get
        Set(ByVal value As EntityReference(Of clavescaja))
            ' As with cajasReference, Nothing is skipped and a supplied reference is initialized
            ' as this end of the relationship.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clavescaja)("BRISATRAModel.FK_cajasautorizadas_clavescaja", "clavescaja", value)
            End If
        End Set
    End Property

End Class

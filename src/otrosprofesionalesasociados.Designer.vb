Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="otrosprofesionalesasociados"), DataContractAttribute(IsReference:=True), Serializable()>
Partial Public Class otrosprofesionalesasociados
    Inherits EntityObject

    Public Shared Function Createotrosprofesionalesasociados(ByVal idOtrosProfesionalesAsociados As Integer, ByVal idSociedad As Integer, ByVal razonSocial As String, ByVal cargo As String, ByVal porcentajeParticipacion As Double) As otrosprofesionalesasociados
        Dim otrosprofesionalesasociados As New otrosprofesionalesasociados()
        otrosprofesionalesasociados.idOtrosProfesionalesAsociados = idOtrosProfesionalesAsociados
        otrosprofesionalesasociados.idSociedad = idSociedad
        otrosprofesionalesasociados.RazonSocial = razonSocial
        otrosprofesionalesasociados.Cargo = cargo
        otrosprofesionalesasociados.PorcentajeParticipacion = porcentajeParticipacion
        Return otrosprofesionalesasociados
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property idOtrosProfesionalesAsociados() As Integer
        Get
            Return _idOtrosProfesionalesAsociados
        End Get
        Set(ByVal value As Integer)
            If _idOtrosProfesionalesAsociados <> value Then
                ReportPropertyChanging("idOtrosProfesionalesAsociados")
                _idOtrosProfesionalesAsociados = StructuralObject.SetValidValue(value, "idOtrosProfesionalesAsociados")
                ReportPropertyChanged("idOtrosProfesionalesAsociados")
            End If
        End Set
    End Property
    Private _idOtrosProfesionalesAsociados As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property idSociedad() As Integer
        Get
            Return _idSociedad
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idSociedad")
            _idSociedad = StructuralObject.SetValidValue(value, "idSociedad")
            ReportPropertyChanged("idSociedad")
        End Set
    End Property
    Private _idSociedad As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, False, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property Cargo() As String
        Get
            Return _Cargo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Cargo")
            _Cargo = StructuralObject.SetValidValue(value, False, "Cargo")
            ReportPropertyChanged("Cargo")
        End Set
    End Property
    Private _Cargo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property PorcentajeParticipacion() As Double
        Get
            Return _PorcentajeParticipacion
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PorcentajeParticipacion")
            _PorcentajeParticipacion = StructuralObject.SetValidValue(value, "PorcentajeParticipacion")
            ReportPropertyChanged("PorcentajeParticipacion")
        End Set
    End Property
    Private _PorcentajeParticipacion As Double

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_OtrosProfesionalesAsociados_Sociedades", "Sociedades")>
    Public Property Sociedades() As Sociedades
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_OtrosProfesionalesAsociados_Sociedades", "Sociedades").Value
        End Get
        Set(value As Sociedades)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_OtrosProfesionalesAsociados_Sociedades", "Sociedades").Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property SociedadesReference() As EntityReference(Of Sociedades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_OtrosProfesionalesAsociados_Sociedades", "Sociedades")
        End Get
        Set(value As EntityReference(Of Sociedades))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Sociedades)("BRISATRAModel.FK_OtrosProfesionalesAsociados_Sociedades", "Sociedades", value)
            End If
        End Set
    End Property

End Class

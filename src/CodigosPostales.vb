' Maps one BRISATRAModel CodigosPostales row for an Entity Framework ObjectContext. Each scalar
' lives in a private field, and each setter wraps its write in ReportPropertyChanging and
' ReportPropertyChanged so the inherited EntityObject change tracking records it. Instances come
' from CreateCodigosPostales or from materialization. Municipios and MunicipiosReference both go
' to the same RelationshipManager entry under FK_CodigosPostales_Municipios, so a value assigned
' through one is seen through the other.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="CodigosPostales")>
<DataContract(IsReference:=True)>
Public Class CodigosPostales
    Inherits EntityObject

    Private _idCodigoPostal As Integer
    Private _CodigoPostal As String
    Private _CodigoMunicipio As String
    Private _DescripcionAdicional As String
    Private _FechaAlta As Nullable(Of DateTime)
    Private _idAlta As Nullable(Of Integer)

    ''' <summary>
    ''' Sets only the two members the model marks non-nullable, and the nullable ones stay Nothing.
    ''' Passing Nothing as codigoPostal throws ConstraintException from the CodigoPostal setter.
    ''' With idCodigoPostal 0, the key setter's guard finds 0 = 0 on the fresh object and raises no
    ''' notifications, so the field stays at its default 0.
    ''' </summary>
    Public Shared Function CreateCodigosPostales(idCodigoPostal As Integer, codigoPostal As String) As CodigosPostales
        Dim entidad As CodigosPostales = New CodigosPostales()
        entidad.idCodigoPostal = idCodigoPostal
        entidad.CodigoPostal = codigoPostal
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idCodigoPostal() As Integer
        Get
            Return _idCodigoPostal
        End Get
        Set(value As Integer)
            ' The equality guard keeps an unchanged assignment from reaching
            ' ReportPropertyChanging, where Entity Framework rejects edits to key members of a
            ' tracked entity. A real key change on an attached object still goes through and is
            ' refused there.
            If (_idCodigoPostal <> value) Then
                ReportPropertyChanging("idCodigoPostal")
                _idCodigoPostal = StructuralObject.SetValidValue(value, "idCodigoPostal")
                ReportPropertyChanged("idCodigoPostal")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(value As String)
            ' Unlike the key, this setter has no equality check, so assigning the current value
            ' still raises both notifications. The False argument makes SetValidValue throw
            ' ConstraintException on Nothing.
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(value, False, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoMunicipio")
            _CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DescripcionAdicional() As String
        Get
            Return _DescripcionAdicional
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionAdicional")
            _DescripcionAdicional = StructuralObject.SetValidValue(value, True, "DescripcionAdicional")
            ReportPropertyChanged("DescripcionAdicional")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaAlta() As Nullable(Of DateTime)
        Get
            Return _FechaAlta
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAlta() As Nullable(Of Integer)
        Get
            Return _idAlta
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAlta")
            _idAlta = StructuralObject.SetValidValue(value, "idAlta")
            ReportPropertyChanged("idAlta")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related object out of XML and SOAP serialization, while
    ''' DataMember still sends it through DataContractSerializer.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_CodigosPostales_Municipios", "Municipios")>
    Public Property Municipios() As Municipios
        Get
            ' Returns whatever the context has attached or loaded for this relationship, which can
            ' be Nothing when no related Municipios is present.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_CodigosPostales_Municipios", "Municipios").Value
        End Get
        Set(value As Municipios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_CodigosPostales_Municipios", "Municipios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property MunicipiosReference() As EntityReference(Of Municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_CodigosPostales_Municipios", "Municipios")
        End Get
        Set(value As EntityReference(Of Municipios))
            ' A Nothing argument is ignored rather than clearing the relationship. A non-null
            ' reference, such as one rebuilt by a serializer, is attached through
            ' InitializeRelatedReference.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_CodigosPostales_Municipios", "Municipios", value)
            End If
        End Set
    End Property
End Class

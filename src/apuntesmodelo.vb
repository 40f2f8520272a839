' Defines an Entity Framework ObjectContext entity for a template line with an account number,
' optional concept text, debit, credit, a parent template entry id and optional document data.
' Each scalar setter brackets its write with ReportPropertyChanging and ReportPropertyChanged, so
' the context's change tracker sees every assignment. Navigation properties hold no fields of
' their own; they read and write through the RelationshipManager, using the relationship names
' declared in the model attributes. Createapuntesmodelo is the entry point for new instances and
' fills the required values before the entity is attached or added.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="apuntesmodelo")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class apuntesmodelo
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the scalar properties. Writing these directly instead of through the
    ''' properties would skip the change notifications, so the context would not save the new value.
    ''' </summary>
    Private _idApunteModelo As Integer
    Private _NumeroCuenta As String
    Private _Concepto As String
    Private _Debe As Double
    Private _Haber As Double
    Private _idAsientoModelo As Integer
    Private _idConcepto As Nullable(Of Integer)
    Private _NumeroDocumento As String
    Private _TipoDocumento As Nullable(Of Integer)

    ''' <summary>
    ''' Sets only the non-nullable members. Concepto, idConcepto, NumeroDocumento and TipoDocumento
    ''' stay Nothing until assigned. No key is generated here, so the caller supplies
    ''' idApunteModelo.
    ''' </summary>
    Public Shared Function Createapuntesmodelo(ByVal idApunteModelo As Integer, ByVal numeroCuenta As String, ByVal debe As Double, ByVal haber As Double, ByVal idAsientoModelo As Integer) As apuntesmodelo
        Dim apunteModelo As apuntesmodelo = New apuntesmodelo
        apunteModelo.idApunteModelo = idApunteModelo
        apunteModelo.NumeroCuenta = numeroCuenta
        apunteModelo.Debe = debe
        apunteModelo.Haber = haber
        apunteModelo.idAsientoModelo = idAsientoModelo
        Return apunteModelo
    End Function

    ''' <summary>
    ''' Entity key. EntityKeyProperty:=True makes this value part of the identity the context uses
    ''' to track the object.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idApunteModelo() As Integer
        Get
            Return _idApunteModelo
        End Get
        Set(ByVal value As Integer)
            ' Only the key setter skips equal values. Assigning the same id raises no
            ' notifications, while the other setters report a change even when the value does not
            ' differ.
            If Not (_idApunteModelo = value) Then
                ReportPropertyChanging("idApunteModelo")
                _idApunteModelo = StructuralObject.SetValidValue(value, "idApunteModelo")
                ReportPropertyChanged("idApunteModelo")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroCuenta() As String
        Get
            Return _NumeroCuenta
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroCuenta")
            ' The False argument marks the string as non-nullable, so SetValidValue rejects
            ' Nothing before the field is written. The changing notification has already been
            ' raised by then.
            _NumeroCuenta = StructuralObject.SetValidValue(value, False, "NumeroCuenta")
            ReportPropertyChanged("NumeroCuenta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Concepto() As String
        Get
            Return _Concepto
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Concepto")
            ' True allows Nothing, matching IsNullable:=True on the attribute above.
            _Concepto = StructuralObject.SetValidValue(value, True, "Concepto")
            ReportPropertyChanged("Concepto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Debe() As Double
        Get
            Return _Debe
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("Debe")
            ' Doubles are value types, so SetValidValue has no null to reject and stores the value
            ' as given, including zero or negative amounts.
            _Debe = StructuralObject.SetValidValue(value, "Debe")
            ReportPropertyChanged("Debe")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Haber() As Double
        Get
            Return _Haber
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("Haber")
            _Haber = StructuralObject.SetValidValue(value, "Haber")
            ReportPropertyChanged("Haber")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAsientoModelo() As Integer
        Get
            Return _idAsientoModelo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idAsientoModelo")
            ' Plain integer id of the parent template entry. The asientosmodelos navigation
            ' property reaches the related object separately through the RelationshipManager.
            _idAsientoModelo = StructuralObject.SetValidValue(value, "idAsientoModelo")
            ReportPropertyChanged("idAsientoModelo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idConcepto() As Nullable(Of Integer)
        Get
            Return _idConcepto
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idConcepto")
            ' Nullable integer. Nothing is accepted and stored as is.
            _idConcepto = StructuralObject.SetValidValue(value, "idConcepto")
            ReportPropertyChanged("idConcepto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroDocumento() As String
        Get
            Return _NumeroDocumento
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroDocumento")
            _NumeroDocumento = StructuralObject.SetValidValue(value, True, "NumeroDocumento")
            ReportPropertyChanged("NumeroDocumento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoDocumento() As Nullable(Of Integer)
        Get
            Return _TipoDocumento
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("TipoDocumento")
            ' Stored as a plain nullable integer. No check against any enumeration is made in this
            ' setter.
            _TipoDocumento = StructuralObject.SetValidValue(value, "TipoDocumento")
            ReportPropertyChanged("TipoDocumento")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "apuntesmodelos_asientosmodelos", "asientosmodelos")>
    Public Property asientosmodelos() As asientosmodelos
        Get
            ' Returns whatever the relationship reference currently holds, so the result is
            ' Nothing when the related entity has not been loaded into the context.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientosmodelos)("BRISATRAModel.apuntesmodelos_asientosmodelos", "asientosmodelos").Value
        End Get
        Set(ByVal value As asientosmodelos)
            ' Assigning Value changes the relationship in the context's state manager rather than
            ' a local field. Setting it to Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientosmodelos)("BRISATRAModel.apuntesmodelos_asientosmodelos", "asientosmodelos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property asientosmodelosReference() As EntityReference(Of asientosmodelos)
        Get
            ' Exposes the EntityReference itself, which callers use to Load the related object or
            ' to read its key without loading it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientosmodelos)("BRISATRAModel.apuntesmodelos_asientosmodelos", "asientosmodelos")
        End Get
        Set(ByVal value As EntityReference(Of asientosmodelos))
            ' The setter exists for serialization. A Nothing value is ignored, so a missing
            ' reference in incoming data leaves the current reference untouched.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientosmodelos)("BRISATRAModel.apuntesmodelos_asientosmodelos", "asientosmodelos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "apuntesmodelos_conceptosapuntes", "conceptosapuntes")>
    Public Property conceptosapuntes() As conceptosapuntes
        Get
            ' Same pattern as asientosmodelos, for the optional concept linked through
            ' apuntesmodelos_conceptosapuntes.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("BRISATRAModel.apuntesmodelos_conceptosapuntes", "conceptosapuntes").Value
        End Get
        Set(ByVal value As conceptosapuntes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("BRISATRAModel.apuntesmodelos_conceptosapuntes", "conceptosapuntes").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property conceptosapuntesReference() As EntityReference(Of conceptosapuntes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("BRISATRAModel.apuntesmodelos_conceptosapuntes", "conceptosapuntes")
        End Get
        Set(ByVal value As EntityReference(Of conceptosapuntes))
            ' As with asientosmodelosReference, Nothing is skipped and only a real reference is
            ' handed to InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conceptosapuntes)("BRISATRAModel.apuntesmodelos_conceptosapuntes", "conceptosapuntes", value)
            End If
        End Set
    End Property

End Class

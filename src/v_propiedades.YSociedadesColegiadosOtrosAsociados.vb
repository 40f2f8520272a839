' Defines two Entity Framework entity classes that the attributes map to entity types in the
' BRISATRAModel namespace, both serializable through data contracts. Each class has a shared
' factory method that builds an instance by assigning its non-nullable values through the public
' setters, so the factory gets the same notification and validation as any other caller. Every
' setter wraps the field write in ReportPropertyChanging and ReportPropertyChanged calls, which
' let the framework's change tracker record the edit.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entities of this type are keyed by the pair idPropiedad and idDocumento, so two instances with
''' the same pair stand for the same entity to the context.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_propiedades")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class v_propiedades
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new v_propiedades object.
    '''</summary>
    '''<param name="idPropiedad">Initial value of the idPropiedad property.</param>
    '''<param name="idDocumento">Initial value of the idDocumento property.</param>
    Public Shared Function Createv_propiedades(ByVal idPropiedad As Integer, ByVal idDocumento As Integer) As v_propiedades
        ' A new instance starts with both keys at zero, so passing zero to the factory leaves the
        ' setter body skipped and the field unchanged at zero.
        Dim v_propiedades As v_propiedades = New v_propiedades()
        v_propiedades.idPropiedad = idPropiedad
        v_propiedades.idDocumento = idDocumento
        Return v_propiedades
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idPropiedad() As Integer
        Get
            Return Me._idPropiedad
        End Get
        Set
            ' Key setters notify only when the value really differs, so assigning the current key
            ' again raises no change notification.
            If Not (Me._idPropiedad = value) Then
                Me.ReportPropertyChanging("idPropiedad")
                ' SetValidValue runs the framework's validation for this value and returns what is
                ' stored; the name identifies the property in any error.
                Me._idPropiedad = StructuralObject.SetValidValue(value, "idPropiedad")
                Me.ReportPropertyChanged("idPropiedad")
            End If
        End Set
    End Property
    Private _idPropiedad As Integer

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set
            If Not (Me._idDocumento = value) Then
                Me.ReportPropertyChanging("idDocumento")
                Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
                Me.ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property
    Private _idDocumento As Integer

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property CIF() As String
        Get
            Return Me._CIF
        End Get
        Set
            ' This setter has no equality check, so CIF reports a change on every assignment, even
            ' when the new value equals the old one.
            Me.ReportPropertyChanging("CIF")
            ' The true argument marks the column as nullable, so Nothing is stored without an
            ' error.
            Me._CIF = StructuralObject.SetValidValue(value, true, "CIF")
            Me.ReportPropertyChanged("CIF")
        End Set
    End Property
    Private _CIF As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property RazonSocial() As String
        Get
            Return Me._RazonSocial
        End Get
        Set
            Me.ReportPropertyChanging("RazonSocial")
            ' As with CIF, RazonSocial is nullable and reports a change on every assignment.
            Me._RazonSocial = StructuralObject.SetValidValue(value, true, "RazonSocial")
            Me.ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String

    #End Region

End Class

''' <summary>
''' Entities of this type are keyed by idSociedad together with the strings Colegiados and
''' OtrosAsociados, so both strings take part in identity and are declared non-nullable.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_Sociedades_Colegiados_OtrosAsociados")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class v_Sociedades_Colegiados_OtrosAsociados
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new v_Sociedades_Colegiados_OtrosAsociados object.
    '''</summary>
    '''<param name="idSociedad">Initial value of the idSociedad property.</param>
    '''<param name="colegiados">Initial value of the Colegiados property.</param>
    '''<param name="otrosAsociados">Initial value of the OtrosAsociados property.</param>
    Public Shared Function Createv_Sociedades_Colegiados_OtrosAsociados(ByVal idSociedad As Integer, ByVal colegiados As String, ByVal otrosAsociados As String) As v_Sociedades_Colegiados_OtrosAsociados
        ' If the factory gets colegiados as Nothing, the setter compares Nothing with the field,
        ' which is also Nothing, and VB treats them as equal. SetValidValue is then never reached,
        ' so no exception is raised and the key field stays Nothing.
        Dim v_Sociedades_Colegiados_OtrosAsociados As v_Sociedades_Colegiados_OtrosAsociados = New v_Sociedades_Colegiados_OtrosAsociados()
        v_Sociedades_Colegiados_OtrosAsociados.idSociedad = idSociedad
        v_Sociedades_Colegiados_OtrosAsociados.Colegiados = colegiados
        v_Sociedades_Colegiados_OtrosAsociados.OtrosAsociados = otrosAsociados
        Return v_Sociedades_Colegiados_OtrosAsociados
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            If Not (Me._idSociedad = value) Then
                Me.ReportPropertyChanging("idSociedad")
                Me._idSociedad = StructuralObject.SetValidValue(value, "idSociedad")
                Me.ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    Private _idSociedad As Integer

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property Colegiados() As String
        Get
            Return Me._Colegiados
        End Get
        Set
            ' The VB string comparison used here decides whether validation and notifications run
            ' at all.
            If Not (Me._Colegiados = value) Then
                Me.ReportPropertyChanging("Colegiados")
                ' The false argument makes SetValidValue reject Nothing with an exception, but
                ' only when the comparison above found the value different.
                Me._Colegiados = StructuralObject.SetValidValue(value, false, "Colegiados")
                Me.ReportPropertyChanged("Colegiados")
            End If
        End Set
    End Property
    Private _Colegiados As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property OtrosAsociados() As String
        Get
            Return Me._OtrosAsociados
        End Get
        Set
            If Not (Me._OtrosAsociados = value) Then
                Me.ReportPropertyChanging("OtrosAsociados")
                ' OtrosAsociados follows the same rules as Colegiados: non-nullable, part of the
                ' key, and validated only on a real change.
                Me._OtrosAsociados = StructuralObject.SetValidValue(value, false, "OtrosAsociados")
                Me.ReportPropertyChanged("OtrosAsociados")
            End If
        End Set
    End Property
    Private _OtrosAsociados As String

    #End Region

End Class

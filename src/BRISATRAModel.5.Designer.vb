Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' No Metadoc Available
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="registrosestadisticoscolegiados"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class registrosestadisticoscolegiados
    Inherits EntityObject
    
    '''<summary>
    '''Create a new registrosestadisticoscolegiados object.
    '''</summary>
    '''<param name="idRegistroEstadisticos">Initial value of the idRegistroEstadisticos property.</param>
    '''<param name="fecha">Initial value of the Fecha property.</param>
    '''<param name="numeroFuncionarios">Initial value of the NumeroFuncionarios property.</param>
    '''<param name="numeroJubilados">Initial value of the NumeroJubilados property.</param>
    '''<param name="numeroResidentes">Initial value of the NumeroResidentes property.</param>
    '''<param name="numeroNoResidentes">Initial value of the NumeroNoResidentes property.</param>
    '''<param name="numeroHabilitadosTemporales">Initial value of the NumeroHabilitadosTemporales property.</param>
    Public Shared Function Createregistrosestadisticoscolegiados(ByVal idRegistroEstadisticos As Integer, ByVal fecha As Date, ByVal numeroFuncionarios As Integer, ByVal numeroJubilados As Integer, ByVal numeroResidentes As Integer, ByVal numeroNoResidentes As Integer, ByVal numeroHabilitadosTemporales As Integer) As registrosestadisticoscolegiados
        Dim registrosestadisticoscolegiados As registrosestadisticoscolegiados = New registrosestadisticoscolegiados()
        registrosestadisticoscolegiados.idRegistroEstadisticos = idRegistroEstadisticos
        registrosestadisticoscolegiados.Fecha = fecha
        registrosestadisticoscolegiados.NumeroFuncionarios = numeroFuncionarios
        registrosestadisticoscolegiados.NumeroJubilados = numeroJubilados
        registrosestadisticoscolegiados.NumeroResidentes = numeroResidentes
        registrosestadisticoscolegiados.NumeroNoResidentes = numeroNoResidentes
        registrosestadisticoscolegiados.NumeroHabilitadosTemporales = numeroHabilitadosTemporales
        Return registrosestadisticoscolegiados
    End Function
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idRegistroEstadisticos() As Integer
        Get
            Return Me._idRegistroEstadisticos
        End Get
        Set
            If (Me._idRegistroEstadisticos <> value) Then
                Me.ReportPropertyChanging("idRegistroEstadisticos")
                Me._idRegistroEstadisticos = StructuralObject.SetValidValue(value, "idRegistroEstadisticos")
                Me.ReportPropertyChanged("idRegistroEstadisticos")
            End If
        End Set
    End Property
    Private _idRegistroEstadisticos As Integer
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Fecha() As Date
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Date
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroFuncionarios() As Integer
        Get
            Return Me._NumeroFuncionarios
        End Get
        Set
            Me.ReportPropertyChanging("NumeroFuncionarios")
            Me._NumeroFuncionarios = StructuralObject.SetValidValue(value, "NumeroFuncionarios")
            Me.ReportPropertyChanged("NumeroFuncionarios")
        End Set
    End Property
    Private _NumeroFuncionarios As Integer
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroJubilados() As Integer
        Get
            Return Me._NumeroJubilados
        End Get
        Set
            Me.ReportPropertyChanging("NumeroJubilados")
            Me._NumeroJubilados = StructuralObject.SetValidValue(value, "NumeroJubilados")
            Me.ReportPropertyChanged("NumeroJubilados")
        End Set
    End Property
    Private _NumeroJubilados As Integer
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroResidentes() As Integer
        Get
            Return Me._NumeroResidentes
        End Get
        Set
            Me.ReportPropertyChanging("NumeroResidentes")
            Me._NumeroResidentes = StructuralObject.SetValidValue(value, "NumeroResidentes")
            Me.ReportPropertyChanged("NumeroResidentes")
        End Set
    End Property
    Private _NumeroResidentes As Integer
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroNoResidentes() As Integer
        Get
            Return Me._NumeroNoResidentes
        End Get
        Set
            Me.ReportPropertyChanging("NumeroNoResidentes")
            Me._NumeroNoResidentes = StructuralObject.SetValidValue(value, "NumeroNoResidentes")
            Me.ReportPropertyChanged("NumeroNoResidentes")
        End Set
    End Property
    Private _NumeroNoResidentes As Integer
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroHabilitadosTemporales() As Integer
        Get
            Return Me._NumeroHabilitadosTemporales
        End Get
        Set
            Me.ReportPropertyChanging("NumeroHabilitadosTemporales")
            Me._NumeroHabilitadosTemporales = StructuralObject.SetValidValue(value, "NumeroHabilitadosTemporales")
            Me.ReportPropertyChanged("NumeroHabilitadosTemporales")
        End Set
    End Property
    Private _NumeroHabilitadosTemporales As Integer

#Region "propiedaes extras"
    Public ReadOnly Property TotalColegiados As Integer
        Get
            Return Me.NumeroFuncionarios + Me.NumeroHabilitadosTemporales + Me.NumeroNoResidentes + Me.NumeroResidentes + Me.NumeroJubilados
        End Get
    End Property
#End Region

End Class

'''<summary>
'''No Metadoc Available
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="registrossalidarelacionados"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class registrossalidarelacionados
    Inherits EntityObject
    
    '''<summary>
    '''Create a new registrossalidarelacionados object.
    '''</summary>
    '''<param name="idRegistroRelacionado">Initial value of the idRegistroRelacionado property.</param>
    '''<param name="idTramiteIniciador">Initial value of the idTramiteIniciador property.</param>
    '''<param name="idRegistroSalida">Initial value of the idRegistroSalida property.</param>
    Public Shared Function Createregistrossalidarelacionados(ByVal idRegistroRelacionado As Integer, ByVal idTramiteIniciador As Integer, ByVal idRegistroSalida As Integer) As registrossalidarelacionados
        Dim registrossalidarelacionados As registrossalidarelacionados = New registrossalidarelacionados()
        registrossalidarelacionados.idRegistroRelacionado = idRegistroRelacionado
        registrossalidarelacionados.idTramiteIniciador = idTramiteIniciador
        registrossalidarelacionados.idRegistroSalida = idRegistroSalida
        Return registrossalidarelacionados
    End Function
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idRegistroRelacionado() As Integer
        Get
            Return Me._idRegistroRelacionado
        End Get
        Set
            If (Me._idRegistroRelacionado <> value) Then
                Me.ReportPropertyChanging("idRegistroRelacionado")
                Me._idRegistroRelacionado = StructuralObject.SetValidValue(value, "idRegistroRelacionado")
                Me.ReportPropertyChanged("idRegistroRelacionado")
            End If
        End Set
    End Property
    Private _idRegistroRelacionado As Integer
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTramiteIniciador() As Integer
        Get
            Return Me._idTramiteIniciador
        End Get
        Set
            Me.ReportPropertyChanging("idTramiteIniciador")
            Me._idTramiteIniciador = StructuralObject.SetValidValue(value, "idTramiteIniciador")
            Me.ReportPropertyChanged("idTramiteIniciador")
        End Set
    End Property
    Private _idTramiteIniciador As Integer
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idRegistroSalida() As Integer
        Get
            Return Me._idRegistroSalida
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroSalida")
            Me._idRegistroSalida = StructuralObject.SetValidValue(value, "idRegistroSalida")
            Me.ReportPropertyChanged("idRegistroSalida")
        End Set
    End Property
    Private _idRegistroSalida As Integer
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_registrossalidarelacionados_RegistroSalida", "RegistroSalida")>  _
    Public Property RegistroSalida() As RegistroSalida
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_registrossalidarelacionados_RegistroSalida", "RegistroSalida").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_registrossalidarelacionados_RegistroSalida", "RegistroSalida").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property RegistroSalidaReference() As EntityReference(Of RegistroSalida)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_registrossalidarelacionados_RegistroSalida", "RegistroSalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_registrossalidarelacionados_RegistroSalida", "RegistroSalida", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_registrossalidarelacionados_tramites", "tramites")>  _
    Public Property tramites() As tramites
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_registrossalidarelacionados_tramites", "tramites").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_registrossalidarelacionados_tramites", "tramites").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No Metadoc Available
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property tramitesReference() As EntityReference(Of tramites)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_registrossalidarelacionados_tramites", "tramites")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tramites)("BRISATRAModel.FK_registrossalidarelacionados_tramites", "tramites", value)
            End If
        End Set
    End Property
    
End Class

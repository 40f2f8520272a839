Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="plantillas"), Serializable(), DataContract(IsReference:=True)> _
Public Class plantillas
    Inherits EntityObject
    Public Shared Function Createplantillas(ByVal idPlantilla As Global.System.Int32) As plantillas
        Dim plantillas As New plantillas()
        plantillas.idPlantilla = idPlantilla
        Return plantillas
    End Function
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property idPlantilla() As Global.System.Int32
        Get
            Return Me._idPlantilla
        End Get
        Set(ByVal value As Global.System.Int32)
            If (Me._idPlantilla = value) Then
                Return
            End If
            Me.ReportPropertyChanging("idPlantilla")
            Me._idPlantilla = StructuralObject.SetValidValue(value, "idPlantilla")
            Me.ReportPropertyChanged("idPlantilla")
        End Set
    End Property
    Private _idPlantilla As Global.System.Int32
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Codigo() As Global.System.String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As Global.System.String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Descripcion() As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idTipo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idTipo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Global.System.Nullable(Of Global.System.Int32)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Observaciones() As Global.System.String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As Global.System.String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idGrupo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idGrupo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idGrupo")
            Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            Me.ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Global.System.Nullable(Of Global.System.Int32)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Oculta() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            Return Me._Oculta
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
            Me.ReportPropertyChanging("Oculta")
            Me._Oculta = StructuralObject.SetValidValue(value, "Oculta")
            Me.ReportPropertyChanged("Oculta")
        End Set
    End Property
    Private _Oculta As Global.System.Nullable(Of Global.System.Boolean)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property TipoListado() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            Return Me._TipoListado
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
            Me.ReportPropertyChanging("TipoListado")
            Me._TipoListado = StructuralObject.SetValidValue(value, "TipoListado")
            Me.ReportPropertyChanged("TipoListado")
        End Set
    End Property
    Private _TipoListado As Global.System.Nullable(Of Global.System.Boolean)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idPermiso() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idPermiso
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idPermiso")
            Me._idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            Me.ReportPropertyChanged("idPermiso")
        End Set
    End Property
    Private _idPermiso As Global.System.Nullable(Of Global.System.Int32)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idFichero() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idFichero
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Global.System.Nullable(Of Global.System.Int32)
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "plantillas_plantillas_grupos", "Enumeraciones")> _
    Public Property Enumeraciones() As Enumeraciones
        Get
            Return Me.EnumeracionesReference.Value
        End Get
        Set(ByVal value As Enumeraciones)
            Me.EnumeracionesReference.Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.plantillas_plantillas_grupos", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.plantillas_plantillas_grupos", "Enumeraciones", value)
            End If
        End Set
    End Property
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "plantillas_plantillas_tipo", "Enumeraciones")> _
    Public Property Enumeraciones1() As Enumeraciones
        Get
            Return Me.Enumeraciones1Reference.Value
        End Get
        Set(ByVal value As Enumeraciones)
            Me.Enumeraciones1Reference.Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property Enumeraciones1Reference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.plantillas_plantillas_tipo", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.plantillas_plantillas_tipo", "Enumeraciones", value)
            End If
        End Set
    End Property
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_plantillas_Ficheros", "Ficheros")> _
    Public Property Ficheros() As Ficheros
        Get
            Return Me.FicherosReference.Value
        End Get
        Set(ByVal value As Ficheros)
            Me.FicherosReference.Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_plantillas_Ficheros", "Ficheros")
        End Get
        Set(ByVal value As EntityReference(Of Ficheros))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_plantillas_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "plantillas_plantillas_permisos", "permisos")> _
    Public Property permisos() As permisos
        Get
            Return Me.permisosReference.Value
        End Get
        Set(ByVal value As permisos)
            Me.permisosReference.Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property permisosReference() As EntityReference(Of permisos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.plantillas_plantillas_permisos", "permisos")
        End Get
        Set(ByVal value As EntityReference(Of permisos))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("BRISATRAModel.plantillas_plantillas_permisos", "permisos", value)
            End If
        End Set
    End Property
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_plantillas", "RegistroSalida")> _
    Public Property RegistroSalida() As EntityCollection(Of RegistroSalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_plantillas", "RegistroSalida")
        End Get
        Set(ByVal value As EntityCollection(Of RegistroSalida))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_plantillas", "RegistroSalida", value)
            End If
        End Set
    End Property
End Class
'''<summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="plantillastiposactuacionestramites"),  _
 SerializableAttribute(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class plantillastiposactuacionestramites
    Inherits EntityObject
    '''<summary>
    ''' Create a new plantillastiposactuacionestramites object.
    ''' </summary>
    '''<param name="idPlantilla">Initial value of the idPlantilla property.</param>
    '''<param name="idTipoActuacion">Initial value of the idTipoActuacion property.</param>
    '''<param name="descripcion">Initial value of the Descripcion property.</param>
    '''<param name="fichero">Initial value of the Fichero property.</param>
    Public Shared Function Createplantillastiposactuacionestramites(ByVal idPlantilla As Integer, ByVal idTipoActuacion As Integer, ByVal descripcion As String, ByVal fichero As Byte()) As plantillastiposactuacionestramites
        Dim plantillastiposactuacionestramites As New plantillastiposactuacionestramites()
        plantillastiposactuacionestramites.idPlantilla = idPlantilla
        plantillastiposactuacionestramites.idTipoActuacion = idTipoActuacion
        plantillastiposactuacionestramites.Descripcion = descripcion
        plantillastiposactuacionestramites.Fichero = fichero
        Return plantillastiposactuacionestramites
    End Function
    '''<summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPlantilla() As Integer
        Get
            Return Me._idPlantilla
        End Get
        Set
            If (Me._idPlantilla <> value) Then
                Me.ReportPropertyChanging("idPlantilla")
                Me._idPlantilla = StructuralObject.SetValidValue(value, "idPlantilla")
                Me.ReportPropertyChanged("idPlantilla")
            End If
        End Set
    End Property
    Private _idPlantilla As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTipoActuacion() As Integer
        Get
            Return Me._idTipoActuacion
        End Get
        Set
            Me.ReportPropertyChanging("idTipoActuacion")
            Me._idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            Me.ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property
    Private _idTipoActuacion As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, false, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    '''<summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Fichero() As Byte()
        Get
            Return StructuralObject.GetValidValue(Me._Fichero)
        End Get
        Set
            Me.ReportPropertyChanging("Fichero")
            Me._Fichero = StructuralObject.SetValidValue(value, false, "Fichero")
            Me.ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Byte()
    '''<summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_plantillastiposactuacionestramites_tiposactuacionestramites", "tiposactuacionestramites")>  _
    Public Property tiposactuacionestramites() As tiposactuacionestramites
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.tiposactuacionestramites)("BRISATRAModel.FK_plantillastiposactuacionestramites_tiposactuacionestramites", "tiposactuacionestramites").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.tiposactuacionestramites)("BRISATRAModel.FK_plantillastiposactuacionestramites_tiposactuacionestramites", "tiposactuacionestramites").Value = value
        End Set
    End Property
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property tiposactuacionestramitesReference() As EntityReference(Of tiposactuacionestramites)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of norviVan.tiposactuacionestramites)("BRISATRAModel.FK_plantillastiposactuacionestramites_tiposactuacionestramites", "tiposactuacionestramites")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of norviVan.tiposactuacionestramites)("BRISATRAModel.FK_plantillastiposactuacionestramites_tiposactuacionestramites", "tiposactuacionestramites", value)
            End If
        End Set
    End Property
End Class

'''<summary>
''' There are no comments for FicherosColegioSolicitados in the schema.
'''</summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="FicherosColegioSolicitados"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class FicherosColegioSolicitados
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    ''' Create a new FicherosColegioSolicitados object.
    '''</summary>
    '''<param name="idFicheroSolicitado">Initial value of the idFicheroSolicitado property.</param>
    '''<param name="idColegiado">Initial value of the idColegiado property.</param>
    Public Shared Function CreateFicherosColegioSolicitados(ByVal idFicheroSolicitado As Integer, ByVal idColegiado As Integer) As FicherosColegioSolicitados
        Dim entidad As FicherosColegioSolicitados = New FicherosColegioSolicitados()
        entidad.idFicheroSolicitado = idFicheroSolicitado
        entidad.idColegiado = idColegiado
        Return entidad
    End Function
    
    '''<summary>
    ''' There are no comments for Property idFicheroSolicitado in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idFicheroSolicitado() As Integer
        Get
            Return Me._idFicheroSolicitado
        End Get
        Set
            If (Me._idFicheroSolicitado <> value) Then
                Me.ReportPropertyChanging("idFicheroSolicitado")
                Me._idFicheroSolicitado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFicheroSolicitado")
                Me.ReportPropertyChanged("idFicheroSolicitado")
            End If
        End Set
    End Property
    Private _idFicheroSolicitado As Integer
    
    '''<summary>
    ''' There are no comments for Property idFicheroColegio in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idFicheroColegio() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFicheroColegio
        End Get
        Set
            Me.ReportPropertyChanging("idFicheroColegio")
            Me._idFicheroColegio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFicheroColegio")
            Me.ReportPropertyChanged("idFicheroColegio")
        End Set
    End Property
    Private _idFicheroColegio As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property FechaSolicitud in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaSolicitud() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaSolicitud
        End Get
        Set
            Me.ReportPropertyChanging("FechaSolicitud")
            Me._FechaSolicitud = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaSolicitud")
            Me.ReportPropertyChanged("FechaSolicitud")
        End Set
    End Property
    Private _FechaSolicitud As Global.System.Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for Property FechaPuestoADisposicion in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaPuestoADisposicion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaPuestoADisposicion
        End Get
        Set
            Me.ReportPropertyChanging("FechaPuestoADisposicion")
            Me._FechaPuestoADisposicion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaPuestoADisposicion")
            Me.ReportPropertyChanged("FechaPuestoADisposicion")
        End Set
    End Property
    Private _FechaPuestoADisposicion As Global.System.Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for Property FechaDescarga in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaDescarga() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaDescarga
        End Get
        Set
            Me.ReportPropertyChanging("FechaDescarga")
            Me._FechaDescarga = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaDescarga")
            Me.ReportPropertyChanged("FechaDescarga")
        End Set
    End Property
    Private _FechaDescarga As Global.System.Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for Property FechaCancelacion in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaCancelacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaCancelacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCancelacion")
            Me._FechaCancelacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCancelacion")
            Me.ReportPropertyChanged("FechaCancelacion")
        End Set
    End Property
    Private _FechaCancelacion As Global.System.Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for Property idColegiado in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idColegiado() As Integer
        Get
            Return Me._idColegiado
        End Get
        Set
            Me.ReportPropertyChanging("idColegiado")
            Me._idColegiado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idColegiado")
            Me.ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Integer
    
    '''<summary>
    ''' There are no comments for Colegiados in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_FicherosColegioSolicitados", "Colegiados")>  _
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Colegiados_FicherosColegioSolicitados", "Colegiados").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Colegiados_FicherosColegioSolicitados", "Colegiados").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ColegiadosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Colegiados_FicherosColegioSolicitados", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_Colegiados_FicherosColegioSolicitados", "Colegiados", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for FicherosColegio in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegio_FicherosColegioSolicitados", "FicherosColegio")>  _
    Public Property FicherosColegio() As FicherosColegio
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegio)("BRISATRAModel.FK_FicherosColegio_FicherosColegioSolicitados", "FicherosColegio").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegio)("BRISATRAModel.FK_FicherosColegio_FicherosColegioSolicitados", "FicherosColegio").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FicherosColegioReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of FicherosColegio)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegio)("BRISATRAModel.FK_FicherosColegio_FicherosColegioSolicitados", "FicherosColegio")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FicherosColegio)("BRISATRAModel.FK_FicherosColegio_FicherosColegioSolicitados", "FicherosColegio", value)
            End If
        End Set
    End Property
    
End Class

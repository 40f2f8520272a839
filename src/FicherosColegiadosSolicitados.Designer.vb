'''<summary>
''' There are no comments for FicherosColegiadosSolicitados in the schema.
'''</summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="FicherosColegiadosSolicitados"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class FicherosColegiadosSolicitados
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    ''' Create a new FicherosColegiadosSolicitados object.
    '''</summary>
    '''<param name="idFicheroColegiadoSolicitado">Initial value of the idFicheroColegiadoSolicitado property.</param>
    '''<param name="idColegiado">Initial value of the idColegiado property.</param>
    Public Shared Function CreateFicherosColegiadosSolicitados(ByVal idFicheroColegiadoSolicitado As Integer, ByVal idColegiado As Integer) As FicherosColegiadosSolicitados
        Dim entidad As FicherosColegiadosSolicitados = New FicherosColegiadosSolicitados()
        entidad.idFicheroColegiadoSolicitado = idFicheroColegiadoSolicitado
        entidad.idColegiado = idColegiado
        Return entidad
    End Function
    
    '''<summary>
    ''' There are no comments for Property idFicheroColegiadoSolicitado in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idFicheroColegiadoSolicitado() As Integer
        Get
            Return Me._idFicheroColegiadoSolicitado
        End Get
        Set
            If (Me._idFicheroColegiadoSolicitado <> value) Then
                Me.ReportPropertyChanging("idFicheroColegiadoSolicitado")
                Me._idFicheroColegiadoSolicitado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFicheroColegiadoSolicitado")
                Me.ReportPropertyChanged("idFicheroColegiadoSolicitado")
            End If
        End Set
    End Property
    Private _idFicheroColegiadoSolicitado As Integer
    
    '''<summary>
    ''' There are no comments for Property idFicheroColegiado in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idFicheroColegiado() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFicheroColegiado
        End Get
        Set
            Me.ReportPropertyChanging("idFicheroColegiado")
            Me._idFicheroColegiado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFicheroColegiado")
            Me.ReportPropertyChanged("idFicheroColegiado")
        End Set
    End Property
    Private _idFicheroColegiado As Global.System.Nullable(Of Integer)
    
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
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiadosSolicitados_Colegiados", "Colegiados")>  _
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_Colegiados", "Colegiados").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_Colegiados", "Colegiados").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ColegiadosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_Colegiados", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for FicherosColegiados in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiadosSolicitados_FicherosColegiados", "FicherosColegiados")>  _
    Public Property FicherosColegiados() As FicherosColegiados
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_FicherosColegiados", "FicherosColegiados").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_FicherosColegiados", "FicherosColegiados").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FicherosColegiadosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of FicherosColegiados)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_FicherosColegiados", "FicherosColegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_FicherosColegiados", "FicherosColegiados", value)
            End If
        End Set
    End Property
    
End Class

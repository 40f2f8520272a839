'''<summary>
''' There are no comments for FicherosColegio in the schema.
'''</summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="FicherosColegio"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class FicherosColegio
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    ''' Create a new FicherosColegio object.
    '''</summary>
    '''<param name="idFicheroColegio">Initial value of the idFicheroColegio property.</param>
    Public Shared Function CreateFicherosColegio(ByVal idFicheroColegio As Integer) As FicherosColegio
        Dim entidad As FicherosColegio = New FicherosColegio()
        entidad.idFicheroColegio = idFicheroColegio
        Return entidad
    End Function
    
    '''<summary>
    ''' There are no comments for Property idFicheroColegio in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idFicheroColegio() As Integer
        Get
            Return Me._idFicheroColegio
        End Get
        Set
            If (Me._idFicheroColegio <> value) Then
                Me.ReportPropertyChanging("idFicheroColegio")
                Me._idFicheroColegio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFicheroColegio")
                Me.ReportPropertyChanged("idFicheroColegio")
            End If
        End Set
    End Property
    Private _idFicheroColegio As Integer
    
    '''<summary>
    ''' There are no comments for Property idDocumento in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idDocumento() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idDocumento
        End Get
        Set
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property idTipoFichero in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idTipoFichero() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipoFichero
        End Get
        Set
            Me.ReportPropertyChanging("idTipoFichero")
            Me._idTipoFichero = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoFichero")
            Me.ReportPropertyChanged("idTipoFichero")
        End Set
    End Property
    Private _idTipoFichero As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property FechaGeneracion in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaGeneracion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaGeneracion
        End Get
        Set
            Me.ReportPropertyChanging("FechaGeneracion")
            Me._FechaGeneracion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaGeneracion")
            Me.ReportPropertyChanged("FechaGeneracion")
        End Set
    End Property
    Private _FechaGeneracion As Global.System.Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for Property NombreFichero in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NombreFichero() As String
        Get
            Return Me._NombreFichero
        End Get
        Set
            Me.ReportPropertyChanging("NombreFichero")
            Me._NombreFichero = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String
    
    '''<summary>
    ''' There are no comments for Property Observaciones in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    '''<summary>
    ''' There are no comments for Property HASH in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property HASH() As String
        Get
            Return Me._HASH
        End Get
        Set
            Me.ReportPropertyChanging("HASH")
            Me._HASH = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "HASH")
            Me.ReportPropertyChanged("HASH")
        End Set
    End Property
    Private _HASH As String
    
    '''<summary>
    ''' There are no comments for Property idFicheroAcuseRecibo in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idFicheroAcuseRecibo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFicheroAcuseRecibo
        End Get
        Set
            Me.ReportPropertyChanging("idFicheroAcuseRecibo")
            Me._idFicheroAcuseRecibo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFicheroAcuseRecibo")
            Me.ReportPropertyChanged("idFicheroAcuseRecibo")
        End Set
    End Property
    Private _idFicheroAcuseRecibo As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property FechaAcuseRecibo in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaAcuseRecibo() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaAcuseRecibo
        End Get
        Set
            Me.ReportPropertyChanging("FechaAcuseRecibo")
            Me._FechaAcuseRecibo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAcuseRecibo")
            Me.ReportPropertyChanged("FechaAcuseRecibo")
        End Set
    End Property
    Private _FechaAcuseRecibo As Global.System.Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for Documentos in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosRecibidos_Documentos", "Documentos")>  _
    Public Property Documentos() As Documentos
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_FicherosRecibidos_Documentos", "Documentos").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_FicherosRecibidos_Documentos", "Documentos").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DocumentosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Documentos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_FicherosRecibidos_Documentos", "Documentos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_FicherosRecibidos_Documentos", "Documentos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for Enumeraciones in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegio_Enumeraciones", "Enumeraciones")>  _
    Public Property Enumeraciones() As Enumeraciones
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegio_Enumeraciones", "Enumeraciones").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegio_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EnumeracionesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegio_Enumeraciones", "Enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FicherosColegio_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for Ficheros in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Ficheros_FicherosColegio", "Ficheros")>  _
    Public Property Ficheros() As Ficheros
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Ficheros_FicherosColegio", "Ficheros").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Ficheros_FicherosColegio", "Ficheros").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FicherosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Ficheros)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Ficheros_FicherosColegio", "Ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_Ficheros_FicherosColegio", "Ficheros", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for FicherosColegioSolicitados in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegio_FicherosColegioSolicitados", "FicherosColegioSolicitados")>  _
    Public Property FicherosColegioSolicitados() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of FicherosColegioSolicitados)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegioSolicitados)("BRISATRAModel.FK_FicherosColegio_FicherosColegioSolicitados", "FicherosColegioSolicitados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegioSolicitados)("BRISATRAModel.FK_FicherosColegio_FicherosColegioSolicitados", "FicherosColegioSolicitados", value)
            End If
        End Set
    End Property
    
End Class

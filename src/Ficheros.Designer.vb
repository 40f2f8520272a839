Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Ficheros"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Ficheros
    Inherits EntityObject
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFichero() As Integer
        Get
            Return Me._idFichero
        End Get
        Set
            If (Me._idFichero <> value) Then
                Me.ReportPropertyChanging("idFichero")
                Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
                Me.ReportPropertyChanged("idFichero")
            End If
        End Set
    End Property
    Private _idFichero As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fichero() As Byte()
        Get
            Return StructuralObject.GetValidValue(Me._Fichero)
        End Get
        Set
            Me.ReportPropertyChanging("Fichero")
            Me._Fichero = StructuralObject.SetValidValue(value, true, "Fichero")
            Me.ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Byte()
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaCreacion() As Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreFichero() As String
        Get
            Return Me._NombreFichero
        End Get
        Set
            Me.ReportPropertyChanging("NombreFichero")
            Me._NombreFichero = StructuralObject.SetValidValue(value, true, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String
    
    #End Region
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_adjuntoscorreos_Ficheros", "adjuntoscorreos")>  _
    Public Property adjuntoscorreos() As EntityCollection(Of adjuntoscorreos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of adjuntoscorreos)("BRISATRAModel.FK_adjuntoscorreos_Ficheros", "adjuntoscorreos")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of adjuntoscorreos)("BRISATRAModel.FK_adjuntoscorreos_Ficheros", "adjuntoscorreos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_archivosadjuntos_Ficheros", "archivosadjuntos")>  _
    Public Property archivosadjuntos() As EntityCollection(Of archivosadjuntos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of archivosadjuntos)("BRISATRAModel.FK_archivosadjuntos_Ficheros", "archivosadjuntos")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of archivosadjuntos)("BRISATRAModel.FK_archivosadjuntos_Ficheros", "archivosadjuntos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_F01_Foto", "Colegiados")>  _
    Public Property Colegiados() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_F01_Foto", "Colegiados")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_F01_Foto", "Colegiados", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_F02_FirmaAbreviada", "Colegiados")>  _
    Public Property Colegiados1() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_F02_FirmaAbreviada", "Colegiados")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_F02_FirmaAbreviada", "Colegiados", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_F03_FirmaCompleta", "Colegiados")>  _
    Public Property Colegiados2() As EntityCollection(Of Colegiados)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_F03_FirmaCompleta", "Colegiados")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Colegiados)("BRISATRAModel.FK_Colegiados_F03_FirmaCompleta", "Colegiados", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Correos_Ficheros", "Correos")>  _
    Public Property Correos() As EntityCollection(Of Correos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Correos)("BRISATRAModel.FK_Correos_Ficheros", "Correos")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Correos)("BRISATRAModel.FK_Correos_Ficheros", "Correos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_delegacionesvotos_FicheroOCSP", "delegacionesvotos")>  _
    Public Property delegacionesvotos() As EntityCollection(Of delegacionesvotos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of delegacionesvotos)("BRISATRAModel.FK_delegacionesvotos_FicheroOCSP", "delegacionesvotos")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of delegacionesvotos)("BRISATRAModel.FK_delegacionesvotos_FicheroOCSP", "delegacionesvotos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_delegacionesvotos_FicheroPDF", "delegacionesvotos")>  _
    Public Property delegacionesvotos1() As EntityCollection(Of delegacionesvotos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of delegacionesvotos)("BRISATRAModel.FK_delegacionesvotos_FicheroPDF", "delegacionesvotos")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of delegacionesvotos)("BRISATRAModel.FK_delegacionesvotos_FicheroPDF", "delegacionesvotos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_documentosadjuntos_Ficheros", "documentosadjuntos")>  _
    Public Property documentosadjuntos() As EntityCollection(Of documentosadjuntos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentosadjuntos)("BRISATRAModel.FK_documentosadjuntos_Ficheros", "documentosadjuntos")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentosadjuntos)("BRISATRAModel.FK_documentosadjuntos_Ficheros", "documentosadjuntos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Ficheros_FicherosColegio", "FicherosColegio")>  _
    Public Property FicherosColegio() As EntityCollection(Of FicherosColegio)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegio)("BRISATRAModel.FK_Ficheros_FicherosColegio", "FicherosColegio")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegio)("BRISATRAModel.FK_Ficheros_FicherosColegio", "FicherosColegio", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiados_Ficheros", "FicherosColegiados")>  _
    Public Property FicherosColegiados() As EntityCollection(Of FicherosColegiados)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiados_Ficheros", "FicherosColegiados")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiados_Ficheros", "FicherosColegiados", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesdocumentos_Ficheros", "gestionesdocumentos")>  _
    Public Property gestionesdocumentos() As EntityCollection(Of gestionesdocumentos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_Ficheros", "gestionesdocumentos")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_Ficheros", "gestionesdocumentos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesdocumentos_Ficheros1", "gestionesdocumentos")>  _
    Public Property gestionesdocumentos1() As EntityCollection(Of gestionesdocumentos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_Ficheros1", "gestionesdocumentos")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_Ficheros1", "gestionesdocumentos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesexpediente_Ficheros", "gestionesexpediente")>  _
    Public Property gestionesexpediente() As EntityCollection(Of gestionesexpediente)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionesexpediente)("BRISATRAModel.FK_gestionesexpediente_Ficheros", "gestionesexpediente")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesexpediente)("BRISATRAModel.FK_gestionesexpediente_Ficheros", "gestionesexpediente", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_informescontables_Ficheros", "informescontables")>  _
    Public Property informescontables() As EntityCollection(Of informescontables)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of informescontables)("BRISATRAModel.FK_informescontables_Ficheros", "informescontables")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of informescontables)("BRISATRAModel.FK_informescontables_Ficheros", "informescontables", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_newsletter_Ficheros_HTML", "newsletter")>  _
    Public Property newsletter() As EntityCollection(Of newsletter)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of newsletter)("BRISATRAModel.FK_newsletter_Ficheros_HTML", "newsletter")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of newsletter)("BRISATRAModel.FK_newsletter_Ficheros_HTML", "newsletter", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_newsletter_Ficheros_ListaEmails", "newsletter")>  _
    Public Property newsletter1() As EntityCollection(Of newsletter)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of newsletter)("BRISATRAModel.FK_newsletter_Ficheros_ListaEmails", "newsletter")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of newsletter)("BRISATRAModel.FK_newsletter_Ficheros_ListaEmails", "newsletter", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_participanteselecciones_Ficheros", "participanteselecciones")>  _
    Public Property participanteselecciones() As EntityCollection(Of participanteselecciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of participanteselecciones)("BRISATRAModel.FK_participanteselecciones_Ficheros", "participanteselecciones")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of participanteselecciones)("BRISATRAModel.FK_participanteselecciones_Ficheros", "participanteselecciones", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_plantillas_Ficheros", "plantillas")>  _
    Public Property plantillas() As EntityCollection(Of plantillas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("BRISATRAModel.FK_plantillas_Ficheros", "plantillas")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("BRISATRAModel.FK_plantillas_Ficheros", "plantillas", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_procesos_Ficheros", "procesos")>  _
    Public Property procesos() As EntityCollection(Of procesos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of procesos)("BRISATRAModel.FK_procesos_Ficheros", "procesos")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of procesos)("BRISATRAModel.FK_procesos_Ficheros", "procesos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_publicaciones_Ficheros", "publicaciones")>  _
    Public Property publicaciones() As EntityCollection(Of publicaciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of publicaciones)("BRISATRAModel.FK_publicaciones_Ficheros", "publicaciones")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of publicaciones)("BRISATRAModel.FK_publicaciones_Ficheros", "publicaciones", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_publicaciones_Ficheros1", "publicaciones")>  _
    Public Property publicaciones1() As EntityCollection(Of publicaciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of publicaciones)("BRISATRAModel.FK_publicaciones_Ficheros1", "publicaciones")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of publicaciones)("BRISATRAModel.FK_publicaciones_Ficheros1", "publicaciones", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PublicacionesWeb_Ficheros", "PublicacionesWeb")>  _
    Public Property PublicacionesWeb() As EntityCollection(Of PublicacionesWeb)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesWeb_Ficheros", "PublicacionesWeb")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesWeb_Ficheros", "PublicacionesWeb", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PublicacionesWeb_Ficheros1", "PublicacionesWeb")>  _
    Public Property PublicacionesWeb1() As EntityCollection(Of PublicacionesWeb)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesWeb_Ficheros1", "PublicacionesWeb")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesWeb_Ficheros1", "PublicacionesWeb", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_servicioscoas_Ficheros", "servicioscoas")>  _
    Public Property servicioscoas() As EntityCollection(Of servicioscoas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of servicioscoas)("BRISATRAModel.FK_servicioscoas_Ficheros", "servicioscoas")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of servicioscoas)("BRISATRAModel.FK_servicioscoas_Ficheros", "servicioscoas", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_solicitudesvotosporcorreo_FicheroOCSP", "solicitudesvotosporcorreo")>  _
    Public Property solicitudesvotosporcorreo() As EntityCollection(Of solicitudesvotosporcorreo)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroOCSP", "solicitudesvotosporcorreo")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroOCSP", "solicitudesvotosporcorreo", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_solicitudesvotosporcorreo_FicheroPDF", "solicitudesvotosporcorreo")>  _
    Public Property solicitudesvotosporcorreo1() As EntityCollection(Of solicitudesvotosporcorreo)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroPDF", "solicitudesvotosporcorreo")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroPDF", "solicitudesvotosporcorreo", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_solicitudesvotosporcorreo_Ficheros", "solicitudesvotosporcorreo")>  _
    Public Property solicitudesvotosporcorreo2() As EntityCollection(Of solicitudesvotosporcorreo)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_solicitudesvotosporcorreo_Ficheros", "solicitudesvotosporcorreo")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_solicitudesvotosporcorreo_Ficheros", "solicitudesvotosporcorreo", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposnotasvisado_Ficheros", "tiposnotasvisado")>  _
    Public Property tiposnotasvisado() As EntityCollection(Of tiposnotasvisado)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposnotasvisado)("BRISATRAModel.FK_tiposnotasvisado_Ficheros", "tiposnotasvisado")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposnotasvisado)("BRISATRAModel.FK_tiposnotasvisado_Ficheros", "tiposnotasvisado", value)
            End If
        End Set
    End Property
    
    #End Region
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new Ficheros object.
    '''</summary>
    '''<param name="idFichero">Initial value of the idFichero property.</param>
    Public Shared Function CreateFicheros(ByVal idFichero As Integer) As Ficheros
        Dim Ficheros As Ficheros = New Ficheros()
        Ficheros.idFichero = idFichero
        Return Ficheros
    End Function
    
    #End Region

End Class

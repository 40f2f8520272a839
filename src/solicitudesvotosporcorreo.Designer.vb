Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="solicitudesvotosporcorreo")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class solicitudesvotosporcorreo
    Inherits EntityObject

    Private _idSolicitud As Integer
    Private _NombreFichero As String
    Private _CIFFirmantePDF As String
    Private _FirmaCorrecta As Boolean
    Private _Estado As Integer
    Private _Mensajes As String
    Private _FechaHoraComprobacion As Nullable(Of DateTime)
    Private _idFicheroOCSP As Nullable(Of Integer)
    Private _idFicheroPDF As Nullable(Of Integer)
    Private _SHA256FicheroPDF As String
    Private _idEleccion As Nullable(Of Integer)
    Private _idUsuario As Integer
    Private _TextoOCSP As String
    Private _SolicitaRecogidaDocumentacionPresencial As Boolean
    Private _idFicheroResultadoValidacion As Nullable(Of Integer)
    Private _SolicitudPresencial As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idSolicitud() As Integer
        Get
            Return _idSolicitud
        End Get
        Set(value As Integer)
            If Not (_idSolicitud = value) Then
                ReportPropertyChanging("idSolicitud")
                _idSolicitud = StructuralObject.SetValidValue(value, "idSolicitud")
                ReportPropertyChanged("idSolicitud")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreFichero() As String
        Get
            Return _NombreFichero
        End Get
        Set(value As String)
            ReportPropertyChanging("NombreFichero")
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIFFirmantePDF() As String
        Get
            Return _CIFFirmantePDF
        End Get
        Set(value As String)
            ReportPropertyChanging("CIFFirmantePDF")
            _CIFFirmantePDF = StructuralObject.SetValidValue(value, True, "CIFFirmantePDF")
            ReportPropertyChanged("CIFFirmantePDF")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FirmaCorrecta() As Boolean
        Get
            Return _FirmaCorrecta
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("FirmaCorrecta")
            _FirmaCorrecta = StructuralObject.SetValidValue(value, "FirmaCorrecta")
            ReportPropertyChanged("FirmaCorrecta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Estado() As Integer
        Get
            Return _Estado
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Estado")
            _Estado = StructuralObject.SetValidValue(value, "Estado")
            ReportPropertyChanged("Estado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Mensajes() As String
        Get
            Return _Mensajes
        End Get
        Set(value As String)
            ReportPropertyChanging("Mensajes")
            _Mensajes = StructuralObject.SetValidValue(value, True, "Mensajes")
            ReportPropertyChanged("Mensajes")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaHoraComprobacion() As Nullable(Of DateTime)
        Get
            Return _FechaHoraComprobacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaHoraComprobacion")
            _FechaHoraComprobacion = StructuralObject.SetValidValue(value, "FechaHoraComprobacion")
            ReportPropertyChanged("FechaHoraComprobacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroOCSP() As Nullable(Of Integer)
        Get
            Return _idFicheroOCSP
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroOCSP")
            _idFicheroOCSP = StructuralObject.SetValidValue(value, "idFicheroOCSP")
            ReportPropertyChanged("idFicheroOCSP")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroPDF() As Nullable(Of Integer)
        Get
            Return _idFicheroPDF
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroPDF")
            _idFicheroPDF = StructuralObject.SetValidValue(value, "idFicheroPDF")
            ReportPropertyChanged("idFicheroPDF")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SHA256FicheroPDF() As String
        Get
            Return _SHA256FicheroPDF
        End Get
        Set(value As String)
            ReportPropertyChanging("SHA256FicheroPDF")
            _SHA256FicheroPDF = StructuralObject.SetValidValue(value, True, "SHA256FicheroPDF")
            ReportPropertyChanged("SHA256FicheroPDF")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idEleccion() As Nullable(Of Integer)
        Get
            Return _idEleccion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idEleccion")
            _idEleccion = StructuralObject.SetValidValue(value, "idEleccion")
            ReportPropertyChanged("idEleccion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Integer
        Get
            Return _idUsuario
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TextoOCSP() As String
        Get
            Return _TextoOCSP
        End Get
        Set(value As String)
            ReportPropertyChanging("TextoOCSP")
            _TextoOCSP = StructuralObject.SetValidValue(value, False, "TextoOCSP")
            ReportPropertyChanged("TextoOCSP")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SolicitaRecogidaDocumentacionPresencial() As Boolean
        Get
            Return _SolicitaRecogidaDocumentacionPresencial
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("SolicitaRecogidaDocumentacionPresencial")
            _SolicitaRecogidaDocumentacionPresencial = StructuralObject.SetValidValue(value, "SolicitaRecogidaDocumentacionPresencial")
            ReportPropertyChanged("SolicitaRecogidaDocumentacionPresencial")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroResultadoValidacion() As Nullable(Of Integer)
        Get
            Return _idFicheroResultadoValidacion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroResultadoValidacion")
            _idFicheroResultadoValidacion = StructuralObject.SetValidValue(value, "idFicheroResultadoValidacion")
            ReportPropertyChanged("idFicheroResultadoValidacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SolicitudPresencial() As Boolean
        Get
            Return _SolicitudPresencial
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("SolicitudPresencial")
            _SolicitudPresencial = StructuralObject.SetValidValue(value, "SolicitudPresencial")
            ReportPropertyChanged("SolicitudPresencial")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_solicitudesvotosporcorreo_elecciones", "elecciones")>
    Public Property elecciones() As Global.norviVan.elecciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.elecciones)("BRISATRAModel.FK_solicitudesvotosporcorreo_elecciones", "elecciones").Value
        End Get
        Set(value As Global.norviVan.elecciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.elecciones)("BRISATRAModel.FK_solicitudesvotosporcorreo_elecciones", "elecciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property eleccionesReference() As EntityReference(Of Global.norviVan.elecciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.elecciones)("BRISATRAModel.FK_solicitudesvotosporcorreo_elecciones", "elecciones")
        End Get
        Set(value As EntityReference(Of Global.norviVan.elecciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Global.norviVan.elecciones)("BRISATRAModel.FK_solicitudesvotosporcorreo_elecciones", "elecciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_solicitudesvotosporcorreo_FicheroOCSP", "Ficheros")>
    Public Property Ficheros() As Global.norviVan.Ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroOCSP", "Ficheros").Value
        End Get
        Set(value As Global.norviVan.Ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroOCSP", "Ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property FicherosReference() As EntityReference(Of Global.norviVan.Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroOCSP", "Ficheros")
        End Get
        Set(value As EntityReference(Of Global.norviVan.Ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroOCSP", "Ficheros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_solicitudesvotosporcorreo_FicheroPDF", "Ficheros")>
    Public Property Ficheros1() As Global.norviVan.Ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroPDF", "Ficheros").Value
        End Get
        Set(value As Global.norviVan.Ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroPDF", "Ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Ficheros1Reference() As EntityReference(Of Global.norviVan.Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroPDF", "Ficheros")
        End Get
        Set(value As EntityReference(Of Global.norviVan.Ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_FicheroPDF", "Ficheros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_solicitudesvotosporcorreo_Ficheros", "Ficheros")>
    Public Property Ficheros2() As Global.norviVan.Ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_Ficheros", "Ficheros").Value
        End Get
        Set(value As Global.norviVan.Ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_Ficheros", "Ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Ficheros2Reference() As EntityReference(Of Global.norviVan.Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_Ficheros", "Ficheros")
        End Get
        Set(value As EntityReference(Of Global.norviVan.Ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Global.norviVan.Ficheros)("BRISATRAModel.FK_solicitudesvotosporcorreo_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_participanteselecciones_solicitudesvotosporcorreo", "participanteselecciones")>
    Public Property participanteselecciones() As EntityCollection(Of Global.norviVan.participanteselecciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Global.norviVan.participanteselecciones)("BRISATRAModel.FK_participanteselecciones_solicitudesvotosporcorreo", "participanteselecciones")
        End Get
        Set(value As EntityCollection(Of Global.norviVan.participanteselecciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Global.norviVan.participanteselecciones)("BRISATRAModel.FK_participanteselecciones_solicitudesvotosporcorreo", "participanteselecciones", value)
            End If
        End Set
    End Property

End Class

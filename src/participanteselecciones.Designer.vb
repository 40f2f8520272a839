Option Strict On
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization


<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="participanteselecciones"),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class participanteselecciones
    Inherits EntityObject
    
    Private _idParticipante As Integer
    Private _idEleccion As Integer
    Private _idColegiado As Integer
    Private _FechaHoraRecepcionSobre As Nullable(Of Date)
    Private _idRecibidoPor As Nullable(Of Integer)
    Private _FechaSolicitudVotoPorCorreo As Nullable(Of Date)
    Private _SolicitudVotoPresencial As Boolean
    Private _idSolicitudElectronica As Nullable(Of Integer)
    Private _SolicitaRecogidaDocumentacionPresencial As Boolean
    Private _idResguardoRecepcionVoto As Nullable(Of Integer)
    Private _VerificacionDigitalForzada As Boolean
    Private _PersonaQueEntregaVoto As String
    
    '''<summary>
    '''Crea un nuevo objeto de participanteselecciones.
    '''</summary>
    '''<param name="idParticipante">Valor inicial de la propiedad idParticipante.</param>
    '''<param name="idEleccion">Valor inicial de la propiedad idEleccion.</param>
    '''<param name="idColegiado">Valor inicial de la propiedad idColegiado.</param>
    '''<param name="solicitudVotoPresencial">Valor inicial de la propiedad SolicitudVotoPresencial.</param>
    '''<param name="solicitaRecogidaDocumentacionPresencial">Valor inicial de la propiedad SolicitaRecogidaDocumentacionPresencial.</param>
    '''<param name="verificacionDigitalForzada">Valor inicial de la propiedad VerificacionDigitalForzada.</param>
    Public Shared Function Createparticipanteselecciones(idParticipante As Integer, idEleccion As Integer, idColegiado As Integer, solicitudVotoPresencial As Boolean, solicitaRecogidaDocumentacionPresencial As Boolean, verificacionDigitalForzada As Boolean) As participanteselecciones
        Dim participanteselecciones = New participanteselecciones()
        participanteselecciones.idParticipante = idParticipante
        participanteselecciones.idEleccion = idEleccion
        participanteselecciones.idColegiado = idColegiado
        participanteselecciones.SolicitudVotoPresencial = solicitudVotoPresencial
        participanteselecciones.SolicitaRecogidaDocumentacionPresencial = solicitaRecogidaDocumentacionPresencial
        participanteselecciones.VerificacionDigitalForzada = verificacionDigitalForzada
        Return participanteselecciones
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idParticipante() As Integer
        Get
            Return Me._idParticipante
        End Get
        Set
            If (Me._idParticipante <> value) Then
                Me.ReportPropertyChanging("idParticipante")
                Me._idParticipante = StructuralObject.SetValidValue(value, "idParticipante")
                Me.ReportPropertyChanged("idParticipante")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idEleccion() As Integer
        Get
            Return Me._idEleccion
        End Get
        Set
            Me.ReportPropertyChanging("idEleccion")
            Me._idEleccion = StructuralObject.SetValidValue(value, "idEleccion")
            Me.ReportPropertyChanged("idEleccion")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idColegiado() As Integer
        Get
            Return Me._idColegiado
        End Get
        Set
            Me.ReportPropertyChanging("idColegiado")
            Me._idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            Me.ReportPropertyChanged("idColegiado")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaHoraRecepcionSobre() As Nullable(Of Date)
        Get
            Return Me._FechaHoraRecepcionSobre
        End Get
        Set
            Me.ReportPropertyChanging("FechaHoraRecepcionSobre")
            Me._FechaHoraRecepcionSobre = StructuralObject.SetValidValue(value, "FechaHoraRecepcionSobre")
            Me.ReportPropertyChanged("FechaHoraRecepcionSobre")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idRecibidoPor() As Nullable(Of Integer)
        Get
            Return Me._idRecibidoPor
        End Get
        Set
            Me.ReportPropertyChanging("idRecibidoPor")
            Me._idRecibidoPor = StructuralObject.SetValidValue(value, "idRecibidoPor")
            Me.ReportPropertyChanged("idRecibidoPor")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaSolicitudVotoPorCorreo() As Nullable(Of Date)
        Get
            Return Me._FechaSolicitudVotoPorCorreo
        End Get
        Set
            Me.ReportPropertyChanging("FechaSolicitudVotoPorCorreo")
            Me._FechaSolicitudVotoPorCorreo = StructuralObject.SetValidValue(value, "FechaSolicitudVotoPorCorreo")
            Me.ReportPropertyChanged("FechaSolicitudVotoPorCorreo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SolicitudVotoPresencial() As Boolean
        Get
            Return Me._SolicitudVotoPresencial
        End Get
        Set
            Me.ReportPropertyChanging("SolicitudVotoPresencial")
            Me._SolicitudVotoPresencial = StructuralObject.SetValidValue(value, "SolicitudVotoPresencial")
            Me.ReportPropertyChanged("SolicitudVotoPresencial")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idSolicitudElectronica() As Nullable(Of Integer)
        Get
            Return Me._idSolicitudElectronica
        End Get
        Set
            Me.ReportPropertyChanging("idSolicitudElectronica")
            Me._idSolicitudElectronica = StructuralObject.SetValidValue(value, "idSolicitudElectronica")
            Me.ReportPropertyChanged("idSolicitudElectronica")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SolicitaRecogidaDocumentacionPresencial() As Boolean
        Get
            Return Me._SolicitaRecogidaDocumentacionPresencial
        End Get
        Set
            Me.ReportPropertyChanging("SolicitaRecogidaDocumentacionPresencial")
            Me._SolicitaRecogidaDocumentacionPresencial = StructuralObject.SetValidValue(value, "SolicitaRecogidaDocumentacionPresencial")
            Me.ReportPropertyChanged("SolicitaRecogidaDocumentacionPresencial")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idResguardoRecepcionVoto() As Nullable(Of Integer)
        Get
            Return Me._idResguardoRecepcionVoto
        End Get
        Set
            Me.ReportPropertyChanging("idResguardoRecepcionVoto")
            Me._idResguardoRecepcionVoto = StructuralObject.SetValidValue(value, "idResguardoRecepcionVoto")
            Me.ReportPropertyChanged("idResguardoRecepcionVoto")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property VerificacionDigitalForzada() As Boolean
        Get
            Return Me._VerificacionDigitalForzada
        End Get
        Set
            Me.ReportPropertyChanging("VerificacionDigitalForzada")
            Me._VerificacionDigitalForzada = StructuralObject.SetValidValue(value, "VerificacionDigitalForzada")
            Me.ReportPropertyChanged("VerificacionDigitalForzada")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PersonaQueEntregaVoto() As String
        Get
            Return Me._PersonaQueEntregaVoto
        End Get
        Set
            Me.ReportPropertyChanging("PersonaQueEntregaVoto")
            Me._PersonaQueEntregaVoto = StructuralObject.SetValidValue(value, true, "PersonaQueEntregaVoto")
            Me.ReportPropertyChanged("PersonaQueEntregaVoto")
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_participanteselecciones_Colegiados", "Colegiados")>  _
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_participanteselecciones_Colegiados", "Colegiados").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_participanteselecciones_Colegiados", "Colegiados").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_participanteselecciones_Colegiados", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_participanteselecciones_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_participanteselecciones_elecciones", "elecciones")>  _
    Public Property elecciones() As elecciones
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of elecciones)("BRISATRAModel.FK_participanteselecciones_elecciones", "elecciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of elecciones)("BRISATRAModel.FK_participanteselecciones_elecciones", "elecciones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property eleccionesReference() As EntityReference(Of elecciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of elecciones)("BRISATRAModel.FK_participanteselecciones_elecciones", "elecciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of elecciones)("BRISATRAModel.FK_participanteselecciones_elecciones", "elecciones", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_participanteselecciones_Ficheros", "Ficheros")>  _
    Public Property Ficheros() As Ficheros
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_participanteselecciones_Ficheros", "Ficheros").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_participanteselecciones_Ficheros", "Ficheros").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_participanteselecciones_Ficheros", "Ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_participanteselecciones_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_participanteselecciones_solicitudesvotosporcorreo", "solicitudesvotosporcorreo")>  _
    Public Property solicitudesvotosporcorreo() As solicitudesvotosporcorreo
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_participanteselecciones_solicitudesvotosporcorreo", "solicitudesvotosporcorreo").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_participanteselecciones_solicitudesvotosporcorreo", "solicitudesvotosporcorreo").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property solicitudesvotosporcorreoReference() As EntityReference(Of solicitudesvotosporcorreo)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_participanteselecciones_solicitudesvotosporcorreo", "solicitudesvotosporcorreo")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_participanteselecciones_solicitudesvotosporcorreo", "solicitudesvotosporcorreo", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_participanteselecciones_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_participanteselecciones_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_participanteselecciones_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_participanteselecciones_usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_participanteselecciones_usuarios", "usuarios", value)
            End If
        End Set
    End Property
End Class

Option Strict Off
Option Explicit On


Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization



<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="usuariossaetas"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class usuariossaetas
    Inherits EntityObject
    
#Region "Factory Method"
    
    '''<summary>
    '''Create a new usuariossaetas object.
    '''</summary>
    '''<param name="idUsuario">Initial value of the idUsuario property.</param>
    '''<param name="usuario">Initial value of the Usuario property.</param>
    '''<param name="sHA1Passwd">Initial value of the SHA1Passwd property.</param>
    Public Shared Function Createusuariossaetas(ByVal idUsuario As Global.System.Int32, ByVal usuario As Global.System.String, ByVal sHA1Passwd As Global.System.String) As usuariossaetas
        Dim usuariossaetas As New usuariossaetas()
        usuariossaetas.idUsuario = idUsuario
        usuariossaetas.Usuario = usuario
        usuariossaetas.SHA1Passwd = sHA1Passwd
        Return usuariossaetas
    End Function
#End Region
    
#Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idUsuario() As Integer
        Get
            Return Me._idUsuario
        End Get
        Set
            If (Me._idUsuario <> value) Then
                Me.ReportPropertyChanging("idUsuario")
                Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
                Me.ReportPropertyChanged("idUsuario")
            End If
        End Set
    End Property
    Private _idUsuario As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set
            Me.ReportPropertyChanging("Nombre")
            Me._Nombre = StructuralObject.SetValidValue(value, true, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Usuario() As String
        Get
            Return Me._Usuario
        End Get
        Set
            Me.ReportPropertyChanging("Usuario")
            Me._Usuario = StructuralObject.SetValidValue(value, false, "Usuario")
            Me.ReportPropertyChanged("Usuario")
        End Set
    End Property
    Private _Usuario As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SHA1Passwd() As String
        Get
            Return Me._SHA1Passwd
        End Get
        Set
            Me.ReportPropertyChanging("SHA1Passwd")
            Me._SHA1Passwd = StructuralObject.SetValidValue(value, false, "SHA1Passwd")
            Me.ReportPropertyChanged("SHA1Passwd")
        End Set
    End Property
    Private _SHA1Passwd As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaBaja() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ComienzoCPO() As String
        Get
            Return Me._ComienzoCPO
        End Get
        Set
            Me.ReportPropertyChanging("ComienzoCPO")
            Me._ComienzoCPO = StructuralObject.SetValidValue(value, true, "ComienzoCPO")
            Me.ReportPropertyChanged("ComienzoCPO")
        End Set
    End Property
    Private _ComienzoCPO As String
    
#End Region
    
#Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DescargasOrganismos_usuariossaetas", "DescargasOrganismos")>  _
    Public Property DescargasOrganismos() As EntityCollection(Of DescargasOrganismos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of DescargasOrganismos)("BRISATRAModel.FK_DescargasOrganismos_usuariossaetas", "DescargasOrganismos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of DescargasOrganismos)("BRISATRAModel.FK_DescargasOrganismos_usuariossaetas", "DescargasOrganismos", value)
            End If
        End Set
    End Property
    
#End Region
    
End Class

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_act_pendientes"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class v_act_pendientes
    Inherits EntityObject
    
#Region "Factory Method"
    
    '''<summary>
    '''Create a new v_act_pendientes object.
    '''</summary>
    '''<param name="idAplicacion">Initial value of the idAplicacion property.</param>
    '''<param name="aplicacion">Initial value of the Aplicacion property.</param>
    Public Shared Function Createv_act_pendientes(ByVal idAplicacion As Global.System.Int32, ByVal aplicacion As Global.System.String) As v_act_pendientes
        Dim v_act_pendientes As New v_act_pendientes()
        v_act_pendientes.idAplicacion = idAplicacion
        v_act_pendientes.Aplicacion = aplicacion
        Return v_act_pendientes
    End Function
#End Region
    
#Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idAplicacion() As Integer
        Get
            Return Me._idAplicacion
        End Get
        Set
            If (Me._idAplicacion <> value) Then
                Me.ReportPropertyChanging("idAplicacion")
                Me._idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
                Me.ReportPropertyChanged("idAplicacion")
            End If
        End Set
    End Property
    Private _idAplicacion As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Aplicacion() As String
        Get
            Return Me._Aplicacion
        End Get
        Set
            If (Me._Aplicacion <> value) Then
                Me.ReportPropertyChanging("Aplicacion")
                Me._Aplicacion = StructuralObject.SetValidValue(value, false, "Aplicacion")
                Me.ReportPropertyChanged("Aplicacion")
            End If
        End Set
    End Property
    Private _Aplicacion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idActualizacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idActualizacion
        End Get
        Set
            Me.ReportPropertyChanging("idActualizacion")
            Me._idActualizacion = StructuralObject.SetValidValue(value, "idActualizacion")
            Me.ReportPropertyChanged("idActualizacion")
        End Set
    End Property
    Private _idActualizacion As Global.System.Nullable(Of Integer)
    
#End Region
    
End Class

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_Arquitectos_Trabajos"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class v_Arquitectos_Trabajos
    Inherits EntityObject
    
#Region "Factory Method"
    
    '''<summary>
    '''Create a new v_Arquitectos_Trabajos object.
    '''</summary>
    '''<param name="idTrabajo">Initial value of the idTrabajo property.</param>
    Public Shared Function Createv_Arquitectos_Trabajos(ByVal idTrabajo As Global.System.Int32) As v_Arquitectos_Trabajos
        Dim v_Arquitectos_Trabajos As New v_Arquitectos_Trabajos()
        v_Arquitectos_Trabajos.idTrabajo = idTrabajo
        Return v_Arquitectos_Trabajos
    End Function
#End Region
    
#Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTrabajo() As Integer
        Get
            Return Me._idTrabajo
        End Get
        Set
            If (Me._idTrabajo <> value) Then
                Me.ReportPropertyChanging("idTrabajo")
                Me._idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
                Me.ReportPropertyChanged("idTrabajo")
            End If
        End Set
    End Property
    Private _idTrabajo As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Arquitectos() As String
        Get
            Return Me._Arquitectos
        End Get
        Set
            Me.ReportPropertyChanging("Arquitectos")
            Me._Arquitectos = StructuralObject.SetValidValue(value, true, "Arquitectos")
            Me.ReportPropertyChanged("Arquitectos")
        End Set
    End Property
    Private _Arquitectos As String
    
#End Region
    
End Class

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="V_Colegiados_DP"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class V_Colegiados_DP
    Inherits EntityObject
    
#Region "Factory Method"
    
    '''<summary>
    '''Create a new V_Colegiados_DP object.
    '''</summary>
    '''<param name="idColegiado">Initial value of the idColegiado property.</param>
    '''<param name="nIF">Initial value of the NIF property.</param>
    '''<param name="numeroColegiado">Initial value of the NumeroColegiado property.</param>
    Public Shared Function CreateV_Colegiados_DP(ByVal idColegiado As Global.System.Int32, ByVal nIF As Global.System.String, ByVal numeroColegiado As Global.System.String) As V_Colegiados_DP
        Dim v_Colegiados_DP As New V_Colegiados_DP()
        v_Colegiados_DP.idColegiado = idColegiado
        v_Colegiados_DP.NIF = nIF
        v_Colegiados_DP.NumeroColegiado = numeroColegiado
        Return v_Colegiados_DP
    End Function
#End Region
    
#Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idColegiado() As Integer
        Get
            Return Me._idColegiado
        End Get
        Set
            If (Me._idColegiado <> value) Then
                Me.ReportPropertyChanging("idColegiado")
                Me._idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
                Me.ReportPropertyChanged("idColegiado")
            End If
        End Set
    End Property
    Private _idColegiado As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            If (Me._NIF <> value) Then
                Me.ReportPropertyChanging("NIF")
                Me._NIF = StructuralObject.SetValidValue(value, false, "NIF")
                Me.ReportPropertyChanged("NIF")
            End If
        End Set
    End Property
    Private _NIF As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroColegiado() As String
        Get
            Return Me._NumeroColegiado
        End Get
        Set
            If (Me._NumeroColegiado <> value) Then
                Me.ReportPropertyChanging("NumeroColegiado")
                Me._NumeroColegiado = StructuralObject.SetValidValue(value, false, "NumeroColegiado")
                Me.ReportPropertyChanged("NumeroColegiado")
            End If
        End Set
    End Property
    Private _NumeroColegiado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Apellidos() As String
        Get
            Return Me._Apellidos
        End Get
        Set
            Me.ReportPropertyChanging("Apellidos")
            Me._Apellidos = StructuralObject.SetValidValue(value, true, "Apellidos")
            Me.ReportPropertyChanged("Apellidos")
        End Set
    End Property
    Private _Apellidos As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set
            Me.ReportPropertyChanging("Nombre")
            Me._Nombre = StructuralObject.SetValidValue(value, true, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idColegioResidencia() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idColegioResidencia
        End Get
        Set
            Me.ReportPropertyChanging("idColegioResidencia")
            Me._idColegioResidencia = StructuralObject.SetValidValue(value, "idColegioResidencia")
            Me.ReportPropertyChanged("idColegioResidencia")
        End Set
    End Property
    Private _idColegioResidencia As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property [Alias]() As String
        Get
            Return Me._Alias
        End Get
        Set
            Me.ReportPropertyChanging("Alias")
            Me._Alias = StructuralObject.SetValidValue(value, true, "Alias")
            Me.ReportPropertyChanged("Alias")
        End Set
    End Property
    Private _Alias As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroInstalacion() As String
        Get
            Return Me._NumeroInstalacion
        End Get
        Set
            Me.ReportPropertyChanging("NumeroInstalacion")
            Me._NumeroInstalacion = StructuralObject.SetValidValue(value, true, "NumeroInstalacion")
            Me.ReportPropertyChanged("NumeroInstalacion")
        End Set
    End Property
    Private _NumeroInstalacion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ClaveServidorFTP() As String
        Get
            Return Me._ClaveServidorFTP
        End Get
        Set
            Me.ReportPropertyChanging("ClaveServidorFTP")
            Me._ClaveServidorFTP = StructuralObject.SetValidValue(value, true, "ClaveServidorFTP")
            Me.ReportPropertyChanged("ClaveServidorFTP")
        End Set
    End Property
    Private _ClaveServidorFTP As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ContadorTrabajos() As Global.System.Nullable(Of Integer)
        Get
            Return Me._ContadorTrabajos
        End Get
        Set
            Me.ReportPropertyChanging("ContadorTrabajos")
            Me._ContadorTrabajos = StructuralObject.SetValidValue(value, "ContadorTrabajos")
            Me.ReportPropertyChanged("ContadorTrabajos")
        End Set
    End Property
    Private _ContadorTrabajos As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaBaja() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DirectorioFTP() As String
        Get
            Return Me._DirectorioFTP
        End Get
        Set
            Me.ReportPropertyChanging("DirectorioFTP")
            Me._DirectorioFTP = StructuralObject.SetValidValue(value, true, "DirectorioFTP")
            Me.ReportPropertyChanged("DirectorioFTP")
        End Set
    End Property
    Private _DirectorioFTP As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTema() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTema
        End Get
        Set
            Me.ReportPropertyChanging("idTema")
            Me._idTema = StructuralObject.SetValidValue(value, "idTema")
            Me.ReportPropertyChanged("idTema")
        End Set
    End Property
    Private _idTema As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ApellidosNombreNumeroColegiado() As String
        Get
            Return Me._ApellidosNombreNumeroColegiado
        End Get
        Set
            Me.ReportPropertyChanging("ApellidosNombreNumeroColegiado")
            Me._ApellidosNombreNumeroColegiado = StructuralObject.SetValidValue(value, true, "ApellidosNombreNumeroColegiado")
            Me.ReportPropertyChanged("ApellidosNombreNumeroColegiado")
        End Set
    End Property
    Private _ApellidosNombreNumeroColegiado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idCausaBaja() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCausaBaja
        End Get
        Set
            Me.ReportPropertyChanging("idCausaBaja")
            Me._idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            Me.ReportPropertyChanged("idCausaBaja")
        End Set
    End Property
    Private _idCausaBaja As Global.System.Nullable(Of Integer)
    
#End Region
    
End Class

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_CorreosReducidos"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class v_CorreosReducidos
    Inherits EntityObject
    
#Region "Factory Method"
    
    '''<summary>
    '''Create a new v_CorreosReducidos object.
    '''</summary>
    '''<param name="idCorreo">Initial value of the idCorreo property.</param>
    '''<param name="estado">Initial value of the Estado property.</param>
    Public Shared Function Createv_CorreosReducidos(ByVal idCorreo As Global.System.Int32, ByVal estado As Global.System.Int32) As v_CorreosReducidos
        Dim v_CorreosReducidos As New v_CorreosReducidos()
        v_CorreosReducidos.idCorreo = idCorreo
        v_CorreosReducidos.Estado = estado
        Return v_CorreosReducidos
    End Function
#End Region
    
#Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idCorreo() As Integer
        Get
            Return Me._idCorreo
        End Get
        Set
            If (Me._idCorreo <> value) Then
                Me.ReportPropertyChanging("idCorreo")
                Me._idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
                Me.ReportPropertyChanged("idCorreo")
            End If
        End Set
    End Property
    Private _idCorreo As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idcuenta() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idcuenta
        End Get
        Set
            Me.ReportPropertyChanging("idcuenta")
            Me._idcuenta = StructuralObject.SetValidValue(value, "idcuenta")
            Me.ReportPropertyChanged("idcuenta")
        End Set
    End Property
    Private _idcuenta As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Remitente() As String
        Get
            Return Me._Remitente
        End Get
        Set
            Me.ReportPropertyChanging("Remitente")
            Me._Remitente = StructuralObject.SetValidValue(value, true, "Remitente")
            Me.ReportPropertyChanged("Remitente")
        End Set
    End Property
    Private _Remitente As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Destinatario() As String
        Get
            Return Me._Destinatario
        End Get
        Set
            Me.ReportPropertyChanging("Destinatario")
            Me._Destinatario = StructuralObject.SetValidValue(value, true, "Destinatario")
            Me.ReportPropertyChanged("Destinatario")
        End Set
    End Property
    Private _Destinatario As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DireccionRespuesta() As String
        Get
            Return Me._DireccionRespuesta
        End Get
        Set
            Me.ReportPropertyChanging("DireccionRespuesta")
            Me._DireccionRespuesta = StructuralObject.SetValidValue(value, true, "DireccionRespuesta")
            Me.ReportPropertyChanged("DireccionRespuesta")
        End Set
    End Property
    Private _DireccionRespuesta As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Asunto() As String
        Get
            Return Me._Asunto
        End Get
        Set
            Me.ReportPropertyChanging("Asunto")
            Me._Asunto = StructuralObject.SetValidValue(value, true, "Asunto")
            Me.ReportPropertyChanged("Asunto")
        End Set
    End Property
    Private _Asunto As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFicheroAdjunto() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFicheroAdjunto
        End Get
        Set
            Me.ReportPropertyChanging("idFicheroAdjunto")
            Me._idFicheroAdjunto = StructuralObject.SetValidValue(value, "idFicheroAdjunto")
            Me.ReportPropertyChanged("idFicheroAdjunto")
        End Set
    End Property
    Private _idFicheroAdjunto As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaCreacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaEnvio() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaEnvio
        End Get
        Set
            Me.ReportPropertyChanging("FechaEnvio")
            Me._FechaEnvio = StructuralObject.SetValidValue(value, "FechaEnvio")
            Me.ReportPropertyChanged("FechaEnvio")
        End Set
    End Property
    Private _FechaEnvio As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntento() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntento
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntento")
            Me._FechaUltimoIntento = StructuralObject.SetValidValue(value, "FechaUltimoIntento")
            Me.ReportPropertyChanged("FechaUltimoIntento")
        End Set
    End Property
    Private _FechaUltimoIntento As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaAnulacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacion")
            Me._FechaAnulacion = StructuralObject.SetValidValue(value, "FechaAnulacion")
            Me.ReportPropertyChanged("FechaAnulacion")
        End Set
    End Property
    Private _FechaAnulacion As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoError() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaAvisoError
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoError")
            Me._FechaAvisoError = StructuralObject.SetValidValue(value, "FechaAvisoError")
            Me.ReportPropertyChanged("FechaAvisoError")
        End Set
    End Property
    Private _FechaAvisoError As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Copia() As String
        Get
            Return Me._Copia
        End Get
        Set
            Me.ReportPropertyChanging("Copia")
            Me._Copia = StructuralObject.SetValidValue(value, true, "Copia")
            Me.ReportPropertyChanged("Copia")
        End Set
    End Property
    Private _Copia As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CopiaOculta() As String
        Get
            Return Me._CopiaOculta
        End Get
        Set
            Me.ReportPropertyChanging("CopiaOculta")
            Me._CopiaOculta = StructuralObject.SetValidValue(value, true, "CopiaOculta")
            Me.ReportPropertyChanged("CopiaOculta")
        End Set
    End Property
    Private _CopiaOculta As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property MensajeError() As String
        Get
            Return Me._MensajeError
        End Get
        Set
            Me.ReportPropertyChanging("MensajeError")
            Me._MensajeError = StructuralObject.SetValidValue(value, true, "MensajeError")
            Me.ReportPropertyChanged("MensajeError")
        End Set
    End Property
    Private _MensajeError As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property RutaFichero() As String
        Get
            Return Me._RutaFichero
        End Get
        Set
            Me.ReportPropertyChanging("RutaFichero")
            Me._RutaFichero = StructuralObject.SetValidValue(value, true, "RutaFichero")
            Me.ReportPropertyChanged("RutaFichero")
        End Set
    End Property
    Private _RutaFichero As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idAplicacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idAplicacion
        End Get
        Set
            Me.ReportPropertyChanging("idAplicacion")
            Me._idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            Me.ReportPropertyChanged("idAplicacion")
        End Set
    End Property
    Private _idAplicacion As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, true, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idDestinatario() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idDestinatario
        End Get
        Set
            Me.ReportPropertyChanging("idDestinatario")
            Me._idDestinatario = StructuralObject.SetValidValue(value, "idDestinatario")
            Me.ReportPropertyChanged("idDestinatario")
        End Set
    End Property
    Private _idDestinatario As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipoDestinatario() As Global.System.Nullable(Of Integer)
        Get
            Return Me._TipoDestinatario
        End Get
        Set
            Me.ReportPropertyChanging("TipoDestinatario")
            Me._TipoDestinatario = StructuralObject.SetValidValue(value, "TipoDestinatario")
            Me.ReportPropertyChanged("TipoDestinatario")
        End Set
    End Property
    Private _TipoDestinatario As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Estado() As Integer
        Get
            Return Me._Estado
        End Get
        Set
            If (Me._Estado <> value) Then
                Me.ReportPropertyChanging("Estado")
                Me._Estado = StructuralObject.SetValidValue(value, "Estado")
                Me.ReportPropertyChanged("Estado")
            End If
        End Set
    End Property
    Private _Estado As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaEstado() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaEstado
        End Get
        Set
            Me.ReportPropertyChanging("FechaEstado")
            Me._FechaEstado = StructuralObject.SetValidValue(value, "FechaEstado")
            Me.ReportPropertyChanged("FechaEstado")
        End Set
    End Property
    Private _FechaEstado As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Notas() As String
        Get
            Return Me._Notas
        End Get
        Set
            Me.ReportPropertyChanging("Notas")
            Me._Notas = StructuralObject.SetValidValue(value, true, "Notas")
            Me.ReportPropertyChanged("Notas")
        End Set
    End Property
    Private _Notas As String
    
#End Region
    
End Class

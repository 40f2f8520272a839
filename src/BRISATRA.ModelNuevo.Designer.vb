Option Strict On
Option Explicit On


<Global.System.Serializable(),  _
    Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="celdasinformescontables"),  _
    Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class celdasinformescontables
   Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

   #Region "Factory Method"
   
   ''' <summary>
   ''' Create a new celdasinformescontables object.
   ''' </summary>
   ''' <param name="idCelda">Initial value of the idCelda property.</param>
   ''' <param name="hoja">Initial value of the Hoja property.</param>
   ''' <param name="fila">Initial value of the Fila property.</param>
   ''' <param name="columna">Initial value of the Columna property.</param>
   ''' <param name="idInformeContable">Initial value of the idInformeContable property.</param>
   ''' <param name="nombreCampo">Initial value of the NombreCampo property.</param>
   Public Shared Function Createceldasinformescontables(idCelda As Integer, hoja As Integer, fila As Integer, columna As String, idInformeContable As Integer, nombreCampo As String) As celdasinformescontables
       Dim celdasinformescontables As New celdasinformescontables()
       celdasinformescontables.idCelda = idCelda
       celdasinformescontables.Hoja = hoja
       celdasinformescontables.Fila = fila
       celdasinformescontables.Columna = columna
       celdasinformescontables.idInformeContable = idInformeContable
       celdasinformescontables.NombreCampo = nombreCampo
       Return celdasinformescontables
   End Function

   #End Region

   #Region "Primitive Properties"
   
   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
    Global.System.Runtime.Serialization.DataMemberAttribute()>  _
   Public Property idCelda() As Integer
       Get
           Return Me._idCelda
       End Get
       Set
           If (Me._idCelda <> value) Then
               Me.ReportPropertyChanging("idCelda")
               Me._idCelda = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCelda")
               Me.ReportPropertyChanged("idCelda")
           End If
       End Set
   End Property
   Private _idCelda As Integer
   
   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
    Global.System.Runtime.Serialization.DataMemberAttribute()>  _
   Public Property Hoja() As Integer
       Get
           Return Me._Hoja
       End Get
       Set
           Me.ReportPropertyChanging("Hoja")
           Me._Hoja = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Hoja")
           Me.ReportPropertyChanged("Hoja")
       End Set
   End Property
   Private _Hoja As Integer
   
   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
    Global.System.Runtime.Serialization.DataMemberAttribute()>  _
   Public Property Fila() As Integer
       Get
           Return Me._Fila
       End Get
       Set
           Me.ReportPropertyChanging("Fila")
           Me._Fila = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Fila")
           Me.ReportPropertyChanged("Fila")
       End Set
   End Property
   Private _Fila As Integer
   
   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
    Global.System.Runtime.Serialization.DataMemberAttribute()>  _
   Public Property Columna() As String
       Get
           Return Me._Columna
       End Get
       Set
           Me.ReportPropertyChanging("Columna")
           Me._Columna = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "Columna")
           Me.ReportPropertyChanged("Columna")
       End Set
   End Property
   Private _Columna As String
   
   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
    Global.System.Runtime.Serialization.DataMemberAttribute()>  _
   Public Property idInformeContable() As Integer
       Get
           Return Me._idInformeContable
       End Get
       Set
           Me.ReportPropertyChanging("idInformeContable")
           Me._idInformeContable = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idInformeContable")
           Me.ReportPropertyChanged("idInformeContable")
       End Set
   End Property
   Private _idInformeContable As Integer
   
   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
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
   
   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
    Global.System.Runtime.Serialization.DataMemberAttribute()>  _
   Public Property NombreCampo() As String
       Get
           Return Me._NombreCampo
       End Get
       Set
           Me.ReportPropertyChanging("NombreCampo")
           Me._NombreCampo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "NombreCampo")
           Me.ReportPropertyChanged("NombreCampo")
       End Set
   End Property
   Private _NombreCampo As String

   #End Region

   #Region "Navigation Properties"
   
   <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
    Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
    Global.System.Runtime.Serialization.DataMemberAttribute(),  _
    Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_celdasinformescontables_informescontables", "informescontables")>  _
   Public Property informescontables() As informescontables
       Get
           Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of informescontables)("BRISATRAModel.FK_celdasinformescontables_informescontables", "informescontables").Value
       End Get
       Set
           CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of informescontables)("BRISATRAModel.FK_celdasinformescontables_informescontables", "informescontables").Value = value
       End Set
   End Property
   
   <Global.System.ComponentModel.BrowsableAttribute(false),  _
    Global.System.Runtime.Serialization.DataMemberAttribute()>  _
   Public Property informescontablesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of informescontables)
       Get
           Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of informescontables)("BRISATRAModel.FK_celdasinformescontables_informescontables", "informescontables")
       End Get
       Set
           If (value IsNot Nothing) Then
               CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of informescontables)("BRISATRAModel.FK_celdasinformescontables_informescontables", "informescontables", value)
           End If
       End Set
   End Property
   
   <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
    Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
    Global.System.Runtime.Serialization.DataMemberAttribute(),  _
    Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_cuentasceldasinformescontables_celdasinformescontables", "cuentasceldasinformescontables")>  _
   Public Property cuentasceldasinformescontables() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of cuentasceldasinformescontables)
       Get
           Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of cuentasceldasinformescontables)("BRISATRAModel.FK_cuentasceldasinformescontables_celdasinformescontables", "cuentasceldasinformescontables")
       End Get
       Set
           If (value IsNot Nothing) Then
               CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of cuentasceldasinformescontables)("BRISATRAModel.FK_cuentasceldasinformescontables_celdasinformescontables", "cuentasceldasinformescontables", value)
           End If
       End Set
   End Property

   #End Region

End Class

	
	<Global.System.Serializable(),  _
    Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="CertificadosPublicos"),  _
    Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
   Public Class CertificadosPublicos
       Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
       
   #Region "Factory Method"
   
       ''' <summary>
       ''' Create a new CertificadosPublicos object.
       ''' </summary>
       ''' <param name="idCertificado">Initial value of the idCertificado property.</param>
       Public Shared Function CreateCertificadosPublicos(idCertificado As Integer) As CertificadosPublicos
           Dim certificadosPublicos As New CertificadosPublicos()
           certificadosPublicos.idCertificado = idCertificado
           Return certificadosPublicos
       End Function

   #End Region

   #Region "Primitive Properties"
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property idCertificado() As Integer
           Get
               Return Me._idCertificado
           End Get
           Set
               If (Me._idCertificado <> value) Then
                   Me.ReportPropertyChanging("idCertificado")
                   Me._idCertificado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCertificado")
                   Me.ReportPropertyChanged("idCertificado")
               End If
           End Set
       End Property
       Private _idCertificado As Integer
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property Codigo() As String
           Get
               Return Me._Codigo
           End Get
           Set
               Me.ReportPropertyChanging("Codigo")
               Me._Codigo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Codigo")
               Me.ReportPropertyChanged("Codigo")
           End Set
       End Property
       Private _Codigo As String
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property CIF() As String
           Get
               Return Me._CIF
           End Get
           Set
               Me.ReportPropertyChanging("CIF")
               Me._CIF = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CIF")
               Me.ReportPropertyChanged("CIF")
           End Set
       End Property
       Private _CIF As String
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property CodigoPersonal() As String
           Get
               Return Me._CodigoPersonal
           End Get
           Set
               Me.ReportPropertyChanging("CodigoPersonal")
               Me._CodigoPersonal = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoPersonal")
               Me.ReportPropertyChanged("CodigoPersonal")
           End Set
       End Property
       Private _CodigoPersonal As String
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property Nombre() As String
           Get
               Return Me._Nombre
           End Get
           Set
               Me.ReportPropertyChanging("Nombre")
               Me._Nombre = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Nombre")
               Me.ReportPropertyChanged("Nombre")
           End Set
       End Property
       Private _Nombre As String
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property Apellidos() As String
           Get
               Return Me._Apellidos
           End Get
           Set
               Me.ReportPropertyChanging("Apellidos")
               Me._Apellidos = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Apellidos")
               Me.ReportPropertyChanged("Apellidos")
           End Set
       End Property
       Private _Apellidos As String
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property Tipo() As String
           Get
               Return Me._Tipo
           End Get
           Set
               Me.ReportPropertyChanging("Tipo")
               Me._Tipo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Tipo")
               Me.ReportPropertyChanged("Tipo")
           End Set
       End Property
       Private _Tipo As String
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property Titulo() As String
           Get
               Return Me._Titulo
           End Get
           Set
               Me.ReportPropertyChanging("Titulo")
               Me._Titulo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Titulo")
               Me.ReportPropertyChanged("Titulo")
           End Set
       End Property
       Private _Titulo As String
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property TipoContenido() As String
           Get
               Return Me._TipoContenido
           End Get
           Set
               Me.ReportPropertyChanging("TipoContenido")
               Me._TipoContenido = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "TipoContenido")
               Me.ReportPropertyChanged("TipoContenido")
           End Set
       End Property
       Private _TipoContenido As String
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property CERT_ID() As String
           Get
               Return Me._CERT_ID
           End Get
           Set
               Me.ReportPropertyChanging("CERT_ID")
               Me._CERT_ID = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CERT_ID")
               Me.ReportPropertyChanged("CERT_ID")
           End Set
       End Property
       Private _CERT_ID As String
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property CERT_ID_Relacionado() As String
           Get
               Return Me._CERT_ID_Relacionado
           End Get
           Set
               Me.ReportPropertyChanging("CERT_ID_Relacionado")
               Me._CERT_ID_Relacionado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CERT_ID_Relacionado")
               Me.ReportPropertyChanged("CERT_ID_Relacionado")
           End Set
       End Property
       Private _CERT_ID_Relacionado As String
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property FechaValidez() As Global.System.Nullable(Of Date)
           Get
               Return Me._FechaValidez
           End Get
           Set
               Me.ReportPropertyChanging("FechaValidez")
               Me._FechaValidez = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaValidez")
               Me.ReportPropertyChanged("FechaValidez")
           End Set
       End Property
       Private _FechaValidez As Global.System.Nullable(Of Date)
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property FechaCreacion() As Global.System.Nullable(Of Date)
           Get
               Return Me._FechaCreacion
           End Get
           Set
               Me.ReportPropertyChanging("FechaCreacion")
               Me._FechaCreacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCreacion")
               Me.ReportPropertyChanged("FechaCreacion")
           End Set
       End Property
       Private _FechaCreacion As Global.System.Nullable(Of Date)
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property FechaCaducidad() As Global.System.Nullable(Of Date)
           Get
               Return Me._FechaCaducidad
           End Get
           Set
               Me.ReportPropertyChanging("FechaCaducidad")
               Me._FechaCaducidad = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCaducidad")
               Me.ReportPropertyChanged("FechaCaducidad")
           End Set
       End Property
       Private _FechaCaducidad As Global.System.Nullable(Of Date)
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property FechaPeticionRevocacion() As Global.System.Nullable(Of Date)
           Get
               Return Me._FechaPeticionRevocacion
           End Get
           Set
               Me.ReportPropertyChanging("FechaPeticionRevocacion")
               Me._FechaPeticionRevocacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaPeticionRevocacion")
               Me.ReportPropertyChanged("FechaPeticionRevocacion")
           End Set
       End Property
       Private _FechaPeticionRevocacion As Global.System.Nullable(Of Date)
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property FechaRevocacion() As Global.System.Nullable(Of Date)
           Get
               Return Me._FechaRevocacion
           End Get
           Set
               Me.ReportPropertyChanging("FechaRevocacion")
               Me._FechaRevocacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaRevocacion")
               Me.ReportPropertyChanged("FechaRevocacion")
           End Set
       End Property
       Private _FechaRevocacion As Global.System.Nullable(Of Date)
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property CausaRevocacion() As String
           Get
               Return Me._CausaRevocacion
           End Get
           Set
               Me.ReportPropertyChanging("CausaRevocacion")
               Me._CausaRevocacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CausaRevocacion")
               Me.ReportPropertyChanged("CausaRevocacion")
           End Set
       End Property
       Private _CausaRevocacion As String
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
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
   
       ''' <summary>
       ''' No Metadata Documentation available.
       ''' </summary>
       <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
        Global.System.Runtime.Serialization.DataMemberAttribute()>  _
       Public Property ContenedorClaves() As Byte()
           Get
               Return Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.GetValidValue(Me._ContenedorClaves)
           End Get
           Set
               Me.ReportPropertyChanging("ContenedorClaves")
               Me._ContenedorClaves = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "ContenedorClaves")
               Me.ReportPropertyChanged("ContenedorClaves")
           End Set
       End Property
       Private _ContenedorClaves As Byte()

   #End Region

   End Class
   

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports tsl5
Imports tsl5.Extensiones

<System.Serializable(), _
System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="informescontables"), _
System.Runtime.Serialization.DataContractAttribute(IsReference:=true)> _
Partial Public Class informescontables
  Inherits EntityObject
  
  Private _idInforme As Integer
  Private _Descripcion As String
  Private _idFichero As Nullable(Of Integer)
  Private _Codigo As String
  
Public Shared Function Createinformescontables(ByVal idInforme As Integer, ByVal descripcion As String, ByVal codigo As String) As informescontables
      Dim informescontables As New informescontables()
      informescontables.idInforme = idInforme
      informescontables.Descripcion = descripcion
      informescontables.Codigo = codigo
      Return informescontables
  End Function

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
DataMemberAttribute()>  _
Public Property idInforme() As Integer
      Get
          Return Me._idInforme
      End Get
      Set
          If (Me._idInforme <> value) Then
              Me.ReportPropertyChanging("idInforme")
              Me._idInforme = StructuralObject.SetValidValue(value, "idInforme")
              Me.ReportPropertyChanged("idInforme")
          End If
      End Set
End Property  

  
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

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property idFichero() As Nullable(Of Integer)
      Get
          Return Me._idFichero
      End Get
      Set
          Me.ReportPropertyChanging("idFichero")
          Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
          Me.ReportPropertyChanged("idFichero")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
DataMemberAttribute()>  _
Public Property Codigo() As String
      Get
          Return Me._Codigo
      End Get
      Set
          Me.ReportPropertyChanging("Codigo")
          Me._Codigo = StructuralObject.SetValidValue(value, false, "Codigo")
          Me.ReportPropertyChanged("Codigo")
      End Set
End Property  

  
<XmlIgnoreAttribute(),  _
SoapIgnoreAttribute(),  _
DataMemberAttribute(),  _
EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_celdasinformescontables_informescontables", "celdasinformescontables")>  _
Public Property celdasinformescontables() As EntityCollection(Of celdasinformescontables)
      Get
          Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of celdasinformescontables)("BRISATRAModel.FK_celdasinformescontables_informescontables", "celdasinformescontables")
      End Get
      Set
          If (Not (value) Is Nothing) Then
              CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of celdasinformescontables)("BRISATRAModel.FK_celdasinformescontables_informescontables", "celdasinformescontables", value)
          End If
      End Set
End Property  

  
<XmlIgnoreAttribute(),  _
SoapIgnoreAttribute(),  _
DataMemberAttribute(),  _
EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_informescontables_Ficheros", "Ficheros")>  _
Public Property Ficheros() As Ficheros
      Get
                  Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_informescontables_Ficheros", "Ficheros").Value
      End Get
      Set
                  CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_informescontables_Ficheros", "Ficheros").Value = value
      End Set
End Property  
  
<BrowsableAttribute(false),  _
DataMemberAttribute()>  _
Public Property FicherosReference() As EntityReference(Of Ficheros)
      Get
                  Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_informescontables_Ficheros", "Ficheros")
      End Get
      Set
          If (Not (value) Is Nothing) Then
              CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_informescontables_Ficheros", "Ficheros", value)
          End If
      End Set
End Property
End Class


<System.Serializable(), _
System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="inscripcionesperitosyforenses"), _
System.Runtime.Serialization.DataContractAttribute(IsReference:=true)> _
Partial Public Class inscripcionesperitosyforenses
  Inherits EntityObject
  
  Private _idInscripcion As Integer
  Private _Tipo As Integer
  Private _InicioPlazoInscripcion As Date
  Private _FechaCreacion As Date
  Private _FinPlazoInscripcion As Date
  Private _FechaEnvioListado As Nullable(Of Date)
  Private _Observaciones As String
  Private _Ejercicio As String
  
Public Shared Function Createinscripcionesperitosyforenses(ByVal idInscripcion As Integer, ByVal tipo As Integer, ByVal inicioPlazoInscripcion As Date, ByVal fechaCreacion As Date, ByVal finPlazoInscripcion As Date) As inscripcionesperitosyforenses
      Dim inscripcionesperitosyforenses As New inscripcionesperitosyforenses()
      inscripcionesperitosyforenses.idInscripcion = idInscripcion
      inscripcionesperitosyforenses.Tipo = tipo
      inscripcionesperitosyforenses.InicioPlazoInscripcion = inicioPlazoInscripcion
      inscripcionesperitosyforenses.FechaCreacion = fechaCreacion
      inscripcionesperitosyforenses.FinPlazoInscripcion = finPlazoInscripcion
      Return inscripcionesperitosyforenses
  End Function

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
DataMemberAttribute()>  _
Public Property idInscripcion() As Integer
      Get
          Return Me._idInscripcion
      End Get
      Set
          If (Me._idInscripcion <> value) Then
              Me.ReportPropertyChanging("idInscripcion")
              Me._idInscripcion = StructuralObject.SetValidValue(value, "idInscripcion")
              Me.ReportPropertyChanged("idInscripcion")
          End If
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
DataMemberAttribute()>  _
Public Property Tipo() As Integer
      Get
          Return Me._Tipo
      End Get
      Set
          Me.ReportPropertyChanging("Tipo")
          Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
          Me.ReportPropertyChanged("Tipo")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
DataMemberAttribute()>  _
Public Property InicioPlazoInscripcion() As Date
      Get
          Return Me._InicioPlazoInscripcion
      End Get
      Set
          Me.ReportPropertyChanging("InicioPlazoInscripcion")
          Me._InicioPlazoInscripcion = StructuralObject.SetValidValue(value, "InicioPlazoInscripcion")
          Me.ReportPropertyChanged("InicioPlazoInscripcion")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
DataMemberAttribute()>  _
Public Property FechaCreacion() As Date
      Get
          Return Me._FechaCreacion
      End Get
      Set
          Me.ReportPropertyChanging("FechaCreacion")
          Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
          Me.ReportPropertyChanged("FechaCreacion")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
DataMemberAttribute()>  _
Public Property FinPlazoInscripcion() As Date
      Get
          Return Me._FinPlazoInscripcion
      End Get
      Set
          Me.ReportPropertyChanging("FinPlazoInscripcion")
          Me._FinPlazoInscripcion = StructuralObject.SetValidValue(value, "FinPlazoInscripcion")
          Me.ReportPropertyChanged("FinPlazoInscripcion")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property FechaEnvioListado() As Nullable(Of Date)
      Get
          Return Me._FechaEnvioListado
      End Get
      Set
          Me.ReportPropertyChanging("FechaEnvioListado")
          Me._FechaEnvioListado = StructuralObject.SetValidValue(value, "FechaEnvioListado")
          Me.ReportPropertyChanged("FechaEnvioListado")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property Observaciones() As String
      Get
          Return Me._Observaciones
      End Get
      Set
          Me.ReportPropertyChanging("Observaciones")
          Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
          Me.ReportPropertyChanged("Observaciones")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property Ejercicio() As String
      Get
          Return Me._Ejercicio
      End Get
      Set
          Me.ReportPropertyChanging("Ejercicio")
          Me._Ejercicio = StructuralObject.SetValidValue(value, true, "Ejercicio")
          Me.ReportPropertyChanged("Ejercicio")
      End Set
End Property  

  
<XmlIgnoreAttribute(),  _
SoapIgnoreAttribute(),  _
DataMemberAttribute(),  _
EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_datosperitos_inscripcionesperitosyforenses", "datosperitos")>  _
Public Property datosperitos() As EntityCollection(Of datosperitos)
      Get
          Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of datosperitos)("BRISATRAModel.FK_datosperitos_inscripcionesperitosyforenses", "datosperitos")
      End Get
      Set
          If (Not (value) Is Nothing) Then
              CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of datosperitos)("BRISATRAModel.FK_datosperitos_inscripcionesperitosyforenses", "datosperitos", value)
          End If
      End Set
End Property  
End Class

  Partial Public Class inscripcionesperitosyforenses
      Public Enum TipoPeritoEnum As Integer
          PERITOS_JUDICIALES = 0
          PERITOS_TASADORES = 1
          PERITOS_TERCEROS = 2
      End Enum

      Public ReadOnly Property DescripcionTipo As String
          Get
              Return CType(Me.Tipo, TipoPeritoEnum).ToString().Replace("_", " ").PrimeraLetraFraseMayusculas
          End Get
      End Property
      Public Shared Function ListaTiposPerito() As List(Of DescripcionValor)
          Return DescripcionValor.EnumADescripcionValor(GetType(TipoPeritoEnum), Nothing)
      End Function
  End Class

  
<System.Serializable(), _
System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="InventarioArchivo"), _
System.Runtime.Serialization.DataContractAttribute(IsReference:=true)> _
Partial Public Class InventarioArchivo
  Inherits EntityObject
  
  Private _idInventarioArchivo As Integer
  Private _FechaSalidaDeDocumentos As Nullable(Of Date)
  Private _idArcus As Nullable(Of Integer)
  Private _NCLI As String
  Private _NumeroExpediente As String
  Private _FechaVisado As Nullable(Of Date)
  Private _TipoCalle As String
  Private _NombreCalle As String
  Private _NumeroCalle As String
  Private _Poblacion As String
  Private _NombreProyecto As String
  Private _NombreArquitecto1 As String
  Private _ApellidosArquitecto1 As String
  Private _NombreArquitecto2 As String
  Private _ApellidosArquitecto2 As String
  Private _NombreArquitecto3 As String
  Private _ApellidosArquitecto3 As String
  Private _NombreArquitecto4 As String
  Private _ApellidosArquitecto4 As String
  Private _NombreArquitecto5 As String
  Private _ApellidosArquitecto5 As String
  Private _NombreArquitecto6 As String
  Private _ApellidosArquitecto6 As String
  
Public Shared Function CreateInventarioArchivo(ByVal idInventarioArchivo As Integer) As InventarioArchivo
      Dim nuevoInventario As New InventarioArchivo()
      nuevoInventario.idInventarioArchivo = idInventarioArchivo
      Return nuevoInventario
  End Function

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
DataMemberAttribute()>  _
Public Property idInventarioArchivo() As Integer
      Get
          Return Me._idInventarioArchivo
      End Get
      Set
          If (Me._idInventarioArchivo <> value) Then
              Me.ReportPropertyChanging("idInventarioArchivo")
              Me._idInventarioArchivo = StructuralObject.SetValidValue(value, "idInventarioArchivo")
              Me.ReportPropertyChanged("idInventarioArchivo")
          End If
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property FechaSalidaDeDocumentos() As Nullable(Of Date)
      Get
          Return Me._FechaSalidaDeDocumentos
      End Get
      Set
          Me.ReportPropertyChanging("FechaSalidaDeDocumentos")
          Me._FechaSalidaDeDocumentos = StructuralObject.SetValidValue(value, "FechaSalidaDeDocumentos")
          Me.ReportPropertyChanged("FechaSalidaDeDocumentos")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property idArcus() As Nullable(Of Integer)
      Get
          Return Me._idArcus
      End Get
      Set
          Me.ReportPropertyChanging("idArcus")
          Me._idArcus = StructuralObject.SetValidValue(value, "idArcus")
          Me.ReportPropertyChanged("idArcus")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property NCLI() As String
      Get
          Return Me._NCLI
      End Get
      Set
          Me.ReportPropertyChanging("NCLI")
          Me._NCLI = StructuralObject.SetValidValue(value, true, "NCLI")
          Me.ReportPropertyChanged("NCLI")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property NumeroExpediente() As String
      Get
          Return Me._NumeroExpediente
      End Get
      Set
          Me.ReportPropertyChanging("NumeroExpediente")
          Me._NumeroExpediente = StructuralObject.SetValidValue(value, true, "NumeroExpediente")
          Me.ReportPropertyChanged("NumeroExpediente")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property FechaVisado() As Nullable(Of Date)
      Get
          Return Me._FechaVisado
      End Get
      Set
          Me.ReportPropertyChanging("FechaVisado")
          Me._FechaVisado = StructuralObject.SetValidValue(value, "FechaVisado")
          Me.ReportPropertyChanged("FechaVisado")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property TipoCalle() As String
      Get
          Return Me._TipoCalle
      End Get
      Set
          Me.ReportPropertyChanging("TipoCalle")
          Me._TipoCalle = StructuralObject.SetValidValue(value, true, "TipoCalle")
          Me.ReportPropertyChanged("TipoCalle")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property NombreCalle() As String
      Get
          Return Me._NombreCalle
      End Get
      Set
          Me.ReportPropertyChanging("NombreCalle")
          Me._NombreCalle = StructuralObject.SetValidValue(value, true, "NombreCalle")
          Me.ReportPropertyChanged("NombreCalle")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property NumeroCalle() As String
      Get
          Return Me._NumeroCalle
      End Get
      Set
          Me.ReportPropertyChanging("NumeroCalle")
          Me._NumeroCalle = StructuralObject.SetValidValue(value, true, "NumeroCalle")
          Me.ReportPropertyChanged("NumeroCalle")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property Poblacion() As String
      Get
          Return Me._Poblacion
      End Get
      Set
          Me.ReportPropertyChanging("Poblacion")
          Me._Poblacion = StructuralObject.SetValidValue(value, true, "Poblacion")
          Me.ReportPropertyChanged("Poblacion")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property NombreProyecto() As String
      Get
          Return Me._NombreProyecto
      End Get
      Set
          Me.ReportPropertyChanging("NombreProyecto")
          Me._NombreProyecto = StructuralObject.SetValidValue(value, true, "NombreProyecto")
          Me.ReportPropertyChanged("NombreProyecto")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property NombreArquitecto1() As String
      Get
          Return Me._NombreArquitecto1
      End Get
      Set
          Me.ReportPropertyChanging("NombreArquitecto1")
          Me._NombreArquitecto1 = StructuralObject.SetValidValue(value, true, "NombreArquitecto1")
          Me.ReportPropertyChanged("NombreArquitecto1")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property ApellidosArquitecto1() As String
      Get
          Return Me._ApellidosArquitecto1
      End Get
      Set
          Me.ReportPropertyChanging("ApellidosArquitecto1")
          Me._ApellidosArquitecto1 = StructuralObject.SetValidValue(value, true, "ApellidosArquitecto1")
          Me.ReportPropertyChanged("ApellidosArquitecto1")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property NombreArquitecto2() As String
      Get
          Return Me._NombreArquitecto2
      End Get
      Set
          Me.ReportPropertyChanging("NombreArquitecto2")
          Me._NombreArquitecto2 = StructuralObject.SetValidValue(value, true, "NombreArquitecto2")
          Me.ReportPropertyChanged("NombreArquitecto2")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property ApellidosArquitecto2() As String
      Get
          Return Me._ApellidosArquitecto2
      End Get
      Set
          Me.ReportPropertyChanging("ApellidosArquitecto2")
          Me._ApellidosArquitecto2 = StructuralObject.SetValidValue(value, true, "ApellidosArquitecto2")
          Me.ReportPropertyChanged("ApellidosArquitecto2")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property NombreArquitecto3() As String
      Get
          Return Me._NombreArquitecto3
      End Get
      Set
          Me.ReportPropertyChanging("NombreArquitecto3")
          Me._NombreArquitecto3 = StructuralObject.SetValidValue(value, true, "NombreArquitecto3")
          Me.ReportPropertyChanged("NombreArquitecto3")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property ApellidosArquitecto3() As String
      Get
          Return Me._ApellidosArquitecto3
      End Get
      Set
          Me.ReportPropertyChanging("ApellidosArquitecto3")
          Me._ApellidosArquitecto3 = StructuralObject.SetValidValue(value, true, "ApellidosArquitecto3")
          Me.ReportPropertyChanged("ApellidosArquitecto3")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property NombreArquitecto4() As String
      Get
          Return Me._NombreArquitecto4
      End Get
      Set
          Me.ReportPropertyChanging("NombreArquitecto4")
          Me._NombreArquitecto4 = StructuralObject.SetValidValue(value, true, "NombreArquitecto4")
          Me.ReportPropertyChanged("NombreArquitecto4")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property ApellidosArquitecto4() As String
      Get
          Return Me._ApellidosArquitecto4
      End Get
      Set
          Me.ReportPropertyChanging("ApellidosArquitecto4")
          Me._ApellidosArquitecto4 = StructuralObject.SetValidValue(value, true, "ApellidosArquitecto4")
          Me.ReportPropertyChanged("ApellidosArquitecto4")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property NombreArquitecto5() As String
      Get
          Return Me._NombreArquitecto5
      End Get
      Set
          Me.ReportPropertyChanging("NombreArquitecto5")
          Me._NombreArquitecto5 = StructuralObject.SetValidValue(value, true, "NombreArquitecto5")
          Me.ReportPropertyChanged("NombreArquitecto5")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property ApellidosArquitecto5() As String
      Get
          Return Me._ApellidosArquitecto5
      End Get
      Set
          Me.ReportPropertyChanging("ApellidosArquitecto5")
          Me._ApellidosArquitecto5 = StructuralObject.SetValidValue(value, true, "ApellidosArquitecto5")
          Me.ReportPropertyChanged("ApellidosArquitecto5")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property NombreArquitecto6() As String
      Get
          Return Me._NombreArquitecto6
      End Get
      Set
          Me.ReportPropertyChanging("NombreArquitecto6")
          Me._NombreArquitecto6 = StructuralObject.SetValidValue(value, true, "NombreArquitecto6")
          Me.ReportPropertyChanged("NombreArquitecto6")
      End Set
End Property  

  
<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
DataMemberAttribute()>  _
Public Property ApellidosArquitecto6() As String
      Get
          Return Me._ApellidosArquitecto6
      End Get
      Set
          Me.ReportPropertyChanging("ApellidosArquitecto6")
          Me._ApellidosArquitecto6 = StructuralObject.SetValidValue(value, true, "ApellidosArquitecto6")
          Me.ReportPropertyChanged("ApellidosArquitecto6")
      End Set
End Property  

End Class

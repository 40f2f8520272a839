Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


'''<summary>
'''No hay ninguna documentación disponible en metadatos.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="ArqInter")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Partial Public Class ArqInter
	Inherits EntityObject
	
	Private _idArqInter As Integer
	Private _idDocumento As Integer
	Private _idColegiado As Integer
	Private _PorcentajeIntervencion As String
	Private _idTipoIntervencion As Nullable(Of Integer)
	Private _idSociedad As Nullable(Of Integer)
	Private _PorcentajePBASICO As Double
	Private _PorcentajePEJECUCION As Double
	Private _PorcentajeDIREOBRA As Double
	Private _PorcentajeDIREEJEC As Double
	Private _PorcentajeESSEBSS As Double
	Private _PorcentajeCOOSS As Double
	Private _PorcentajePROYECTO As Double
	Private _PorcentajeFUNICA As Double
	Private _TipoIntervencionHP As String
	Private _idSdad As Nullable(Of Integer)
	
	'''<summary>
	'''Crear un nuevo objeto ArqInter.
	'''</summary>
	'''<param name="idArqInter">Valor inicial de la propiedad idArqInter.</param>
	'''<param name="idDocumento">Valor inicial de la propiedad idDocumento.</param>
	'''<param name="idColegiado">Valor inicial de la propiedad idColegiado.</param>
	'''<param name="porcentajePBASICO">Valor inicial de la propiedad PorcentajePBASICO.</param>
	'''<param name="porcentajePEJECUCION">Valor inicial de la propiedad PorcentajePEJECUCION.</param>
	'''<param name="porcentajeDIREOBRA">Valor inicial de la propiedad PorcentajeDIREOBRA.</param>
	'''<param name="porcentajeDIREEJEC">Valor inicial de la propiedad PorcentajeDIREEJEC.</param>
	'''<param name="porcentajeESSEBSS">Valor inicial de la propiedad PorcentajeESSEBSS.</param>
	'''<param name="porcentajeCOOSS">Valor inicial de la propiedad PorcentajeCOOSS.</param>
	'''<param name="porcentajePROYECTO">Valor inicial de la propiedad PorcentajePROYECTO.</param>
	'''<param name="porcentajeFUNICA">Valor inicial de la propiedad PorcentajeFUNICA.</param>
	Public Shared Function CreateArqInter(ByVal idArqInter As Integer, ByVal idDocumento As Integer, ByVal idColegiado As Integer, ByVal porcentajePBASICO As Double, ByVal porcentajePEJECUCION As Double, ByVal porcentajeDIREOBRA As Double, ByVal porcentajeDIREEJEC As Double, ByVal porcentajeESSEBSS As Double, ByVal porcentajeCOOSS As Double, ByVal porcentajePROYECTO As Double, ByVal porcentajeFUNICA As Double) As ArqInter
		Dim arqInter As New ArqInter()
		arqInter.idArqInter = idArqInter
		arqInter.idDocumento = idDocumento
		arqInter.idColegiado = idColegiado
		arqInter.PorcentajePBASICO = porcentajePBASICO
		arqInter.PorcentajePEJECUCION = porcentajePEJECUCION
		arqInter.PorcentajeDIREOBRA = porcentajeDIREOBRA
		arqInter.PorcentajeDIREEJEC = porcentajeDIREEJEC
		arqInter.PorcentajeESSEBSS = porcentajeESSEBSS
		arqInter.PorcentajeCOOSS = porcentajeCOOSS
		arqInter.PorcentajePROYECTO = porcentajePROYECTO
		arqInter.PorcentajeFUNICA = porcentajeFUNICA
		Return arqInter
	End Function
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property idArqInter() As Integer
		Get
			Return Me._idArqInter
		End Get
		Set
			If (Me._idArqInter <> value) Then
				Me.ReportPropertyChanging("idArqInter")
				Me._idArqInter = StructuralObject.SetValidValue(value, "idArqInter")
				Me.ReportPropertyChanged("idArqInter")
			End If
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property idDocumento() As Integer
		Get
			Return Me._idDocumento
		End Get
		Set
			Me.ReportPropertyChanging("idDocumento")
			Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
			Me.ReportPropertyChanged("idDocumento")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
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
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
	<DataMemberAttribute()>  _
	Public Property PorcentajeIntervencion() As String
		Get
			Return Me._PorcentajeIntervencion
		End Get
		Set
			Me.ReportPropertyChanging("PorcentajeIntervencion")
			Me._PorcentajeIntervencion = StructuralObject.SetValidValue(value, true, "PorcentajeIntervencion")
			Me.ReportPropertyChanged("PorcentajeIntervencion")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
	<DataMemberAttribute()>  _
	Public Property idTipoIntervencion() As Nullable(Of Integer)
		Get
			Return Me._idTipoIntervencion
		End Get
		Set
			Me.ReportPropertyChanging("idTipoIntervencion")
			Me._idTipoIntervencion = StructuralObject.SetValidValue(value, "idTipoIntervencion")
			Me.ReportPropertyChanged("idTipoIntervencion")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
	<DataMemberAttribute()>  _
	Public Property idSociedad() As Nullable(Of Integer)
		Get
			Return Me._idSociedad
		End Get
		Set
			Me.ReportPropertyChanging("idSociedad")
			Me._idSociedad = StructuralObject.SetValidValue(value, "idSociedad")
			Me.ReportPropertyChanged("idSociedad")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property PorcentajePBASICO() As Double
		Get
			Return Me._PorcentajePBASICO
		End Get
		Set
			Me.ReportPropertyChanging("PorcentajePBASICO")
			Me._PorcentajePBASICO = StructuralObject.SetValidValue(value, "PorcentajePBASICO")
			Me.ReportPropertyChanged("PorcentajePBASICO")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property PorcentajePEJECUCION() As Double
		Get
			Return Me._PorcentajePEJECUCION
		End Get
		Set
			Me.ReportPropertyChanging("PorcentajePEJECUCION")
			Me._PorcentajePEJECUCION = StructuralObject.SetValidValue(value, "PorcentajePEJECUCION")
			Me.ReportPropertyChanged("PorcentajePEJECUCION")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property PorcentajeDIREOBRA() As Double
		Get
			Return Me._PorcentajeDIREOBRA
		End Get
		Set
			Me.ReportPropertyChanging("PorcentajeDIREOBRA")
			Me._PorcentajeDIREOBRA = StructuralObject.SetValidValue(value, "PorcentajeDIREOBRA")
			Me.ReportPropertyChanged("PorcentajeDIREOBRA")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property PorcentajeDIREEJEC() As Double
		Get
			Return Me._PorcentajeDIREEJEC
		End Get
		Set
			Me.ReportPropertyChanging("PorcentajeDIREEJEC")
			Me._PorcentajeDIREEJEC = StructuralObject.SetValidValue(value, "PorcentajeDIREEJEC")
			Me.ReportPropertyChanged("PorcentajeDIREEJEC")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property PorcentajeESSEBSS() As Double
		Get
			Return Me._PorcentajeESSEBSS
		End Get
		Set
			Me.ReportPropertyChanging("PorcentajeESSEBSS")
			Me._PorcentajeESSEBSS = StructuralObject.SetValidValue(value, "PorcentajeESSEBSS")
			Me.ReportPropertyChanged("PorcentajeESSEBSS")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property PorcentajeCOOSS() As Double
		Get
			Return Me._PorcentajeCOOSS
		End Get
		Set
			Me.ReportPropertyChanging("PorcentajeCOOSS")
			Me._PorcentajeCOOSS = StructuralObject.SetValidValue(value, "PorcentajeCOOSS")
			Me.ReportPropertyChanged("PorcentajeCOOSS")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property PorcentajePROYECTO() As Double
		Get
			Return Me._PorcentajePROYECTO
		End Get
		Set
			Me.ReportPropertyChanging("PorcentajePROYECTO")
			Me._PorcentajePROYECTO = StructuralObject.SetValidValue(value, "PorcentajePROYECTO")
			Me.ReportPropertyChanged("PorcentajePROYECTO")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property PorcentajeFUNICA() As Double
		Get
			Return Me._PorcentajeFUNICA
		End Get
		Set
			Me.ReportPropertyChanging("PorcentajeFUNICA")
			Me._PorcentajeFUNICA = StructuralObject.SetValidValue(value, "PorcentajeFUNICA")
			Me.ReportPropertyChanged("PorcentajeFUNICA")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
	<DataMemberAttribute()>  _
	Public Property TipoIntervencionHP() As String
		Get
			Return Me._TipoIntervencionHP
		End Get
		Set
			Me.ReportPropertyChanging("TipoIntervencionHP")
			Me._TipoIntervencionHP = StructuralObject.SetValidValue(value, true, "TipoIntervencionHP")
			Me.ReportPropertyChanged("TipoIntervencionHP")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
	<DataMemberAttribute()>  _
	Public Property idSdad() As Nullable(Of Integer)
		Get
			Return Me._idSdad
		End Get
		Set
			Me.ReportPropertyChanging("idSdad")
			Me._idSdad = StructuralObject.SetValidValue(value, "idSdad")
			Me.ReportPropertyChanged("idSdad")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "ArqInter_Colegiados", "Colegiados")>  _
	Public Property Colegiados() As Colegiados
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.ArqInter_Colegiados", "Colegiados").Value
		End Get
		Set
			CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.ArqInter_Colegiados", "Colegiados").Value = value
		End Set
	End Property
	
	<BrowsableAttribute(false),  _
	 DataMemberAttribute()>  _
	Public Property ColegiadosReference() As EntityReference(Of Colegiados)
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.ArqInter_Colegiados", "Colegiados")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.ArqInter_Colegiados", "Colegiados", value)
			End If
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "ArqInter_Documentos", "Documentos")>  _
	Public Property Documentos() As Documentos
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.ArqInter_Documentos", "Documentos").Value
		End Get
		Set
			CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.ArqInter_Documentos", "Documentos").Value = value
		End Set
	End Property
	
	<BrowsableAttribute(false),  _
	 DataMemberAttribute()>  _
	Public Property DocumentosReference() As EntityReference(Of Documentos)
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.ArqInter_Documentos", "Documentos")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.ArqInter_Documentos", "Documentos", value)
			End If
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "ArqInter_Entidades", "Entidades")>  _
	Public Property Entidades() As Entidades
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.ArqInter_Entidades", "Entidades").Value
		End Get
		Set
			CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.ArqInter_Entidades", "Entidades").Value = value
		End Set
	End Property
	
	<BrowsableAttribute(false),  _
	 DataMemberAttribute()>  _
	Public Property EntidadesReference() As EntityReference(Of Entidades)
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.ArqInter_Entidades", "Entidades")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Entidades)("BRISATRAModel.ArqInter_Entidades", "Entidades", value)
			End If
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "ArqInter_TipoIntervencion", "Enumeraciones")>  _
	Public Property Enumeraciones() As Enumeraciones
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.ArqInter_TipoIntervencion", "Enumeraciones").Value
		End Get
		Set
			CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.ArqInter_TipoIntervencion", "Enumeraciones").Value = value
		End Set
	End Property
	
	<BrowsableAttribute(false),  _
	 DataMemberAttribute()>  _
	Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.ArqInter_TipoIntervencion", "Enumeraciones")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.ArqInter_TipoIntervencion", "Enumeraciones", value)
			End If
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_ArqInter_Sociedades", "Sociedades")>  _
	Public Property Sociedades() As Sociedades
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_ArqInter_Sociedades", "Sociedades").Value
		End Get
		Set
			CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_ArqInter_Sociedades", "Sociedades").Value = value
		End Set
	End Property
	
	<BrowsableAttribute(false),  _
	 DataMemberAttribute()>  _
	Public Property SociedadesReference() As EntityReference(Of Sociedades)
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_ArqInter_Sociedades", "Sociedades")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Sociedades)("BRISATRAModel.FK_ArqInter_Sociedades", "Sociedades", value)
			End If
		End Set
	End Property
	
End Class

'''<summary>
'''No hay ninguna documentación disponible en metadatos.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="asambleas")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Partial Public Class asambleas
	Inherits EntityObject
	
	Private _idAsamblea As Integer
	Private _Descripcion As String
	Private _FechaReferencia As Date
	Private _FechaAsamblea As Date
	Private _Tipo As Integer
	Private _HashPlantilla As String
	
	'''<summary>
	'''Crear un nuevo objeto asambleas.
	'''</summary>
	'''<param name="idAsamblea">Valor inicial de la propiedad idAsamblea.</param>
	'''<param name="descripcion">Valor inicial de la propiedad Descripcion.</param>
	'''<param name="fechaReferencia">Valor inicial de la propiedad FechaReferencia.</param>
	'''<param name="fechaAsamblea">Valor inicial de la propiedad FechaAsamblea.</param>
	'''<param name="tipo">Valor inicial de la propiedad Tipo.</param>
	Public Shared Function Createasambleas(ByVal idAsamblea As Integer, ByVal descripcion As String, ByVal fechaReferencia As Date, ByVal fechaAsamblea As Date, ByVal tipo As Integer) As asambleas
		Dim asambleas As New asambleas()
		asambleas.idAsamblea = idAsamblea
		asambleas.Descripcion = descripcion
		asambleas.FechaReferencia = fechaReferencia
		asambleas.FechaAsamblea = fechaAsamblea
		asambleas.Tipo = tipo
		Return asambleas
	End Function
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property idAsamblea() As Integer
		Get
			Return Me._idAsamblea
		End Get
		Set
			If (Me._idAsamblea <> value) Then
				Me.ReportPropertyChanging("idAsamblea")
				Me._idAsamblea = StructuralObject.SetValidValue(value, "idAsamblea")
				Me.ReportPropertyChanged("idAsamblea")
			End If
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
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
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property FechaReferencia() As Date
		Get
			Return Me._FechaReferencia
		End Get
		Set
			Me.ReportPropertyChanging("FechaReferencia")
			Me._FechaReferencia = StructuralObject.SetValidValue(value, "FechaReferencia")
			Me.ReportPropertyChanged("FechaReferencia")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
	Public Property FechaAsamblea() As Date
		Get
			Return Me._FechaAsamblea
		End Get
		Set
			Me.ReportPropertyChanging("FechaAsamblea")
			Me._FechaAsamblea = StructuralObject.SetValidValue(value, "FechaAsamblea")
			Me.ReportPropertyChanged("FechaAsamblea")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
	<DataMemberAttribute()>  _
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
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
	<DataMemberAttribute()>  _
	Public Property HashPlantilla() As String
		Get
			Return Me._HashPlantilla
		End Get
		Set
			Me.ReportPropertyChanging("HashPlantilla")
			Me._HashPlantilla = StructuralObject.SetValidValue(value, true, "HashPlantilla")
			Me.ReportPropertyChanged("HashPlantilla")
		End Set
	End Property
	
	'''<summary>
	'''No hay ninguna documentación disponible en metadatos.
	'''</summary>
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_delegacionesvotos_asambleas", "delegacionesvotos")>  _
	Public Property delegacionesvotos() As EntityCollection(Of delegacionesvotos)
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of delegacionesvotos)("BRISATRAModel.FK_delegacionesvotos_asambleas", "delegacionesvotos")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of delegacionesvotos)("BRISATRAModel.FK_delegacionesvotos_asambleas", "delegacionesvotos", value)
			End If
		End Set
	End Property
	
End Class

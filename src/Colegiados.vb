' Maps one row of the BRISATRAModel entity Colegiados onto an Entity Framework EntityObject,
' keeping each column in a private field behind a property that the ObjectContext change tracker
' watches. Data comes in two ways: through CreateColegiados, which builds a detached instance and
' fills the non-nullable columns via the property setters, or through the setters themselves when
' a context materialises a row or a caller edits one. Every shown setter runs the same sequence:
' ReportPropertyChanging with the property's name, then StructuralObject.SetValidValue to enforce
' nullability, then the field write, then ReportPropertyChanged. That order lets the tracker
' capture the old value before it is overwritten. The key idColegiado is the only property that
' skips the sequence when the value is unchanged, and the Serializable and
' DataContract(IsReference) attributes let instances travel through binary and data-contract
' serialization with shared references preserved.
<Global.System.Serializable()>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Colegiados")>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Partial Public Class Colegiados
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
	#Region "Constructor de objetos"
	''' <summary>
	''' Crear un nuevo objeto Colegiados.
	''' </summary>
	''' <param name="idColegiado">Valor inicial de la propiedad 'idColegiado'.</param>
	''' <param name="nIF">Valor inicial de la propiedad 'NIF'.</param>
	''' <param name="numeroColegiado">Valor inicial de la propiedad 'NumeroColegiado'.</param>
	''' <param name="sexo">Valor inicial de la propiedad 'Sexo'.</param>
	''' <param name="esFuncionario">Valor inicial de la propiedad 'EsFuncionario'.</param>
	''' <param name="esExtranjero">Valor inicial de la propiedad 'EsExtranjero'.</param>
	''' <param name="debitoCuotas">Valor inicial de la propiedad 'DebitoCuotas'.</param>
	''' <param name="subvencion">Valor inicial de la propiedad 'Subvencion'.</param>
	''' <param name="retencionJudicial">Valor inicial de la propiedad 'RetencionJudicial'.</param>
	''' <param name="residenteExtranjero">Valor inicial de la propiedad 'ResidenteExtranjero'.</param>
	''' <param name="numeroIntentosFallidos">Valor inicial de la propiedad 'NumeroIntentosFallidos'.</param>
	''' <param name="razonSocial">Valor inicial de la propiedad 'RazonSocial'.</param>
	Public Shared Function CreateColegiados(idColegiado As Integer, nIF As String, numeroColegiado As String, sexo As Integer, esFuncionario As Boolean, esExtranjero As Boolean, debitoCuotas As Double, subvencion As Double, retencionJudicial As Double, residenteExtranjero As Boolean, numeroIntentosFallidos As Integer, razonSocial As String) As Colegiados
		' New gives an instance whose tracker is the detached one, so the assignments below only
		' run validation and nothing is recorded as modified. The caller must add the returned
		' object to a context before it can be saved.
		Dim colegiado As New Colegiados
		' The key is set first through its guarded setter. A new instance already holds 0, so
		' passing idColegiado = 0 makes the guard skip everything and the field stays 0; passing
		' 15 runs the full Changing, validate, write, Changed sequence and stores 15.
		colegiado.idColegiado = idColegiado
		' NIF is mapped as non-nullable, so SetValidValue throws a ConstraintException when nIF is
		' Nothing. In that case the factory never reaches Return and no object escapes. An empty
		' string passes the check.
		colegiado.NIF = nIF
		' Same non-nullable rule as NIF: a Nothing numeroColegiado aborts the factory with a
		' ConstraintException before any later parameter is applied.
		colegiado.NumeroColegiado = numeroColegiado
		' Sexo is a plain Integer parameter, so any value, including 0 or a negative one, is
		' passed through unchanged.
		colegiado.Sexo = sexo
		' The two Boolean flags cannot be Nothing, so their setters have no null case to reject.
		' False is stored just like True.
		colegiado.EsFuncionario = esFuncionario
		colegiado.EsExtranjero = esExtranjero
		' DebitoCuotas, Subvencion and RetencionJudicial are non-nullable Double, so the caller
		' must always supply a number. There is no way to leave one unknown; 0.0 is the only
		' neutral choice.
		colegiado.DebitoCuotas = debitoCuotas
		colegiado.Subvencion = subvencion
		colegiado.RetencionJudicial = retencionJudicial
		' ResidenteExtranjero is a separate Boolean from EsExtranjero; both are set independently
		' and nothing here keeps them consistent.
		colegiado.ResidenteExtranjero = residenteExtranjero
		' NumeroIntentosFallidos is a non-nullable Integer, unlike the nullable IntentosConexion
		' field. A new object therefore always starts with a concrete count, such as 0.
		colegiado.NumeroIntentosFallidos = numeroIntentosFallidos
		' RazonSocial is the last required value and the only string parameter after NIF and
		' NumeroColegiado.
		colegiado.RazonSocial = razonSocial
		' Any column without a parameter keeps its field default. Strings and Nullable fields stay
		' Nothing (for example Apellidos, FechaBaja and ContadorTrabajos), and no address block is
		' filled.
		Return colegiado
	End Function
	#End Region
	#Region "Propiedades primitivas"
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property idColegiado() As Integer
		Get
			' The getter returns the field directly, with no lazy load and no notification.
			Return Me._idColegiado
		End Get
		Set
			' The key is the only property guarded by an equality test. Assigning the current
			' value, for example 42 over 42, raises no notifications and leaves the tracker
			' untouched; only a different value enters the block.
			If (Me._idColegiado <> Value) Then
				' Changing is reported before the field changes so the tracker can record the
				' original key value first.
				Me.ReportPropertyChanging("idColegiado")
				' For a non-nullable Integer, SetValidValue returns the value as given; it exists
				' here for uniformity with the nullable overloads, and there is no range check.
				Me._idColegiado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idColegiado")
				' Changed is reported only after the new value is in the field, closing the pair
				' opened by ReportPropertyChanging. The name string must match the mapped property
				' exactly.
				Me.ReportPropertyChanged("idColegiado")
			End If
		End Set
	End Property
	''' <summary>
	''' Starts at 0 for any instance built with New, until CreateColegiados or the context assigns
	''' the real key.
	''' </summary>
	Private _idColegiado As Integer
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property NIF() As String
		Get
			' No trimming or formatting happens on read; callers see exactly what the setter
			' stored.
			Return Me._NIF
		End Get
		Set
			' Unlike the key, there is no equality guard, so assigning the same NIF again still
			' raises both notifications.
			Me.ReportPropertyChanging("NIF")
			' The false argument marks NIF as non-nullable: a Nothing value throws a
			' ConstraintException after ReportPropertyChanging has already run but before the
			' field is changed, so the old NIF remains in place.
			Me._NIF = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "NIF")
			' The string "NIF" must stay identical to the property name mapped in the model;
			' renaming one without the other breaks change reporting.
			Me.ReportPropertyChanged("NIF")
		End Set
	End Property
	''' <summary>
	''' Nothing on a freshly constructed instance, even though the column is non-nullable; only the
	''' setter enforces the rule, not the field.
	''' </summary>
	Private _NIF As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property NumeroColegiado() As String
		Get
			Return Me._NumeroColegiado
		End Get
		Set
			Me.ReportPropertyChanging("NumeroColegiado")
			' Same non-nullable rule as NIF. Nothing is rejected with a ConstraintException, while
			' any non-null string, including an empty one, is stored as is.
			Me._NumeroColegiado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "NumeroColegiado")
			Me.ReportPropertyChanged("NumeroColegiado")
		End Set
	End Property
	Private _NumeroColegiado As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Apellidos() As String
		Get
			Return Me._Apellidos
		End Get
		Set
			Me.ReportPropertyChanging("Apellidos")
			' The true argument allows Nothing, so clearing Apellidos stores Nothing rather than
			' throwing. The same holds for every string property below that passes true.
			Me._Apellidos = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Apellidos")
			Me.ReportPropertyChanged("Apellidos")
		End Set
	End Property
	Private _Apellidos As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Nombre() As String
		Get
			Return Me._Nombre
		End Get
		Set
			Me.ReportPropertyChanging("Nombre")
			' Nombre and Apellidos are stored separately; neither setter combines or checks them
			' against the other.
			Me._Nombre = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Nombre")
			Me.ReportPropertyChanged("Nombre")
		End Set
	End Property
	Private _Nombre As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property idColegioResidencia() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idColegioResidencia
		End Get
		Set
			Me.ReportPropertyChanging("idColegioResidencia")
			' A Nullable(Of Integer) passes through SetValidValue unchanged, so Nothing means no
			' value recorded, which is distinct from 0.
			Me._idColegioResidencia = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idColegioResidencia")
			Me.ReportPropertyChanged("idColegioResidencia")
		End Set
	End Property
	Private _idColegioResidencia As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property SHA1Passwd() As String
		Get
			Return Me._SHA1Passwd
		End Get
		Set
			Me.ReportPropertyChanging("SHA1Passwd")
			' The setter stores the string as given; it computes nothing from it and imposes no
			' length or format.
			Me._SHA1Passwd = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "SHA1Passwd")
			Me.ReportPropertyChanged("SHA1Passwd")
		End Set
	End Property
	Private _SHA1Passwd As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property [Alias]() As String
		Get
			' The property is declared as [Alias] because Alias is a Visual Basic keyword, while
			' the notification names below use the plain text "Alias".
			Return Me._Alias
		End Get
		Set
			Me.ReportPropertyChanging("Alias")
			' Nullable like the other text columns, so Nothing is accepted and stored.
			Me._Alias = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Alias")
			Me.ReportPropertyChanged("Alias")
		End Set
	End Property
	Private _Alias As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property NumeroInstalacion() As String
		Get
			Return Me._NumeroInstalacion
		End Get
		Set
			Me.ReportPropertyChanging("NumeroInstalacion")
			' Kept as a string, so any leading zeros in the value survive unchanged.
			Me._NumeroInstalacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NumeroInstalacion")
			Me.ReportPropertyChanged("NumeroInstalacion")
		End Set
	End Property
	Private _NumeroInstalacion As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property ContadorTrabajos() As Global.System.Nullable(Of Integer)
		Get
			Return Me._ContadorTrabajos
		End Get
		Set
			Me.ReportPropertyChanging("ContadorTrabajos")
			' Being nullable, an unset counter reads as Nothing. Code that adds to it must handle
			' that case: Nothing + 1 yields Nothing in Visual Basic, not 1.
			Me._ContadorTrabajos = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ContadorTrabajos")
			Me.ReportPropertyChanged("ContadorTrabajos")
		End Set
	End Property
	Private _ContadorTrabajos As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property ClaveServidorFTP() As String
		Get
			Return Me._ClaveServidorFTP
		End Get
		Set
			Me.ReportPropertyChanging("ClaveServidorFTP")
			' Stored as any other nullable string; the setter neither transforms nor validates it.
			Me._ClaveServidorFTP = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "ClaveServidorFTP")
			Me.ReportPropertyChanged("ClaveServidorFTP")
		End Set
	End Property
	Private _ClaveServidorFTP As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property FechaBaja() As Global.System.Nullable(Of Date)
		Get
			Return Me._FechaBaja
		End Get
		Set
			Me.ReportPropertyChanging("FechaBaja")
			' Nothing here means no FechaBaja has been recorded. A Date value is stored exactly as
			' supplied, including its Kind and time part.
			Me._FechaBaja = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaBaja")
			Me.ReportPropertyChanged("FechaBaja")
		End Set
	End Property
	Private _FechaBaja As Global.System.Nullable(Of Date)
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property DirectorioFTP() As String
		Get
			Return Me._DirectorioFTP
		End Get
		Set
			Me.ReportPropertyChanging("DirectorioFTP")
			' DirectorioFTP and PermisosFTP are independent nullable strings; neither setter
			' checks the other.
			Me._DirectorioFTP = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "DirectorioFTP")
			Me.ReportPropertyChanged("DirectorioFTP")
		End Set
	End Property
	Private _DirectorioFTP As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property PermisosFTP() As String
		Get
			Return Me._PermisosFTP
		End Get
		Set
			Me.ReportPropertyChanging("PermisosFTP")
			Me._PermisosFTP = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "PermisosFTP")
			Me.ReportPropertyChanged("PermisosFTP")
		End Set
	End Property
	Private _PermisosFTP As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property TipoPassword() As Global.System.Nullable(Of Integer)
		Get
			Return Me._TipoPassword
		End Get
		Set
			Me.ReportPropertyChanging("TipoPassword")
			' A nullable Integer stored without any range check, so any Integer or Nothing is
			' accepted.
			Me._TipoPassword = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "TipoPassword")
			Me.ReportPropertyChanged("TipoPassword")
		End Set
	End Property
	Private _TipoPassword As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property SKEY() As String
		Get
			Return Me._SKEY
		End Get
		Set
			Me.ReportPropertyChanging("SKEY")
			' Nullable string passed through SetValidValue with true, so Nothing clears it without
			' error.
			Me._SKEY = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "SKEY")
			Me.ReportPropertyChanged("SKEY")
		End Set
	End Property
	Private _SKEY As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property idTema() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idTema
		End Get
		Set
			Me.ReportPropertyChanging("idTema")
			' Nullable Integer identifier; the setter does not check that it refers to an existing
			' row.
			Me._idTema = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTema")
			Me.ReportPropertyChanged("idTema")
		End Set
	End Property
	Private _idTema As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property idTipoDomicilio() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idTipoDomicilio
		End Get
		Set
			Me.ReportPropertyChanging("idTipoDomicilio")
			' Starts the unsuffixed contact block: idTipoDomicilio, Domicilio, CodigoPostal,
			' Provincia, Poblacion, Nacion, Telefono1, Telefono2 and Email. Each later block
			' repeats these names with a suffix digit.
			Me._idTipoDomicilio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDomicilio")
			Me.ReportPropertyChanged("idTipoDomicilio")
		End Set
	End Property
	Private _idTipoDomicilio As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Domicilio() As String
		Get
			Return Me._Domicilio
		End Get
		Set
			Me.ReportPropertyChanging("Domicilio")
			' Free-text address line, nullable, stored without trimming.
			Me._Domicilio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Domicilio")
			Me.ReportPropertyChanged("Domicilio")
		End Set
	End Property
	Private _Domicilio As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property CodigoPostal() As String
		Get
			Return Me._CodigoPostal
		End Get
		Set
			Me.ReportPropertyChanging("CodigoPostal")
			' The postal code is a string, so a value such as "08001" keeps its leading zero,
			' which an Integer column would drop.
			Me._CodigoPostal = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoPostal")
			Me.ReportPropertyChanged("CodigoPostal")
		End Set
	End Property
	Private _CodigoPostal As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Provincia() As String
		Get
			Return Me._Provincia
		End Get
		Set
			Me.ReportPropertyChanging("Provincia")
			' Provincia, Poblacion and Nacion are independent strings; no setter checks that they
			' agree with one another or with CodigoPostal.
			Me._Provincia = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Provincia")
			Me.ReportPropertyChanged("Provincia")
		End Set
	End Property
	Private _Provincia As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Poblacion() As String
		Get
			Return Me._Poblacion
		End Get
		Set
			Me.ReportPropertyChanging("Poblacion")
			Me._Poblacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Poblacion")
			Me.ReportPropertyChanged("Poblacion")
		End Set
	End Property
	Private _Poblacion As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Nacion() As String
		Get
			Return Me._Nacion
		End Get
		Set
			Me.ReportPropertyChanging("Nacion")
			Me._Nacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Nacion")
			Me.ReportPropertyChanged("Nacion")
		End Set
	End Property
	Private _Nacion As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Telefono1() As String
		Get
			Return Me._Telefono1
		End Get
		Set
			Me.ReportPropertyChanging("Telefono1")
			' Telefono1 and Telefono2 are the two phone slots of the unsuffixed block. A later
			' block appends its digit, so block 1 has Telefono11 and Telefono21.
			Me._Telefono1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono1")
			Me.ReportPropertyChanged("Telefono1")
		End Set
	End Property
	Private _Telefono1 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Telefono2() As String
		Get
			Return Me._Telefono2
		End Get
		Set
			Me.ReportPropertyChanging("Telefono2")
			Me._Telefono2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono2")
			Me.ReportPropertyChanged("Telefono2")
		End Set
	End Property
	Private _Telefono2 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Email() As String
		Get
			Return Me._Email
		End Get
		Set
			Me.ReportPropertyChanging("Email")
			' Email is stored as any other nullable string, without format validation.
			Me._Email = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Email")
			Me.ReportPropertyChanged("Email")
		End Set
	End Property
	Private _Email As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property idTipoDomicilio1() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idTipoDomicilio1
		End Get
		Set
			Me.ReportPropertyChanging("idTipoDomicilio1")
			' Block 1 repeats the base contact columns with suffix 1: idTipoDomicilio becomes
			' idTipoDomicilio1 and Domicilio becomes Domicilio1.
			Me._idTipoDomicilio1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDomicilio1")
			Me.ReportPropertyChanged("idTipoDomicilio1")
		End Set
	End Property
	Private _idTipoDomicilio1 As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Domicilio1() As String
		Get
			Return Me._Domicilio1
		End Get
		Set
			Me.ReportPropertyChanging("Domicilio1")
			' Nothing is accepted, so a block can be partly filled, for example Domicilio1 set
			' while CodigoPostal1 stays Nothing.
			Me._Domicilio1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Domicilio1")
			Me.ReportPropertyChanged("Domicilio1")
		End Set
	End Property
	Private _Domicilio1 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property CodigoPostal1() As String
		Get
			Return Me._CodigoPostal1
		End Get
		Set
			Me.ReportPropertyChanging("CodigoPostal1")
			Me._CodigoPostal1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoPostal1")
			Me.ReportPropertyChanged("CodigoPostal1")
		End Set
	End Property
	Private _CodigoPostal1 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Provincia1() As String
		Get
			Return Me._Provincia1
		End Get
		Set
			Me.ReportPropertyChanging("Provincia1")
			Me._Provincia1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Provincia1")
			Me.ReportPropertyChanged("Provincia1")
		End Set
	End Property
	Private _Provincia1 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Poblacion1() As String
		Get
			Return Me._Poblacion1
		End Get
		Set
			Me.ReportPropertyChanging("Poblacion1")
			Me._Poblacion1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Poblacion1")
			Me.ReportPropertyChanged("Poblacion1")
		End Set
	End Property
	Private _Poblacion1 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Nacion1() As String
		Get
			Return Me._Nacion1
		End Get
		Set
			Me.ReportPropertyChanging("Nacion1")
			Me._Nacion1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Nacion1")
			Me.ReportPropertyChanged("Nacion1")
		End Set
	End Property
	Private _Nacion1 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Telefono11() As String
		Get
			Return Me._Telefono11
		End Get
		Set
			Me.ReportPropertyChanging("Telefono11")
			' The name is Telefono1 plus block suffix 1, not a phone number eleven; likewise
			' Telefono21 is Telefono2 of block 1.
			Me._Telefono11 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono11")
			Me.ReportPropertyChanged("Telefono11")
		End Set
	End Property
	Private _Telefono11 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Telefono21() As String
		Get
			Return Me._Telefono21
		End Get
		Set
			Me.ReportPropertyChanging("Telefono21")
			Me._Telefono21 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono21")
			Me.ReportPropertyChanged("Telefono21")
		End Set
	End Property
	Private _Telefono21 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Email1() As String
		Get
			Return Me._Email1
		End Get
		Set
			Me.ReportPropertyChanging("Email1")
			' Email1 belongs to block 1 and is stored independently of the unsuffixed Email.
			Me._Email1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Email1")
			Me.ReportPropertyChanged("Email1")
		End Set
	End Property
	Private _Email1 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property idTipoDireccion1() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idTipoDireccion1
		End Get
		Set
			Me.ReportPropertyChanging("idTipoDireccion1")
			' Each numbered block ends with idTipoDireccion plus its digit; the unsuffixed block
			' has no such column.
			Me._idTipoDireccion1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDireccion1")
			Me.ReportPropertyChanged("idTipoDireccion1")
		End Set
	End Property
	Private _idTipoDireccion1 As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property idTipoDomicilio2() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idTipoDomicilio2
		End Get
		Set
			Me.ReportPropertyChanging("idTipoDomicilio2")
			' Block 2 starts here with the same column sequence, each name ending in 2.
			Me._idTipoDomicilio2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDomicilio2")
			Me.ReportPropertyChanged("idTipoDomicilio2")
		End Set
	End Property
	Private _idTipoDomicilio2 As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Domicilio2() As String
		Get
			Return Me._Domicilio2
		End Get
		Set
			Me.ReportPropertyChanging("Domicilio2")
			Me._Domicilio2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Domicilio2")
			Me.ReportPropertyChanged("Domicilio2")
		End Set
	End Property
	Private _Domicilio2 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property CodigoPostal2() As String
		Get
			Return Me._CodigoPostal2
		End Get
		Set
			Me.ReportPropertyChanging("CodigoPostal2")
			Me._CodigoPostal2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoPostal2")
			Me.ReportPropertyChanged("CodigoPostal2")
		End Set
	End Property
	Private _CodigoPostal2 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Provincia2() As String
		Get
			Return Me._Provincia2
		End Get
		Set
			Me.ReportPropertyChanging("Provincia2")
			Me._Provincia2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Provincia2")
			Me.ReportPropertyChanged("Provincia2")
		End Set
	End Property
	Private _Provincia2 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Poblacion2() As String
		Get
			Return Me._Poblacion2
		End Get
		Set
			Me.ReportPropertyChanging("Poblacion2")
			Me._Poblacion2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Poblacion2")
			Me.ReportPropertyChanged("Poblacion2")
		End Set
	End Property
	Private _Poblacion2 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Nacion2() As String
		Get
			Return Me._Nacion2
		End Get
		Set
			Me.ReportPropertyChanging("Nacion2")
			Me._Nacion2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Nacion2")
			Me.ReportPropertyChanged("Nacion2")
		End Set
	End Property
	Private _Nacion2 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Telefono12() As String
		Get
			Return Me._Telefono12
		End Get
		Set
			Me.ReportPropertyChanging("Telefono12")
			' By the suffix rule, Telefono12 is Telefono1 of block 2 and Telefono22 is Telefono2
			' of block 2.
			Me._Telefono12 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono12")
			Me.ReportPropertyChanged("Telefono12")
		End Set
	End Property
	Private _Telefono12 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Telefono22() As String
		Get
			Return Me._Telefono22
		End Get
		Set
			Me.ReportPropertyChanging("Telefono22")
			Me._Telefono22 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono22")
			Me.ReportPropertyChanged("Telefono22")
		End Set
	End Property
	Private _Telefono22 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Email2() As String
		Get
			Return Me._Email2
		End Get
		Set
			Me.ReportPropertyChanging("Email2")
			Me._Email2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Email2")
			Me.ReportPropertyChanged("Email2")
		End Set
	End Property
	Private _Email2 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property idTipoDireccion2() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idTipoDireccion2
		End Get
		Set
			Me.ReportPropertyChanging("idTipoDireccion2")
			' Closes block 2, in the same way idTipoDireccion1 closes block 1.
			Me._idTipoDireccion2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDireccion2")
			Me.ReportPropertyChanged("idTipoDireccion2")
		End Set
	End Property
	Private _idTipoDireccion2 As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property idTipoDomicilio3() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idTipoDomicilio3
		End Get
		Set
			Me.ReportPropertyChanging("idTipoDomicilio3")
			' Block 3 starts here with the same sequence, each name ending in 3.
			Me._idTipoDomicilio3 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDomicilio3")
			Me.ReportPropertyChanged("idTipoDomicilio3")
		End Set
	End Property
	Private _idTipoDomicilio3 As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Domicilio3() As String
		Get
			Return Me._Domicilio3
		End Get
		Set
			Me.ReportPropertyChanging("Domicilio3")
			Me._Domicilio3 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Domicilio3")
			Me.ReportPropertyChanged("Domicilio3")
		End Set
	End Property
	Private _Domicilio3 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property CodigoPostal3() As String
		Get
			Return Me._CodigoPostal3
		End Get
		Set
			Me.ReportPropertyChanging("CodigoPostal3")
			Me._CodigoPostal3 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoPostal3")
			Me.ReportPropertyChanged("CodigoPostal3")
		End Set
	End Property
	Private _CodigoPostal3 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Provincia3() As String
		Get
			Return Me._Provincia3
		End Get
		Set
			Me.ReportPropertyChanging("Provincia3")
			Me._Provincia3 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Provincia3")
			Me.ReportPropertyChanged("Provincia3")
		End Set
	End Property
	Private _Provincia3 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Poblacion3() As String
		Get
			Return Me._Poblacion3
		End Get
		Set
			Me.ReportPropertyChanging("Poblacion3")
			Me._Poblacion3 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Poblacion3")
			Me.ReportPropertyChanged("Poblacion3")
		End Set
	End Property
	Private _Poblacion3 As String
	
	''' <summary>
	''' No hay ninguna documentación disponible.
	''' </summary>
	<Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
	<Global.System.Runtime.Serialization.DataMemberAttribute()>
	Public Property Nacion3() As String
		Get
			Return Me._Nacion3
		End Get
		Set
			Me.ReportPropertyChanging("Nacion3")
			' The shown properties end with Nacion3; the rest of block 3 and all of block 4 exist
			' below only as backing fields.
			Me._Nacion3 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Nacion3")
			Me.ReportPropertyChanged("Nacion3")
		End Set
	End Property
	Private _Nacion3 As String
	
	''' <summary>
	''' By the suffix rule these are Telefono1 and Telefono2 of block 3. Like every reference-typed
	''' field, they hold Nothing until assigned.
	''' </summary>
	Private _Telefono13 As String
	Private _Telefono23 As String
	Private _Email3 As String
	''' <summary>
	''' Closes block 3 in the same way idTipoDireccion1 and idTipoDireccion2 close their blocks.
	''' </summary>
	Private _idTipoDireccion3 As Global.System.Nullable(Of Integer)
	''' <summary>
	''' Block 4 uses the same sequence with suffix 4, ending at _idTipoDireccion4.
	''' </summary>
	Private _idTipoDomicilio4 As Global.System.Nullable(Of Integer)
	Private _Domicilio4 As String
	Private _CodigoPostal4 As String
	Private _Provincia4 As String
	Private _Poblacion4 As String
	Private _Nacion4 As String
	Private _Telefono14 As String
	Private _Telefono24 As String
	Private _Email4 As String
	Private _idTipoDireccion4 As Global.System.Nullable(Of Integer)
	''' <summary>
	''' Nullable Date, so a colegiado who has never connected reads as Nothing rather than a
	''' sentinel date.
	''' </summary>
	Private _FechaUltimaConexionVD2 As Global.System.Nullable(Of Date)
	''' <summary>
	''' IntentosConexion is nullable, while _NumeroIntentosFallidos below is a non-nullable Integer
	''' set by CreateColegiados; the two counts are kept separately.
	''' </summary>
	Private _IntentosConexion As Global.System.Nullable(Of Integer)
	Private _idTipoColegiado As Global.System.Nullable(Of Integer)
	Private _ProvinciaResidencia As String
	''' <summary>
	''' The alta, baja and jubilacion dates are independent nullable fields; nothing in this class
	''' checks their order, for example that FechaAltaDefinitiva follows FechaAltaProvisional.
	''' </summary>
	Private _FechaAltaProvisional As Global.System.Nullable(Of Date)
	Private _FechaAltaDefinitiva As Global.System.Nullable(Of Date)
	Private _FechaSolicitudBaja As Global.System.Nullable(Of Date)
	Private _idCausaBaja As Global.System.Nullable(Of Integer)
	Private _FechaJubilacion As Global.System.Nullable(Of Date)
	''' <summary>
	''' Non-nullable Integer filled by CreateColegiados through Sexo; it defaults to 0 before that.
	''' </summary>
	Private _Sexo As Integer
	''' <summary>
	''' Held as a nullable Double rather than a string, so Nothing means no value recorded.
	''' </summary>
	Private _SessionID As Global.System.Nullable(Of Double)
	''' <summary>
	''' Three separate nullable identifiers; Nothing in any of them means no reference is stored.
	''' </summary>
	Private _idFicheroFirma As Global.System.Nullable(Of Integer)
	Private _idFicheroFirmaC As Global.System.Nullable(Of Integer)
	Private _idFicheroFoto As Global.System.Nullable(Of Integer)
	''' <summary>
	''' Non-nullable Booleans default to False until CreateColegiados assigns them through
	''' EsFuncionario and EsExtranjero.
	''' </summary>
	Private _EsFuncionario As Boolean
	Private _EsExtranjero As Boolean
	''' <summary>
	''' Nullable start and end dates that bracket Aviso; no code in this class relates them or
	''' checks that the start precedes the end.
	''' </summary>
	Private _FechaInicioAviso As Global.System.Nullable(Of Date)
	Private _FechaFinAviso As Global.System.Nullable(Of Date)
	Private _Aviso As String
	Private _OtraInformacion As String
	''' <summary>
	''' The titulacion and convalidacion dates are independent nullable values with no ordering
	''' enforced here.
	''' </summary>
	Private _FechaTitulacion As Global.System.Nullable(Of Date)
	Private _FechaConvalidacionTitulo As Global.System.Nullable(Of Date)
	Private _FechaNacimiento As Global.System.Nullable(Of Date)
	Private _LugarNacimiento As String
	''' <summary>
	''' Birth country, birth nationality and current nationality are three distinct nullable
	''' identifiers, so they may differ or stay Nothing independently.
	''' </summary>
	Private _idPaisNacimiento As Global.System.Nullable(Of Integer)
	Private _idNacionalidadNacimiento As Global.System.Nullable(Of Integer)
	Private _idNacionalidadActual As Global.System.Nullable(Of Integer)
	Private _Pasaporte As String
	''' <summary>
	''' Passport expiry is stored separately from the Pasaporte string; nothing here compares it
	''' with any other date.
	''' </summary>
	Private _FechaCaducidadPasaporte As Global.System.Nullable(Of Date)
	Private _AnnoAyuda As Global.System.Nullable(Of Integer)
	''' <summary>
	''' These three Double fields default to 0.0 and are set by CreateColegiados; unlike the
	''' nullable fields, they cannot express a missing value.
	''' </summary>
	Private _DebitoCuotas As Double
	Private _Subvencion As Double
	Private _RetencionJudicial As Double
	''' <summary>
	''' IBANPagos and IBANCobros are separate strings, so the accounts for payments and collections
	''' can differ. FechaMandato sits between them as a nullable Date.
	''' </summary>
	Private _IBANPagos As String
	Private _FechaMandato As Global.System.Nullable(Of Date)
	Private _IBANCobros As String
	''' <summary>
	''' The insurance fields, _idCiaSeguro through _FechaBajaSeguro, are all nullable, so a
	''' colegiado without insurance leaves every one of them Nothing.
	''' </summary>
	Private _idCiaSeguro As Global.System.Nullable(Of Integer)
	Private _ModalidadSeguro As String
	Private _FechaAltaSeguro As Global.System.Nullable(Of Date)
	Private _FechaBajaSeguro As Global.System.Nullable(Of Date)
	Private _CodigoProvinciaResidencia As String
	Private _NumeroConsejo As String
	Private _PaginaWeb As String
	''' <summary>
	''' A Byte() array is a reference type, so it is Nothing until assigned, and any value stored
	''' here is the array object itself.
	''' </summary>
	Private _CamposPublicos As Byte()
	Private _HashContrasenna As String
	''' <summary>
	''' _ResidenteExtranjero, _NumeroIntentosFallidos and _RazonSocial are the last three fields
	''' CreateColegiados fills; they keep False, 0 and Nothing until then.
	''' </summary>
	Private _ResidenteExtranjero As Boolean
	Private _NumeroIntentosFallidos As Integer
	Private _RazonSocial As String
	
	#End Region
	
End Class

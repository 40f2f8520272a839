' Maps one desglosedocumentos row to an Entity Framework entity and adds read-only helpers that
' turn related data into display text. The Create factory fills every non-nullable column. Each
' scalar setter then brackets its write with ReportPropertyChanging and ReportPropertyChanged so
' the context's change tracker records the edit. Navigation goes through the RelationshipManager
' by association name: one reference each to calculoscostesvisado and tiposdocumentosSOLDEREL, and
' one collection of usosdesglosedocumentos. The description properties read those relations on
' every call, so their text depends on the related entities being loaded or attached. Two unmapped
' properties carry extra values on the instance without being saved.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

''' <summary>
''' Serializable and DataContract with IsReference:=True let the entity be serialized by both binary
''' and data-contract serializers. IsReference keeps a shared or back-referenced object as one
''' instance, which the cyclic navigation properties need.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="desglosedocumentos")> _
<Serializable()> _
<DataContract(IsReference:=True)> _
Public Class desglosedocumentos
    Inherits EntityObject
    ''' <summary>
    ''' Names the integers kept in GradoVariacion. The column stays Int32, so any integer can be
    ''' stored, including ones with no member here. The values are not contiguous: -1 and 999 sit
    ''' outside the 0 to 4 run, so a loop or range check over grades must not assume a continuous
    ''' sequence.
    ''' </summary>
    Public Enum GradoVariacionEnum As Integer
        ''' <summary>
        ''' NO APLICABLE
        ''' </summary>
        NO_APLICABLE = -1

        ''' <summary>
        ''' Sin grado de variación
        ''' </summary>
        SIN_GRADO = 0

        ''' <summary>
        ''' Reforma General en sustitución del edificio 70%
        ''' </summary>
        GRADO_1_REFORMA_GENERAL_70 = 1

        ''' <summary>
        ''' Reforma parcial en sustitución del edificio 50% de la superficie.
        ''' </summary>
        GRADO_2_REFORMA_PARCIAL_50 = 2

        ''' <summary>
        ''' Pequeña reforma 20%
        ''' </summary>
        GRADO_3_PEQUEÑA_REFORMA_20 = 3

        ''' <summary>
        ''' Edificación completamente obsoleta
        ''' </summary>
        OBSOLETO = 4

        ''' <summary>
        ''' Situación varios
        ''' </summary>
        VARIOS = 999
    End Enum


    ''' <summary>
    ''' Builds a detached entity with every non-nullable column set, going through the public
    ''' setters so each value passes SetValidValue. A String argument passed as Nothing makes its
    ''' setter throw a ConstraintException; empty strings and zeros are accepted. GradoVariacion,
    ''' GradoComplejidad and GradoReformaDSU are stored as given, with no check against
    ''' GradoVariacionEnum. Navigation properties, CoeficienteFaseModificado and
    ''' ResultadoCalculo_TMP are left unset.
    ''' </summary>
    Public Shared Function Createdesglosedocumentos(ByVal idDesgloseDocumento As Global.System.Int32, ByVal idCalculoCostesVisado As Global.System.Int32, ByVal idTipoDocumentoSOLDEREL As Global.System.Int32, ByVal superficieEquivalente As Global.System.Double, ByVal modulo As Global.System.Double, ByVal tipoHonorario As Global.System.String, ByVal coeficienteMedio As Global.System.Double, ByVal fases As Global.System.String, ByVal mision As Global.System.String, ByVal coeficienteFase As Global.System.Double, ByVal gradoVariacion As Global.System.Int32, ByVal honorariosMinimos As Global.System.Double, ByVal costeVisado As Global.System.Double, ByVal honorariosTotales As Global.System.Double, ByVal parametros As Global.System.String, ByVal tarifaHonorarios As Global.System.String, ByVal conjunto As Global.System.String, ByVal cantidad As Global.System.Double, ByVal totalImporte As Global.System.Double, ByVal coefcienteMinMay As Global.System.String, ByVal importePresupuesto As Global.System.Double, ByVal observaciones As Global.System.String, ByVal nLI As Global.System.Int32, ByVal gradoComplejidad As Global.System.Int32, ByVal gradoReformaDSU As Global.System.Int32) As desglosedocumentos
        Dim desglosedocumentos As New desglosedocumentos()
        desglosedocumentos.idDesgloseDocumento = idDesgloseDocumento
        desglosedocumentos.idCalculoCostesVisado = idCalculoCostesVisado
        desglosedocumentos.idTipoDocumentoSOLDEREL = idTipoDocumentoSOLDEREL
        desglosedocumentos.SuperficieEquivalente = superficieEquivalente
        desglosedocumentos.Modulo = modulo
        desglosedocumentos.TipoHonorario = tipoHonorario
        desglosedocumentos.CoeficienteMedio = coeficienteMedio
        desglosedocumentos.Fases = fases
        desglosedocumentos.Mision = mision
        desglosedocumentos.CoeficienteFase = coeficienteFase
        desglosedocumentos.GradoVariacion = gradoVariacion
        desglosedocumentos.HonorariosMinimos = honorariosMinimos
        desglosedocumentos.CosteVisado = costeVisado
        desglosedocumentos.HonorariosTotales = honorariosTotales
        desglosedocumentos.Parametros = parametros
        desglosedocumentos.TarifaHonorarios = tarifaHonorarios
        desglosedocumentos.Conjunto = conjunto
        desglosedocumentos.Cantidad = cantidad
        desglosedocumentos.TotalImporte = totalImporte
        desglosedocumentos.CoefcienteMinMay = coefcienteMinMay
        desglosedocumentos.ImportePresupuesto = importePresupuesto
        desglosedocumentos.Observaciones = observaciones
        desglosedocumentos.NLI = nLI
        desglosedocumentos.GradoComplejidad = gradoComplejidad
        desglosedocumentos.GradoReformaDSU = gradoReformaDSU
        Return desglosedocumentos
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idDesgloseDocumento() As Global.System.Int32
        Get
            Return Me._idDesgloseDocumento
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Assigns and reports only when the value differs, so writing back the same key on a
            ' tracked entity is harmless. A real key change on a tracked entity is refused by
            ' Entity Framework with an InvalidOperationException.
            If Me._idDesgloseDocumento <> value Then
                Me.ReportPropertyChanging("idDesgloseDocumento")
                Me._idDesgloseDocumento = StructuralObject.SetValidValue(value, "idDesgloseDocumento")
                Me.ReportPropertyChanged("idDesgloseDocumento")
            End If
        End Set
    End Property
    Private _idDesgloseDocumento As Global.System.Int32
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idCalculoCostesVisado() As Global.System.Int32
        Get
            Return Me._idCalculoCostesVisado
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Unlike the key, non-key setters have no equality check and report a change on every
            ' assignment, even when the value is the same.
            Me.ReportPropertyChanging("idCalculoCostesVisado")
            Me._idCalculoCostesVisado = StructuralObject.SetValidValue(value, "idCalculoCostesVisado")
            Me.ReportPropertyChanged("idCalculoCostesVisado")
        End Set
    End Property
    Private _idCalculoCostesVisado As Global.System.Int32
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idTipoDocumentoSOLDEREL() As Global.System.Int32
        Get
            Return Me._idTipoDocumentoSOLDEREL
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.ReportPropertyChanging("idTipoDocumentoSOLDEREL")
            Me._idTipoDocumentoSOLDEREL = StructuralObject.SetValidValue(value, "idTipoDocumentoSOLDEREL")
            Me.ReportPropertyChanged("idTipoDocumentoSOLDEREL")
        End Set
    End Property
    Private _idTipoDocumentoSOLDEREL As Global.System.Int32
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property SuperficieEquivalente() As Global.System.Double
        Get
            Return Me._SuperficieEquivalente
        End Get
        Set(ByVal value As Global.System.Double)
            Me.ReportPropertyChanging("SuperficieEquivalente")
            Me._SuperficieEquivalente = StructuralObject.SetValidValue(value, "SuperficieEquivalente")
            Me.ReportPropertyChanged("SuperficieEquivalente")
        End Set
    End Property
    Private _SuperficieEquivalente As Global.System.Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Modulo() As Global.System.Double
        Get
            Return Me._Modulo
        End Get
        Set(ByVal value As Global.System.Double)
            Me.ReportPropertyChanging("Modulo")
            Me._Modulo = StructuralObject.SetValidValue(value, "Modulo")
            Me.ReportPropertyChanged("Modulo")
        End Set
    End Property
    Private _Modulo As Global.System.Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property TipoHonorario() As Global.System.String
        Get
            Return Me._TipoHonorario
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("TipoHonorario")
            ' The False argument marks the column non-nullable, so SetValidValue throws
            ' ConstraintException for Nothing while an empty string passes. Every String property
            ' of this entity follows the same rule.
            Me._TipoHonorario = StructuralObject.SetValidValue(value, False, "TipoHonorario")
            Me.ReportPropertyChanged("TipoHonorario")
        End Set
    End Property
    Private _TipoHonorario As Global.System.String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CoeficienteMedio() As Global.System.Double
        Get
            Return Me._CoeficienteMedio
        End Get
        Set(ByVal value As Global.System.Double)
            Me.ReportPropertyChanging("CoeficienteMedio")
            Me._CoeficienteMedio = StructuralObject.SetValidValue(value, "CoeficienteMedio")
            Me.ReportPropertyChanged("CoeficienteMedio")
        End Set
    End Property
    Private _CoeficienteMedio As Global.System.Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Fases() As Global.System.String
        Get
            Return Me._Fases
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Fases")
            Me._Fases = StructuralObject.SetValidValue(value, False, "Fases")
            Me.ReportPropertyChanged("Fases")
        End Set
    End Property
    Private _Fases As Global.System.String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Mision() As Global.System.String
        Get
            Return Me._Mision
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Mision")
            Me._Mision = StructuralObject.SetValidValue(value, False, "Mision")
            Me.ReportPropertyChanged("Mision")
        End Set
    End Property
    Private _Mision As Global.System.String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CoeficienteFase() As Global.System.Double
        Get
            Return Me._CoeficienteFase
        End Get
        Set(ByVal value As Global.System.Double)
            Me.ReportPropertyChanging("CoeficienteFase")
            Me._CoeficienteFase = StructuralObject.SetValidValue(value, "CoeficienteFase")
            Me.ReportPropertyChanged("CoeficienteFase")
        End Set
    End Property
    Private _CoeficienteFase As Global.System.Double
    ''' <summary>
    ''' Keeps a GradoVariacionEnum value as a plain Int32. DescripcionGradoVariacion is where it is
    ''' turned back into a member name.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property GradoVariacion() As Global.System.Int32
        Get
            Return Me._GradoVariacion
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.ReportPropertyChanging("GradoVariacion")
            Me._GradoVariacion = StructuralObject.SetValidValue(value, "GradoVariacion")
            Me.ReportPropertyChanged("GradoVariacion")
        End Set
    End Property
    Private _GradoVariacion As Global.System.Int32
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property HonorariosMinimos() As Global.System.Double
        Get
            Return Me._HonorariosMinimos
        End Get
        Set(ByVal value As Global.System.Double)
            Me.ReportPropertyChanging("HonorariosMinimos")
            Me._HonorariosMinimos = StructuralObject.SetValidValue(value, "HonorariosMinimos")
            Me.ReportPropertyChanged("HonorariosMinimos")
        End Set
    End Property
    Private _HonorariosMinimos As Global.System.Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CosteVisado() As Global.System.Double
        Get
            Return Me._CosteVisado
        End Get
        Set(ByVal value As Global.System.Double)
            Me.ReportPropertyChanging("CosteVisado")
            Me._CosteVisado = StructuralObject.SetValidValue(value, "CosteVisado")
            Me.ReportPropertyChanged("CosteVisado")
        End Set
    End Property
    Private _CosteVisado As Global.System.Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property HonorariosTotales() As Global.System.Double
        Get
            Return Me._HonorariosTotales
        End Get
        Set(ByVal value As Global.System.Double)
            Me.ReportPropertyChanging("HonorariosTotales")
            Me._HonorariosTotales = StructuralObject.SetValidValue(value, "HonorariosTotales")
            Me.ReportPropertyChanged("HonorariosTotales")
        End Set
    End Property
    Private _HonorariosTotales As Global.System.Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Parametros() As Global.System.String
        Get
            Return Me._Parametros
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Parametros")
            Me._Parametros = StructuralObject.SetValidValue(value, False, "Parametros")
            Me.ReportPropertyChanged("Parametros")
        End Set
    End Property
    Private _Parametros As Global.System.String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property TarifaHonorarios() As Global.System.String
        Get
            Return Me._TarifaHonorarios
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("TarifaHonorarios")
            Me._TarifaHonorarios = StructuralObject.SetValidValue(value, False, "TarifaHonorarios")
            Me.ReportPropertyChanged("TarifaHonorarios")
        End Set
    End Property
    Private _TarifaHonorarios As Global.System.String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Conjunto() As Global.System.String
        Get
            Return Me._Conjunto
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Conjunto")
            Me._Conjunto = StructuralObject.SetValidValue(value, False, "Conjunto")
            Me.ReportPropertyChanged("Conjunto")
        End Set
    End Property
    Private _Conjunto As Global.System.String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Cantidad() As Global.System.Double
        Get
            Return Me._Cantidad
        End Get
        Set(ByVal value As Global.System.Double)
            Me.ReportPropertyChanging("Cantidad")
            Me._Cantidad = StructuralObject.SetValidValue(value, "Cantidad")
            Me.ReportPropertyChanged("Cantidad")
        End Set
    End Property
    Private _Cantidad As Global.System.Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property TotalImporte() As Global.System.Double
        Get
            Return Me._TotalImporte
        End Get
        Set(ByVal value As Global.System.Double)
            Me.ReportPropertyChanging("TotalImporte")
            Me._TotalImporte = StructuralObject.SetValidValue(value, "TotalImporte")
            Me.ReportPropertyChanged("TotalImporte")
        End Set
    End Property
    Private _TotalImporte As Global.System.Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CoefcienteMinMay() As Global.System.String
        Get
            Return Me._CoefcienteMinMay
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("CoefcienteMinMay")
            Me._CoefcienteMinMay = StructuralObject.SetValidValue(value, False, "CoefcienteMinMay")
            Me.ReportPropertyChanged("CoefcienteMinMay")
        End Set
    End Property
    Private _CoefcienteMinMay As Global.System.String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property ImportePresupuesto() As Global.System.Double
        Get
            Return Me._ImportePresupuesto
        End Get
        Set(ByVal value As Global.System.Double)
            Me.ReportPropertyChanging("ImportePresupuesto")
            Me._ImportePresupuesto = StructuralObject.SetValidValue(value, "ImportePresupuesto")
            Me.ReportPropertyChanged("ImportePresupuesto")
        End Set
    End Property
    Private _ImportePresupuesto As Global.System.Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Observaciones() As Global.System.String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, False, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As Global.System.String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property NLI() As Global.System.Int32
        Get
            Return Me._NLI
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.ReportPropertyChanging("NLI")
            Me._NLI = StructuralObject.SetValidValue(value, "NLI")
            Me.ReportPropertyChanged("NLI")
        End Set
    End Property
    Private _NLI As Global.System.Int32
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property GradoComplejidad() As Global.System.Int32
        Get
            Return Me._GradoComplejidad
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.ReportPropertyChanging("GradoComplejidad")
            Me._GradoComplejidad = StructuralObject.SetValidValue(value, "GradoComplejidad")
            Me.ReportPropertyChanged("GradoComplejidad")
        End Set
    End Property
    Private _GradoComplejidad As Global.System.Int32
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property GradoReformaDSU() As Global.System.Int32
        Get
            Return Me._GradoReformaDSU
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.ReportPropertyChanging("GradoReformaDSU")
            Me._GradoReformaDSU = StructuralObject.SetValidValue(value, "GradoReformaDSU")
            Me.ReportPropertyChanged("GradoReformaDSU")
        End Set
    End Property
    Private _GradoReformaDSU As Global.System.Int32
    ''' <summary>
    ''' Reads and writes the Value of the EntityReference for this association; it is Nothing until
    ''' the related calculoscostesvisado is loaded or attached. XmlIgnore and SoapIgnore stop XML
    ''' and SOAP serializers from walking into the related graph. DataMember still lets the
    ''' data-contract serializer follow it.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_desglosedocumentos_calculoscostesvisado", "calculoscostesvisado")> _
    Public Property calculoscostesvisado() As calculoscostesvisado
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of calculoscostesvisado)("BRISATRAModel.FK_desglosedocumentos_calculoscostesvisado", "calculoscostesvisado").Value
        End Get
        Set(ByVal value As calculoscostesvisado)
            ' Assigning an entity creates the relationship through the RelationshipManager, and
            ' assigning Nothing removes it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of calculoscostesvisado)("BRISATRAModel.FK_desglosedocumentos_calculoscostesvisado", "calculoscostesvisado").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the EntityReference itself, whose IsLoaded and Load members let a caller fetch the
    ''' related row explicitly. Browsable(False) hides it from property grids.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property calculoscostesvisadoReference() As EntityReference(Of calculoscostesvisado)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of calculoscostesvisado)("BRISATRAModel.FK_desglosedocumentos_calculoscostesvisado", "calculoscostesvisado")
        End Get
        Set(ByVal value As EntityReference(Of calculoscostesvisado))
            ' Nothing is skipped, so this setter cannot clear the relation; setting
            ' calculoscostesvisado to Nothing does that.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of calculoscostesvisado)("BRISATRAModel.FK_desglosedocumentos_calculoscostesvisado", "calculoscostesvisado", value)
            End If
        End Set
    End Property
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_desglosedocumentos_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL")> _
    Public Property tiposdocumentosSOLDEREL() As tiposdocumentosSOLDEREL
        Get
            ' Value is Nothing until the related tiposdocumentosSOLDEREL is loaded or attached.
            ' Every Descripcion property below depends on it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_desglosedocumentos_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL").Value
        End Get
        Set(ByVal value As tiposdocumentosSOLDEREL)
            ' The description properties below read this relation on each call rather than caching
            ' it. Changing the related type immediately changes what DescripcionTipoDocumento,
            ' DescripcionTipoDocumentoSOLDEREL and DescripcionFases return.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_desglosedocumentos_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Load on this reference is how a caller can make sure tiposdocumentosSOLDEREL is present
    ''' before reading the description properties that depend on it.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property tiposdocumentosSOLDERELReference() As EntityReference(Of tiposdocumentosSOLDEREL)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_desglosedocumentos_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL")
        End Get
        Set(ByVal value As EntityReference(Of tiposdocumentosSOLDEREL))
            ' Nothing is skipped here too, so the relation can only be cleared through
            ' tiposdocumentosSOLDEREL.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_desglosedocumentos_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL", value)
            End If
        End Set
    End Property
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_usosdesglosedocumentos_desglosedocumentos", "usosdesglosedocumentos")> _
    Public Property usosdesglosedocumentos() As EntityCollection(Of usosdesglosedocumentos)
        Get
            ' Returns the EntityCollection for this one-to-many association; adding or removing
            ' items changes the relationships. Its Count reflects only the items the collection
            ' holds when read, and ContieneHijos and DescripcionGradoVariacion both rely on that
            ' count.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usosdesglosedocumentos)("BRISATRAModel.FK_usosdesglosedocumentos_desglosedocumentos", "usosdesglosedocumentos")
        End Get
        Set(ByVal value As EntityCollection(Of usosdesglosedocumentos))
            ' As with the reference setters, Nothing is skipped, so this property never becomes
            ' Nothing through its setter.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usosdesglosedocumentos)("BRISATRAModel.FK_usosdesglosedocumentos_desglosedocumentos", "usosdesglosedocumentos", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Returns the related type's Descripcion, or an empty string when no tiposdocumentosSOLDEREL
    ''' is present. Reading it on a row without the relation therefore gives "" rather than an
    ''' exception.
    ''' </summary>
    Public ReadOnly Property DescripcionTipoDocumento As String
        Get
            If Me.tiposdocumentosSOLDEREL IsNot Nothing Then
                Return Me.tiposdocumentosSOLDEREL.Descripcion
            Else
                Return ""
            End If

        End Get
    End Property

    ''' <summary>
    ''' True when usosdesglosedocumentos holds at least one item. An empty collection, or one whose
    ''' items have not been brought in, gives False.
    ''' </summary>
    Public ReadOnly Property ContieneHijos As Boolean
        Get
            Return Me.usosdesglosedocumentos.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' Requires tiposdocumentosSOLDEREL to be set; with no related type this throws
    ''' NullReferenceException. DescripcionTipoDocumento falls back to an empty string instead.
    ''' </summary>
    Public ReadOnly Property DescripcionTipoDocumentoSOLDEREL As String
        Get
            Return Me.tiposdocumentosSOLDEREL.Descripcion
        End Get
    End Property

    ''' <summary>
    ''' Needs both the related type and its Fases; if either is Nothing the result is an empty
    ''' string. AndAlso short-circuits, so Fases is only read once tiposdocumentosSOLDEREL is known
    ''' to exist. Each access to tiposdocumentosSOLDEREL repeats the RelationshipManager lookup.
    ''' </summary>
    Public ReadOnly Property DescripcionFases As String
        Get

            If Me.tiposdocumentosSOLDEREL IsNot Nothing AndAlso Me.tiposdocumentosSOLDEREL.Fases IsNot Nothing Then
                Return Me.tiposdocumentosSOLDEREL.Fases.DescripcionAbreviada
            Else
                Return ""
            End If

        End Get
    End Property


    ''' <summary>
    ''' Carries no EdmScalarProperty or DataMember, so it is not saved with the row and is left out
    ''' of data-contract serialization. Nothing means no value has been assigned. Assigning it
    ''' leaves CoeficienteFase unchanged.
    ''' </summary>
    Public Property CoeficienteFaseModificado As Nullable(Of Double) = Nothing

    Public ReadOnly Property DescripcionGradoVariacion As String
        Get
            ' Gives an empty string while the row has no usosdesglosedocumentos items, whatever
            ' GradoVariacion holds. For example, GradoVariacion = 2 with an empty collection still
            ' returns "".
            If Me.usosdesglosedocumentos.Count = 0 Then
                Return ""
            End If

            ' Casts the stored integer to GradoVariacionEnum and replaces underscores with spaces.
            ' GradoVariacion = 2 yields GRADO_2_REFORMA_PARCIAL_50, then "GRADO 2 REFORMA PARCIAL
            ' 50"; -1 yields "NO APLICABLE". An integer with no member, such as 5, comes back as
            ' "5", because Enum.ToString falls back to the number.
            Return CType(Me.GradoVariacion, GradoVariacionEnum).ToString.Replace("_", " ")
        End Get
    End Property


    ''' <summary>
    ''' Like CoeficienteFaseModificado, it has no EdmScalarProperty or DataMember. Whatever it is
    ''' given lives only on this instance and is not saved with the row or carried by data-contract
    ''' serialization.
    ''' </summary>
    Public Property ResultadoCalculo_TMP As ResultadoCalculoCostes

End Class

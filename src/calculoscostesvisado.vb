' An Entity Framework (ObjectContext) entity of BRISATRAModel that stores one cost calculation
' linked to a Documentos row, keyed by idCalculo. It holds prices, coefficients, discounts, fee
' and payment amounts, and flags. Every mapped setter brackets its assignment with
' ReportPropertyChanging and ReportPropertyChanged for the context's change tracker, and
' SetValidValue enforces the nullability declared in each EdmScalarProperty attribute. One
' Documentos reference and two child collections, desglosedocumentos and desgloseusos, are reached
' through the RelationshipManager rather than through fields. Three unmapped read-only properties
' derive values from the stored ones, and RefrescaCamposSoloLectura must be called after their
' inputs change so that bound views re-read them.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="calculoscostesvisado")>
<DataContract(IsReference:=True)>
Public Class calculoscostesvisado
    Inherits EntityObject

    ''' <summary>
    ''' Backs the only property marked as the entity key.
    ''' </summary>
    Private _idCalculo As Integer
    Private _idDocumento As Integer
    ''' <summary>
    ''' Amounts are held as Double and stored exactly as given; within this class only IVA rounds
    ''' anything.
    ''' </summary>
    Private _PrecioVisado As Double
    Private _PEMCalculado As Double
    Private _CoeficienteLocalizacion As Double
    Private _CalculoOficial As Boolean
    ''' <summary>
    ''' Nullable(Of DateTime) matches the model's nullable column; HasValue False means no date is
    ''' stored.
    ''' </summary>
    Private _Fecha As Nullable(Of DateTime)
    Private _CoeficienteActualizacion As Double
    Private _Modulo As Double
    ''' <summary>
    ''' Both Caracteristicas strings are non-nullable in the model, so assigning Nothing through
    ''' their properties throws. The matching factory arguments must therefore not be Nothing.
    ''' </summary>
    Private _CaracteristicasG As String
    Private _CaracteristicasEc As String
    Private _DtoObraOficial As Double
    Private _ImporteDtoObraOficial As Double
    Private _PEMProyecto As Double
    Private _ControlDocumental As Double
    Private _ControlUrbanistico As Double
    Private _NumeroMinutas As Integer
    Private _ImporteMinutas As Double
    Private _ImporteTasas As Double
    Private _ImporteCobrado As Double
    Private _FechaUltimoCobro As Nullable(Of DateTime)
    Private _AportaCedula As Double
    Private _CosteUrgente As Double
    Private _DtoReduccionReforma As Double
    ''' <summary>
    ''' The only nullable string here; TieneAdvertencia reads it.
    ''' </summary>
    Private _Observaciones As String
    Private _EsUrgente As Boolean
    Private _PrecioVisadoCalculado As Double

    ''' <summary>
    ''' Takes every non-nullable value in one call and assigns each through its property, so the
    ''' same SetValidValue checks apply. Fecha, FechaUltimoCobro and Observaciones are not
    ''' parameters and stay Nothing. The result is detached until the caller adds it to a context.
    ''' </summary>
    Public Overloads Shared Function Createcalculoscostesvisado(ByVal idCalculo As Global.System.Int32, ByVal idDocumento As Global.System.Int32, ByVal precioVisado As Global.System.Double, ByVal pEMCalculado As Global.System.Double, ByVal coeficienteLocalizacion As Global.System.Double, ByVal calculoOficial As Global.System.Boolean, ByVal coeficienteActualizacion As Global.System.Double, ByVal modulo As Global.System.Double, ByVal caracteristicasG As Global.System.String, ByVal caracteristicasEc As Global.System.String, ByVal dtoObraOficial As Global.System.Double, ByVal importeDtoObraOficial As Global.System.Double, ByVal pEMProyecto As Double, ByVal controlDocumental As Global.System.Double, ByVal controlUrbanistico As Global.System.Double, ByVal numeroMinutas As Global.System.Int32, ByVal importeMinutas As Global.System.Double, ByVal importeTasas As Global.System.Double, ByVal importeCobrado As Global.System.Double, ByVal aportaCedula As Global.System.Double, ByVal costeUrgente As Global.System.Double, ByVal dtoReduccionReforma As Global.System.Double, ByVal esUrgente As Boolean, ByVal precioVisadoCalculado As Double) As calculoscostesvisado
        ' The local variable shares the class name. Inside this function, the name now refers to
        ' the new instance rather than the type.
        Dim calculoscostesvisado As New calculoscostesvisado()
        calculoscostesvisado.idCalculo = idCalculo
        calculoscostesvisado.idDocumento = idDocumento
        calculoscostesvisado.PrecioVisado = precioVisado
        calculoscostesvisado.PEMCalculado = pEMCalculado
        calculoscostesvisado.CoeficienteLocalizacion = coeficienteLocalizacion
        calculoscostesvisado.CalculoOficial = calculoOficial
        calculoscostesvisado.CoeficienteActualizacion = coeficienteActualizacion
        calculoscostesvisado.Modulo = modulo
        calculoscostesvisado.CaracteristicasG = caracteristicasG
        calculoscostesvisado.CaracteristicasEc = caracteristicasEc
        calculoscostesvisado.DtoObraOficial = dtoObraOficial
        ' VB names are case-insensitive, so importeDtoObraOficial, pEMProyecto and the other
        ' lower-cased member names on the left bind to the matching properties. The identifiers on
        ' the right are the parameters.
        calculoscostesvisado.importeDtoObraOficial = importeDtoObraOficial
        calculoscostesvisado.pEMProyecto = pEMProyecto
        calculoscostesvisado.ControlDocumental = controlDocumental
        calculoscostesvisado.ControlUrbanistico = controlUrbanistico
        calculoscostesvisado.NumeroMinutas = numeroMinutas
        calculoscostesvisado.importeMinutas = importeMinutas
        calculoscostesvisado.importeTasas = importeTasas
        calculoscostesvisado.importeCobrado = importeCobrado
        calculoscostesvisado.aportaCedula = aportaCedula
        calculoscostesvisado.costeUrgente = costeUrgente
        calculoscostesvisado.DtoReduccionReforma = dtoReduccionReforma
        calculoscostesvisado.esUrgente = esUrgente
        calculoscostesvisado.PrecioVisadoCalculado = precioVisadoCalculado
        Return calculoscostesvisado
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idCalculo() As Integer
        Get
            Return _idCalculo
        End Get
        Set(ByVal value As Integer)
            ' Skips the report when the key is unchanged, because Entity Framework throws when a
            ' change to a key of a tracked entity is reported. A genuinely different value on a
            ' tracked entity still throws at ReportPropertyChanging.
            If Not (_idCalculo = value) Then
                ReportPropertyChanging("idCalculo")
                _idCalculo = StructuralObject.SetValidValue(value, "idCalculo")
                ReportPropertyChanged("idCalculo")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idDocumento() As Integer
        Get
            Return _idDocumento
        End Get
        Set(ByVal value As Integer)
            ' The Integer, Double and Boolean overloads of SetValidValue return the value as is;
            ' only the String overloads check for Nothing.
            ReportPropertyChanging("idDocumento")
            _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            ReportPropertyChanged("idDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PrecioVisado() As Double
        Get
            Return _PrecioVisado
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PrecioVisado")
            _PrecioVisado = StructuralObject.SetValidValue(value, "PrecioVisado")
            ReportPropertyChanged("PrecioVisado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PEMCalculado() As Double
        Get
            Return _PEMCalculado
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PEMCalculado")
            _PEMCalculado = StructuralObject.SetValidValue(value, "PEMCalculado")
            ReportPropertyChanged("PEMCalculado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CoeficienteLocalizacion() As Double
        Get
            Return _CoeficienteLocalizacion
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("CoeficienteLocalizacion")
            _CoeficienteLocalizacion = StructuralObject.SetValidValue(value, "CoeficienteLocalizacion")
            ReportPropertyChanged("CoeficienteLocalizacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CalculoOficial() As Boolean
        Get
            Return _CalculoOficial
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("CalculoOficial")
            _CalculoOficial = StructuralObject.SetValidValue(value, "CalculoOficial")
            ReportPropertyChanged("CalculoOficial")
        End Set
    End Property

    ''' <summary>
    ''' IsNullable:=True matches the Nullable(Of DateTime) type, so Nothing is accepted and
    ''' persisted as a database null.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Fecha() As Nullable(Of DateTime)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CoeficienteActualizacion() As Double
        Get
            Return _CoeficienteActualizacion
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("CoeficienteActualizacion")
            _CoeficienteActualizacion = StructuralObject.SetValidValue(value, "CoeficienteActualizacion")
            ReportPropertyChanged("CoeficienteActualizacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Modulo() As Double
        Get
            Return _Modulo
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("Modulo")
            _Modulo = StructuralObject.SetValidValue(value, "Modulo")
            ReportPropertyChanged("Modulo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CaracteristicasG() As String
        Get
            Return _CaracteristicasG
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CaracteristicasG")
            ' The False argument declares the column non-nullable: SetValidValue throws a
            ' ConstraintException for Nothing, while an empty string passes.
            _CaracteristicasG = StructuralObject.SetValidValue(value, False, "CaracteristicasG")
            ReportPropertyChanged("CaracteristicasG")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CaracteristicasEc() As String
        Get
            Return _CaracteristicasEc
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CaracteristicasEc")
            _CaracteristicasEc = StructuralObject.SetValidValue(value, False, "CaracteristicasEc")
            ReportPropertyChanged("CaracteristicasEc")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DtoObraOficial() As Double
        Get
            Return _DtoObraOficial
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("DtoObraOficial")
            _DtoObraOficial = StructuralObject.SetValidValue(value, "DtoObraOficial")
            ReportPropertyChanged("DtoObraOficial")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ImporteDtoObraOficial() As Double
        Get
            Return _ImporteDtoObraOficial
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("ImporteDtoObraOficial")
            _ImporteDtoObraOficial = StructuralObject.SetValidValue(value, "ImporteDtoObraOficial")
            ReportPropertyChanged("ImporteDtoObraOficial")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PEMProyecto() As Double
        Get
            Return _PEMProyecto
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PEMProyecto")
            _PEMProyecto = StructuralObject.SetValidValue(value, "PEMProyecto")
            ReportPropertyChanged("PEMProyecto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ControlDocumental() As Double
        Get
            Return _ControlDocumental
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("ControlDocumental")
            _ControlDocumental = StructuralObject.SetValidValue(value, "ControlDocumental")
            ReportPropertyChanged("ControlDocumental")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ControlUrbanistico() As Double
        Get
            Return _ControlUrbanistico
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("ControlUrbanistico")
            _ControlUrbanistico = StructuralObject.SetValidValue(value, "ControlUrbanistico")
            ReportPropertyChanged("ControlUrbanistico")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroMinutas() As Integer
        Get
            Return _NumeroMinutas
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("NumeroMinutas")
            _NumeroMinutas = StructuralObject.SetValidValue(value, "NumeroMinutas")
            ReportPropertyChanged("NumeroMinutas")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ImporteMinutas() As Double
        Get
            Return _ImporteMinutas
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("ImporteMinutas")
            _ImporteMinutas = StructuralObject.SetValidValue(value, "ImporteMinutas")
            ReportPropertyChanged("ImporteMinutas")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ImporteTasas() As Double
        Get
            Return _ImporteTasas
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("ImporteTasas")
            _ImporteTasas = StructuralObject.SetValidValue(value, "ImporteTasas")
            ReportPropertyChanged("ImporteTasas")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ImporteCobrado() As Double
        Get
            Return _ImporteCobrado
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("ImporteCobrado")
            _ImporteCobrado = StructuralObject.SetValidValue(value, "ImporteCobrado")
            ReportPropertyChanged("ImporteCobrado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaUltimoCobro() As Nullable(Of DateTime)
        Get
            Return _FechaUltimoCobro
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' Like Fecha, this may be Nothing; it starts that way for entities built by the
            ' factory.
            ReportPropertyChanging("FechaUltimoCobro")
            _FechaUltimoCobro = StructuralObject.SetValidValue(value, "FechaUltimoCobro")
            ReportPropertyChanged("FechaUltimoCobro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property AportaCedula() As Double
        Get
            Return _AportaCedula
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("AportaCedula")
            _AportaCedula = StructuralObject.SetValidValue(value, "AportaCedula")
            ReportPropertyChanged("AportaCedula")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CosteUrgente() As Double
        Get
            Return _CosteUrgente
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("CosteUrgente")
            _CosteUrgente = StructuralObject.SetValidValue(value, "CosteUrgente")
            ReportPropertyChanged("CosteUrgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DtoReduccionReforma() As Double
        Get
            Return _DtoReduccionReforma
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("DtoReduccionReforma")
            _DtoReduccionReforma = StructuralObject.SetValidValue(value, "DtoReduccionReforma")
            ReportPropertyChanged("DtoReduccionReforma")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            ' True lets Observaciones be Nothing. TieneAdvertencia treats Nothing the same as an
            ' empty string.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property EsUrgente() As Boolean
        Get
            Return _EsUrgente
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("EsUrgente")
            _EsUrgente = StructuralObject.SetValidValue(value, "EsUrgente")
            ReportPropertyChanged("EsUrgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PrecioVisadoCalculado() As Double
        Get
            Return _PrecioVisadoCalculado
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PrecioVisadoCalculado")
            _PrecioVisadoCalculado = StructuralObject.SetValidValue(value, "PrecioVisadoCalculado")
            ReportPropertyChanged("PrecioVisadoCalculado")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_calculoscostesvisado_Documentos", "Documentos")>
    Public Property Documentos() As Documentos
        Get
            ' Value is Nothing while no Documentos is related or loaded. Both strings must match
            ' the model's association and end names exactly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_calculoscostesvisado_Documentos", "Documentos").Value
        End Get
        Set(ByVal value As Documentos)
            ' Assigning a Documentos relates it through the association; assigning Nothing removes
            ' the relationship.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_calculoscostesvisado_Documentos", "Documentos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            ' Returns the EntityReference itself, so callers can Load it or inspect its EntityKey
            ' without reading Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_calculoscostesvisado_Documentos", "Documentos")
        End Get
        Set(ByVal value As EntityReference(Of Documentos))
            ' Nothing is ignored. A non-Nothing reference is attached with
            ' InitializeRelatedReference, as needed when it arrives through DataContract
            ' deserialization.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_calculoscostesvisado_Documentos", "Documentos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_desglosedocumentos_calculoscostesvisado", "desglosedocumentos")>
    Public Property desglosedocumentos() As EntityCollection(Of desglosedocumentos)
        Get
            ' Returns the live EntityCollection held by the RelationshipManager, never Nothing.
            ' Adding or removing items on it changes the relationship itself.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of desglosedocumentos)("BRISATRAModel.FK_desglosedocumentos_calculoscostesvisado", "desglosedocumentos")
        End Get
        Set(ByVal value As EntityCollection(Of desglosedocumentos))
            ' Nothing is ignored. Otherwise the given collection is connected with
            ' InitializeRelatedCollection instead of copying items one by one.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of desglosedocumentos)("BRISATRAModel.FK_desglosedocumentos_calculoscostesvisado", "desglosedocumentos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_desgloseusos_calculoscostesvisado", "desgloseusos")>
    Public Property desgloseusos() As EntityCollection(Of desgloseusos)
        Get
            ' Uses the same pattern as desglosedocumentos, on its own association; the association
            ' and end strings must match the model exactly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of desgloseusos)("BRISATRAModel.FK_desgloseusos_calculoscostesvisado", "desgloseusos")
        End Get
        Set(ByVal value As EntityCollection(Of desgloseusos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of desgloseusos)("BRISATRAModel.FK_desgloseusos_calculoscostesvisado", "desgloseusos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This property has no EdmScalarProperty or DataMember attribute, so it is neither stored nor
    ''' serialized and raises no change notification of its own.
    ''' </summary>
    Public ReadOnly Property PorcentajePEM_C_P As Double?
        Get
            ' Returns Nothing instead of dividing by zero. With Double division, a zero
            ' PEMCalculado would otherwise yield Infinity or NaN rather than an exception.
            If PEMCalculado = 0 Then Return Nothing
            ' Gives the percentage by which PEMProyecto differs from PEMCalculado. For example,
            ' PEMProyecto 120000 and PEMCalculado 100000 give 120000*100/100000-100 = 20, and a
            ' PEMProyecto of 80000 gives -20.
            Return PEMProyecto * 100 / PEMCalculado - 100
        End Get
    End Property

    ''' <summary>
    ''' Computed on every read from two stored amounts; it is unmapped and not serialized.
    ''' </summary>
    Public ReadOnly Property IVA As Double
        Get
            ' Subtracts PrecioVisado from ImporteTasas and rounds to two decimals, with midpoints
            ' going away from zero. For example, ImporteTasas 10.125 and PrecioVisado 10 give
            ' 0.125, which becomes 0.13, where the default banker's rounding would give 0.12. The
            ' result is negative when PrecioVisado is larger.
            Return Math.Round(ImporteTasas - PrecioVisado, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property TieneAdvertencia As Boolean
        Get
            ' True only for a non-empty Observaciones; a string of spaces still counts as a
            ' warning.
            Return Me.Observaciones IsNot Nothing AndAlso Me.Observaciones <> ""
        End Get
    End Property

    ''' <summary>
    ''' The derived properties have no setters that report changes, so this raises PropertyChanged
    ''' for them. Call it after changing PEMProyecto, PEMCalculado or Observaciones so that bound
    ''' controls re-read the derived values.
    ''' </summary>
    Public Sub RefrescaCamposSoloLectura()
        ' StructuralObject.OnPropertyChanged only raises the PropertyChanged event; it does not
        ' mark anything modified in the change tracker.
        OnPropertyChanged("PorcentajePEM_C_P")
        OnPropertyChanged("TieneAdvertencia")
    End Sub
End Class

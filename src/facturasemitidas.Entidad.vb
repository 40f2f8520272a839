Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="facturasemitidas")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class facturasemitidas
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields. Each Nullable one matches a property mapped with IsNullable:=True.
    ''' </summary>
    Private _idFactura As Integer
    ''' <summary>
    ''' String fields start as Nothing on an instance made with New rather than the factory. The
    ''' required ones only refuse Nothing when a value goes through their setter, so a bare instance
    ''' can still hold Nothing in NumeroFactura, NIF and the other non-nullable strings.
    ''' </summary>
    Private _NumeroFactura As String
    Private _FechaFactura As Nullable(Of DateTime)
    ''' <summary>
    ''' Unlike the Nullable(Of DateTime) fields around it, this one can never be Nothing. An
    ''' instance built with New and never given a FechaEmision holds DateTime.MinValue, the default
    ''' of the type, rather than an empty date.
    ''' </summary>
    Private _FechaEmision As DateTime
    Private _idTipo As Integer
    Private _NIF As String
    Private _RazonSocial As String
    Private _idTipoDomicilio As Nullable(Of Integer)
    Private _Domicilio As String
    Private _CodigoPostal As String
    Private _Provincia As String
    Private _Poblacion As String
    Private _Nacion As String
    ''' <summary>
    ''' All amounts, rates and totals are Double, which is binary floating point. Adding 0.1 and 0.2
    ''' gives 0.30000000000000004, so comparing a stored total with the sum of its parts using = can
    ''' fail by a tiny margin. Compare after rounding or within a tolerance.
    ''' </summary>
    Private _BaseImponible1 As Double
    Private _BaseImponible2 As Double
    Private _BaseImponible3 As Double
    Private _PorcentajeIVA1 As Double
    Private _PorcentajeIVA2 As Double
    Private _PorcentajeIVA3 As Double
    Private _ImporteIVA1 As Double
    Private _ImporteIVA2 As Double
    Private _ImporteIVA3 As Double
    ''' <summary>
    ''' Both are required Doubles with a default of 0, so a bare instance reads as a zero total with
    ''' nothing paid.
    ''' </summary>
    Private _TotalFactura As Double
    Private _ImportePagado As Double
    ''' <summary>
    ''' FechaPago, FechaContabilizacion and FechaImpresion are nullable and the factory does not
    ''' take them, so each stays Nothing on a new invoice until code assigns it.
    ''' </summary>
    Private _FechaPago As Nullable(Of DateTime)
    Private _FechaContabilizacion As Nullable(Of DateTime)
    Private _PorcentajeIRPF As Double
    Private _CuotaIRPF As Double
    Private _NL3 As Double
    Private _Observaciones As String
    Private _NumeroExpedienteDocumento As String
    Private _CodigoMinuta As String
    Private _FechaImpresion As Nullable(Of DateTime)
    ''' <summary>
    ''' An Integer, so an unset year reads as 0, not Nothing.
    ''' </summary>
    Private _AnnoExpediente As Integer
    ''' <summary>
    ''' idDocumento, idAsiento, idSerieFactura and idFacturaRectificativa sit beside navigation
    ''' properties with related names, but each is its own field with its own setter. None of the
    ''' scalar setters in this class writes a navigation property, and none of the navigation
    ''' setters writes these fields.
    ''' </summary>
    Private _idDocumento As Nullable(Of Integer)
    Private _idSerieFactura As Integer
    Private _idAsiento As Nullable(Of Integer)
    Private _FormaPago As Integer
    Private _CodigoMunicipio As String
    Private _CuentaContable As String
    Private _idFacturaRectificativa As Nullable(Of Integer)
    Private _idPais As Nullable(Of Integer)
    Private _idAplicacion As Nullable(Of Integer)
    ''' <summary>
    ''' _Aplicacion and _idAplicacion are separate columns, one a required Integer and the other a
    ''' nullable Integer. Assigning one leaves the other unchanged.
    ''' </summary>
    Private _Aplicacion As Integer

    ''' <summary>
    ''' Fills only the columns that cannot be null. FechaFactura stays Nothing, so a new invoice
    ''' counts as a pre-invoice until it is dated. Any string argument passed as Nothing is rejected
    ''' by SetValidValue. The object is not added to any context, and only idSerieFactura is set,
    ''' not the seriesfacturas navigation.
    ''' </summary>
    Public Shared Function Createfacturasemitidas(ByVal idFactura As Integer, ByVal numeroFactura As String, ByVal fechaEmision As Date, ByVal idTipo As Integer, ByVal nIF As String, ByVal razonSocial As String, ByVal domicilio As String, ByVal codigoPostal As String, ByVal provincia As String, ByVal poblacion As String, ByVal nacion As String, ByVal baseImponible1 As Double, ByVal baseImponible2 As Double, ByVal baseImponible3 As Double, ByVal porcentajeIVA1 As Double, ByVal porcentajeIVA2 As Double, ByVal porcentajeIVA3 As Double, ByVal importeIVA1 As Double, ByVal importeIVA2 As Double, ByVal importeIVA3 As Double, ByVal totalFactura As Double, ByVal importePagado As Double, ByVal porcentajeIRPF As Double, ByVal cuotaIRPF As Double, ByVal nL3 As Double, ByVal observaciones As String, ByVal codigoMinuta As String, ByVal annoExpediente As Integer, ByVal idSerieFactura As Integer, ByVal formaPago As Integer, ByVal aplicacion As Integer) As facturasemitidas
        ' The new instance belongs to no context, so the setter calls below raise their
        ' property-change notifications without any change tracker recording them. Tracking begins
        ' only once the object is added to or attached to a context.
        Dim facturasemitidas As New facturasemitidas()
        ' Because the idFactura setter skips equal values, passing 0 leaves the field at its
        ' default 0 and raises no notification. Any other value goes through the full report
        ' sequence.
        facturasemitidas.idFactura = idFactura
        ' This is the first of the required strings. If numeroFactura is Nothing, SetValidValue
        ' throws here, the remaining assignments never run, and the caller gets the exception
        ' instead of a half-filled invoice.
        facturasemitidas.NumeroFactura = numeroFactura
        ' FechaEmision is separate from FechaFactura. None of the derived properties in this class
        ' read it.
        facturasemitidas.FechaEmision = fechaEmision
        ' The assignments do not read one another, so their order does not change the result.
        ' Order matters only for which Nothing string fails first: with both nIF and domicilio
        ' Nothing, the exception comes from the NIF setter.
        facturasemitidas.idTipo = idTipo
        facturasemitidas.NIF = nIF
        facturasemitidas.RazonSocial = razonSocial
        facturasemitidas.Domicilio = domicilio
        facturasemitidas.CodigoPostal = codigoPostal
        facturasemitidas.Provincia = provincia
        facturasemitidas.Poblacion = poblacion
        facturasemitidas.Nacion = nacion
        facturasemitidas.BaseImponible1 = baseImponible1
        facturasemitidas.BaseImponible2 = baseImponible2
        facturasemitidas.BaseImponible3 = baseImponible3
        facturasemitidas.PorcentajeIVA1 = porcentajeIVA1
        facturasemitidas.PorcentajeIVA2 = porcentajeIVA2
        facturasemitidas.PorcentajeIVA3 = porcentajeIVA3
        facturasemitidas.ImporteIVA1 = importeIVA1
        facturasemitidas.ImporteIVA2 = importeIVA2
        facturasemitidas.ImporteIVA3 = importeIVA3
        ' The factory copies every amount without arithmetic. With bases 100 and 50, VAT amounts
        ' 21 and 10.5 and no IRPF, the stored total is whatever totalFactura holds, whether or not
        ' it equals 181.5.
        facturasemitidas.TotalFactura = totalFactura
        facturasemitidas.ImportePagado = importePagado
        facturasemitidas.PorcentajeIRPF = porcentajeIRPF
        facturasemitidas.CuotaIRPF = cuotaIRPF
        facturasemitidas.NL3 = nL3
        facturasemitidas.Observaciones = observaciones
        facturasemitidas.CodigoMinuta = codigoMinuta
        ' AnnoExpediente is required and must be passed. The nullable NumeroExpedienteDocumento is
        ' left Nothing here.
        facturasemitidas.AnnoExpediente = annoExpediente
        ' This sets only the key value. The seriesfacturas reference stays empty until it is
        ' loaded or attached.
        facturasemitidas.idSerieFactura = idSerieFactura
        facturasemitidas.FormaPago = formaPago
        ' Aplicacion is required and set, while idAplicacion is left Nothing. A caller that needs
        ' both must assign idAplicacion after the factory returns.
        facturasemitidas.Aplicacion = aplicacion
        Return facturasemitidas
    End Function

    ''' <summary>
    ''' Entity key. Unlike the other setters, it reports a change only when the value really
    ''' differs. Changing the key of an entity the context already tracks is refused by the change
    ''' tracker.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFactura() As Integer
        Get
            Return _idFactura
        End Get
        Set(ByVal value As Integer)
            If (_idFactura <> value) Then
                ReportPropertyChanging("idFactura")
                ' An Integer gives SetValidValue no Nothing to refuse, so the value it is given is
                ' what gets stored. The call keeps the same shape as the other setters.
                _idFactura = StructuralObject.SetValidValue(value, "idFactura")
                ReportPropertyChanged("idFactura")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsNullable:=False here and the False passed to SetValidValue in the setter state the same
    ''' rule in two places. Changing one without the other leaves the model and the setter
    ''' disagreeing about whether NumeroFactura may be Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroFactura() As String
        Get
            Return _NumeroFactura
        End Get
        Set(ByVal value As String)
            ' Every assignment, even of the same value, is reported, so the property can be marked
            ' modified. This holds for all the scalar setters below apart from idFactura.
            ReportPropertyChanging("NumeroFactura")
            ' The False argument means Nothing is refused. This value also feeds the file paths
            ' and the QR link, where pre-invoices need a "/" in it.
            _NumeroFactura = StructuralObject.SetValidValue(value, False, "NumeroFactura")
            ' The name passed here must be the same string as in the ReportPropertyChanging call
            ' above, and both must match the property name. The change tracker pairs the two calls
            ' and records the change under that name.
            ReportPropertyChanged("NumeroFactura")
        End Set
    End Property

    ''' <summary>
    ''' The Nullable(Of DateTime) overload of SetValidValue takes no nullable flag, because Nothing
    ''' is already a valid value of the type itself.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFactura() As Nullable(Of DateTime)
        Get
            ' Nothing here marks a pre-invoice. Tipo, both file paths, EnlaceQR and QRVisible all
            ' branch on HasValue.
            Return _FechaFactura
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaFactura")
            _FechaFactura = StructuralObject.SetValidValue(value, "FechaFactura")
            ReportPropertyChanged("FechaFactura")
        End Set
    End Property

    ''' <summary>
    ''' FechaEmision is a plain DateTime. Assigning Nothing to it in Visual Basic does not fail but
    ''' converts to the type's default, DateTime.MinValue, and that is the value stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaEmision() As DateTime
        Get
            Return _FechaEmision
        End Get
        Set(ByVal value As DateTime)
            ReportPropertyChanging("FechaEmision")
            _FechaEmision = StructuralObject.SetValidValue(value, "FechaEmision")
            ReportPropertyChanged("FechaEmision")
        End Set
    End Property

    ''' <summary>
    ''' idTipo is a required Integer with no range check in the setter, so any number is accepted,
    ''' including 0 and negatives.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTipo() As Integer
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

    ''' <summary>
    ''' Only Nothing is refused for the required strings. An empty string passes SetValidValue and
    ''' is stored as it is.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NIF() As String
        Get
            Return _NIF
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NIF")
            ' This value is not placed in the QR link. EnlaceQR uses Enumeraciones.CIFEmpresa
            ' instead.
            _NIF = StructuralObject.SetValidValue(value, False, "NIF")
            ReportPropertyChanged("NIF")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, False, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property

    ''' <summary>
    ''' idTipoDomicilio is nullable, so Nothing and 0 are different states: Nothing means no value
    ''' was set, while 0 is a stored number.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoDomicilio() As Nullable(Of Integer)
        Get
            Return _idTipoDomicilio
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDomicilio")
            _idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Domicilio() As String
        Get
            Return _Domicilio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Domicilio")
            _Domicilio = StructuralObject.SetValidValue(value, False, "Domicilio")
            ReportPropertyChanged("Domicilio")
        End Set
    End Property

    ''' <summary>
    ''' CodigoPostal is a string, so a code written with a leading zero keeps it exactly as entered.
    ''' Nothing here checks its length or that it holds digits.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(value, False, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Provincia() As String
        Get
            Return _Provincia
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Provincia")
            _Provincia = StructuralObject.SetValidValue(value, False, "Provincia")
            ReportPropertyChanged("Provincia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Poblacion() As String
        Get
            Return _Poblacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Poblacion")
            _Poblacion = StructuralObject.SetValidValue(value, False, "Poblacion")
            ReportPropertyChanged("Poblacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Nacion() As String
        Get
            Return _Nacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nacion")
            _Nacion = StructuralObject.SetValidValue(value, False, "Nacion")
            ReportPropertyChanged("Nacion")
        End Set
    End Property

    ''' <summary>
    ''' The Double setters have no range check, so a negative base, rate or amount is stored as
    ''' given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property BaseImponible1() As Double
        Get
            ' The three bases, rates and VAT amounts are stored independently. Nothing in this
            ' class works out ImporteIVA from base and rate, or checks that they agree.
            Return _BaseImponible1
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("BaseImponible1")
            _BaseImponible1 = StructuralObject.SetValidValue(value, "BaseImponible1")
            ReportPropertyChanged("BaseImponible1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property BaseImponible2() As Double
        Get
            Return _BaseImponible2
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("BaseImponible2")
            _BaseImponible2 = StructuralObject.SetValidValue(value, "BaseImponible2")
            ReportPropertyChanged("BaseImponible2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property BaseImponible3() As Double
        Get
            Return _BaseImponible3
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("BaseImponible3")
            _BaseImponible3 = StructuralObject.SetValidValue(value, "BaseImponible3")
            ReportPropertyChanged("BaseImponible3")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PorcentajeIVA1() As Double
        Get
            Return _PorcentajeIVA1
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PorcentajeIVA1")
            _PorcentajeIVA1 = StructuralObject.SetValidValue(value, "PorcentajeIVA1")
            ReportPropertyChanged("PorcentajeIVA1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PorcentajeIVA2() As Double
        Get
            Return _PorcentajeIVA2
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PorcentajeIVA2")
            _PorcentajeIVA2 = StructuralObject.SetValidValue(value, "PorcentajeIVA2")
            ReportPropertyChanged("PorcentajeIVA2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PorcentajeIVA3() As Double
        Get
            Return _PorcentajeIVA3
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PorcentajeIVA3")
            _PorcentajeIVA3 = StructuralObject.SetValidValue(value, "PorcentajeIVA3")
            ReportPropertyChanged("PorcentajeIVA3")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImporteIVA1() As Double
        Get
            Return _ImporteIVA1
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("ImporteIVA1")
            _ImporteIVA1 = StructuralObject.SetValidValue(value, "ImporteIVA1")
            ReportPropertyChanged("ImporteIVA1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImporteIVA2() As Double
        Get
            Return _ImporteIVA2
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("ImporteIVA2")
            _ImporteIVA2 = StructuralObject.SetValidValue(value, "ImporteIVA2")
            ReportPropertyChanged("ImporteIVA2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImporteIVA3() As Double
        Get
            Return _ImporteIVA3
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("ImporteIVA3")
            _ImporteIVA3 = StructuralObject.SetValidValue(value, "ImporteIVA3")
            ReportPropertyChanged("ImporteIVA3")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TotalFactura() As Double
        Get
            ' TotalFactura is stored, not derived. ImportePendiente subtracts from it, while the
            ' QR link uses TotalFacturaSinIRPF instead.
            Return _TotalFactura
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("TotalFactura")
            _TotalFactura = StructuralObject.SetValidValue(value, "TotalFactura")
            ReportPropertyChanged("TotalFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImportePagado() As Double
        Get
            ' This is a stored column. Nothing in this class adds up Pagos into it.
            Return _ImportePagado
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("ImportePagado")
            _ImportePagado = StructuralObject.SetValidValue(value, "ImportePagado")
            ReportPropertyChanged("ImportePagado")
        End Set
    End Property

    ''' <summary>
    ''' ImportePagado and FechaPago are set independently. Raising the paid amount does not date the
    ''' payment, and setting FechaPago leaves ImportePagado unchanged.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPago() As Nullable(Of DateTime)
        Get
            Return _FechaPago
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaPago")
            _FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            ReportPropertyChanged("FechaPago")
        End Set
    End Property

    ''' <summary>
    ''' FechaContabilizacion and idAsiento are separate members, and setting either one leaves the
    ''' other as it was.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaContabilizacion() As Nullable(Of DateTime)
        Get
            Return _FechaContabilizacion
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaContabilizacion")
            _FechaContabilizacion = StructuralObject.SetValidValue(value, "FechaContabilizacion")
            ReportPropertyChanged("FechaContabilizacion")
        End Set
    End Property

    ''' <summary>
    ''' PorcentajeIRPF and CuotaIRPF are stored independently. With a base of 100 and a rate of 15,
    ''' CuotaIRPF keeps whatever was assigned to it, because no setter here works out 15 from the
    ''' other two.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PorcentajeIRPF() As Double
        Get
            Return _PorcentajeIRPF
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PorcentajeIRPF")
            _PorcentajeIRPF = StructuralObject.SetValidValue(value, "PorcentajeIRPF")
            ReportPropertyChanged("PorcentajeIRPF")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CuotaIRPF() As Double
        Get
            ' This is left out of TotalFacturaSinIRPF, and so out of the QR amount.
            Return _CuotaIRPF
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("CuotaIRPF")
            _CuotaIRPF = StructuralObject.SetValidValue(value, "CuotaIRPF")
            ReportPropertyChanged("CuotaIRPF")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NL3() As Double
        Get
            Return _NL3
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("NL3")
            _NL3 = StructuralObject.SetValidValue(value, "NL3")
            ReportPropertyChanged("NL3")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            ' This cannot be null, so pass an empty string when there are no remarks.
            _Observaciones = StructuralObject.SetValidValue(value, False, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    ''' <summary>
    ''' Unlike AnnoExpediente, which is a required Integer, this document number may be Nothing, and
    ''' the factory does not set it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroExpedienteDocumento() As String
        Get
            Return _NumeroExpedienteDocumento
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroExpedienteDocumento")
            ' True allows Nothing here, as it does for CodigoMunicipio and CuentaContable.
            _NumeroExpedienteDocumento = StructuralObject.SetValidValue(value, True, "NumeroExpedienteDocumento")
            ReportPropertyChanged("NumeroExpedienteDocumento")
        End Set
    End Property

    ''' <summary>
    ''' CodigoMinuta is required, so the factory must receive a value that is not Nothing, and any
    ''' later assignment of Nothing throws.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CodigoMinuta() As String
        Get
            Return _CodigoMinuta
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoMinuta")
            _CodigoMinuta = StructuralObject.SetValidValue(value, False, "CodigoMinuta")
            ReportPropertyChanged("CodigoMinuta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaImpresion() As Nullable(Of DateTime)
        Get
            Return _FechaImpresion
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaImpresion")
            _FechaImpresion = StructuralObject.SetValidValue(value, "FechaImpresion")
            ReportPropertyChanged("FechaImpresion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property AnnoExpediente() As Integer
        Get
            Return _AnnoExpediente
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("AnnoExpediente")
            _AnnoExpediente = StructuralObject.SetValidValue(value, "AnnoExpediente")
            ReportPropertyChanged("AnnoExpediente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idDocumento() As Nullable(Of Integer)
        Get
            Return _idDocumento
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idDocumento")
            _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            ReportPropertyChanged("idDocumento")
        End Set
    End Property

    ''' <summary>
    ''' This setter writes only the scalar field. Assigning a new idSerieFactura after creation does
    ''' not, through this setter, replace a seriesfacturas entity already held on the invoice.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idSerieFactura() As Integer
        Get
            Return _idSerieFactura
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idSerieFactura")
            _idSerieFactura = StructuralObject.SetValidValue(value, "idSerieFactura")
            ReportPropertyChanged("idSerieFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAsiento() As Nullable(Of Integer)
        Get
            Return _idAsiento
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idAsiento")
            _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            ReportPropertyChanged("idAsiento")
        End Set
    End Property

    ''' <summary>
    ''' FormaPago is a required Integer with no check on its value, and this class gives no meaning
    ''' to any particular number.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FormaPago() As Integer
        Get
            Return _FormaPago
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("FormaPago")
            _FormaPago = StructuralObject.SetValidValue(value, "FormaPago")
            ReportPropertyChanged("FormaPago")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoMunicipio")
            _CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CuentaContable() As String
        Get
            Return _CuentaContable
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CuentaContable")
            _CuentaContable = StructuralObject.SetValidValue(value, True, "CuentaContable")
            ReportPropertyChanged("CuentaContable")
        End Set
    End Property

    ''' <summary>
    ''' idFacturaRectificativa is a nullable Integer beside the facturasemitidas2 navigation.
    ''' Neither setter writes the other, so each has to be set on its own.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFacturaRectificativa() As Nullable(Of Integer)
        Get
            Return _idFacturaRectificativa
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idFacturaRectificativa")
            _idFacturaRectificativa = StructuralObject.SetValidValue(value, "idFacturaRectificativa")
            ReportPropertyChanged("idFacturaRectificativa")
        End Set
    End Property

    ''' <summary>
    ''' idPais is nullable and the factory does not set it. As with the other nullable ids, Nothing
    ''' and 0 are distinct values.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPais() As Nullable(Of Integer)
        Get
            Return _idPais
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idPais")
            _idPais = StructuralObject.SetValidValue(value, "idPais")
            ReportPropertyChanged("idPais")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAplicacion() As Nullable(Of Integer)
        Get
            Return _idAplicacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idAplicacion")
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Aplicacion() As Integer
        Get
            ' A plain Integer, not AplicacionFacturaEnum. Any number is accepted, so only 0 and 1
            ' have names.
            Return _Aplicacion
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Aplicacion")
            _Aplicacion = StructuralObject.SetValidValue(value, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
        End Set
    End Property

    ''' <summary>
    ''' XML and SOAP serializers skip every navigation property, so the graph is not walked. The
    ''' DataContract serializer still includes them, and IsReference on the class lets it handle the
    ''' cycles.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_asientos", "asientos")>
    Public Property asientos() As asientos
        Get
            ' Value is Nothing when the link was never loaded or does not exist. Assigning Nothing
            ' through the setter removes the link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_facturasemitidas_asientos", "asientos").Value
        End Get
        Set(ByVal value As asientos)
            ' When this invoice and the assigned asientos are attached to the same context, the
            ' assignment records a relationship change that SaveChanges writes. Both ends must
            ' belong to the same context for the link to be made.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_facturasemitidas_asientos", "asientos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' The Reference properties expose the EntityReference itself. It offers Load to fetch the
    ''' related asientos and EntityKey to read its key without loading it.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property asientosReference() As EntityReference(Of asientos)
        Get
            ' The association and role names are plain strings checked only at run time. They must
            ' match the model exactly, or the relationship manager throws.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_facturasemitidas_asientos", "asientos")
        End Get
        Set(ByVal value As EntityReference(Of asientos))
            ' Nothing is ignored, so assigning an empty reference leaves the current one in place.
            ' The same rule applies to every Reference and collection setter in this class.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("BRISATRAModel.FK_facturasemitidas_asientos", "asientos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The attribute names the namespace and the association separately, while the getter and
    ''' setter pass the namespace-qualified name. The attribute feeds the model metadata and the
    ''' strings drive the relationship manager at run time, so both must name the same association
    ''' and role.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesfacturasemitidas_facturasemitidas", "detallesfacturasemitidas")>
    Public Property detallesfacturasemitidas() As EntityCollection(Of detallesfacturasemitidas)
        Get
            ' Invoice lines. The totals here come from the stored header columns, not from these
            ' lines.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesfacturasemitidas)("BRISATRAModel.FK_detallesfacturasemitidas_facturasemitidas", "detallesfacturasemitidas")
        End Get
        Set(ByVal value As EntityCollection(Of detallesfacturasemitidas))
            If (Not value Is Nothing) Then
                ' InitializeRelatedCollection installs the given collection as this association's
                ' end for the invoice. This is how a deserialized collection is put back in place
                ' when the graph is rebuilt.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesfacturasemitidas)("BRISATRAModel.FK_detallesfacturasemitidas_facturasemitidas", "detallesfacturasemitidas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesmovimientoscaja_facturasemitidas", "detallesmovimientoscaja")>
    Public Property detallesmovimientoscaja() As EntityCollection(Of detallesmovimientoscaja)
        Get
            ' Whether this collection already holds rows depends on how the invoice was fetched.
            ' For an attached invoice, calling Load on it reads the related rows from the
            ' database.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesmovimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_facturasemitidas", "detallesmovimientoscaja")
        End Get
        Set(ByVal value As EntityCollection(Of detallesmovimientoscaja))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesmovimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_facturasemitidas", "detallesmovimientoscaja", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_Documentos", "Documentos")>
    Public Property Documentos() As Documentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_facturasemitidas_Documentos", "Documentos").Value
        End Get
        Set(ByVal value As Documentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_facturasemitidas_Documentos", "Documentos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_facturasemitidas_Documentos", "Documentos")
        End Get
        Set(ByVal value As EntityReference(Of Documentos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_facturasemitidas_Documentos", "Documentos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_Enumeraciones", "Enumeraciones")>
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Enumeraciones, Enumeraciones1 and Enumeraciones2 all point to the same type. Only
            ' the association name tells them apart, so swapping those strings links the wrong
            ' entry.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_Enumeraciones", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Assigning here moves only the FK_facturasemitidas_Enumeraciones link. Enumeraciones1
            ' and Enumeraciones2 keep whatever they held, even if the same entry is assigned to
            ' all three.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_Enumeraciones", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_Enumeraciones1", "Enumeraciones")>
    Public Property Enumeraciones1() As Enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_Enumeraciones1", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_Enumeraciones1", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Enumeraciones1Reference() As EntityReference(Of Enumeraciones)
        Get
            ' This reads the same EntityReference that the Enumeraciones1 getter unwraps, so
            ' loading it here makes the entry available through Enumeraciones1.Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_Enumeraciones1", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_Enumeraciones1", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_enumeraciones2_pais", "Enumeraciones")>
    Public Property Enumeraciones2() As Enumeraciones
        Get
            ' The association name is written in lowercase here, unlike the other two
            ' Enumeraciones links. It is matched as text, so it must stay exactly as the model
            ' spells it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_enumeraciones2_pais", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_enumeraciones2_pais", "Enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Enumeraciones2Reference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_enumeraciones2_pais", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_facturasemitidas_enumeraciones2_pais", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both ends of this self-relationship are declared on the same class, with role
    ''' facturasemitidas1 for the collection and facturasemitidas for the single end, so one invoice
    ''' can sit at either end.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_facturasemitidas", "facturasemitidas1")>
    Public Property facturasemitidas1() As EntityCollection(Of facturasemitidas)
        Get
            ' The collection end of the self-relationship. DescripcionFacturasRectificadas lists
            ' these invoices. Adding an invoice here makes the context set that invoice's
            ' facturasemitidas2 to this one.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_facturasemitidas", "facturasemitidas1")
        End Get
        Set(ByVal value As EntityCollection(Of facturasemitidas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_facturasemitidas", "facturasemitidas1", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_facturasemitidas", "facturasemitidas")>
    Public Property facturasemitidas2() As facturasemitidas
        Get
            ' The single end of the same association as facturasemitidas1. Setting it here also
            ' updates the other invoice's collection.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_facturasemitidas", "facturasemitidas").Value
        End Get
        Set(ByVal value As facturasemitidas)
            ' The role string here is facturasemitidas, not the property name facturasemitidas2,
            ' so renaming the property does not touch the association. The strings in the getter,
            ' the setter and the Reference property must still agree.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_facturasemitidas", "facturasemitidas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property facturasemitidas2Reference() As EntityReference(Of facturasemitidas)
        Get
            ' This is the reference for the single end of the self-relationship. Its EntityKey
            ' gives the related invoice's key without loading that invoice.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_facturasemitidas", "facturasemitidas")
        End Get
        Set(ByVal value As EntityReference(Of facturasemitidas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_facturasemitidas", "facturasemitidas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_Municipios", "Municipios")>
    Public Property Municipios() As Municipios
        Get
            ' Municipios and CodigoMunicipio are separate members: CodigoMunicipio is a nullable
            ' string column and Municipios is the related entity. Neither getter nor setter here
            ' writes the other.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_facturasemitidas_Municipios", "Municipios").Value
        End Get
        Set(ByVal value As Municipios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_facturasemitidas_Municipios", "Municipios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property MunicipiosReference() As EntityReference(Of Municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_facturasemitidas_Municipios", "Municipios")
        End Get
        Set(ByVal value As EntityReference(Of Municipios))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_facturasemitidas_Municipios", "Municipios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_seriesfacturas", "seriesfacturas")>
    Public Property seriesfacturas() As seriesfacturas
        Get
            ' Tipo, and the folder built for undated invoices, read this. It must be loaded before
            ' either is used, or they throw on Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_facturasemitidas_seriesfacturas", "seriesfacturas").Value
        End Get
        Set(ByVal value As seriesfacturas)
            ' Assigning a series here changes the relationship only, and this setter does not
            ' write idSerieFactura.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_facturasemitidas_seriesfacturas", "seriesfacturas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property seriesfacturasReference() As EntityReference(Of seriesfacturas)
        Get
            ' For an attached invoice, calling Load on this reference fetches the series. That
            ' lets the members that read seriesfacturas work on an invoice that was loaded without
            ' it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_facturasemitidas_seriesfacturas", "seriesfacturas")
        End Get
        Set(ByVal value As EntityReference(Of seriesfacturas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_facturasemitidas_seriesfacturas", "seriesfacturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_liquidaciones_facturasemitidas", "liquidaciones")>
    Public Property liquidaciones() As EntityCollection(Of liquidaciones)
        Get
            ' Adding an item to this collection, or to Pagos, registrosverifactu or
            ' tramitacioneslicencias, links that item to this invoice through the named
            ' association. Removing it removes that relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidaciones)("BRISATRAModel.FK_liquidaciones_facturasemitidas", "liquidaciones")
        End Get
        Set(ByVal value As EntityCollection(Of liquidaciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidaciones)("BRISATRAModel.FK_liquidaciones_facturasemitidas", "liquidaciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Pagos_facturasemitidas", "Pagos")>
    Public Property Pagos() As EntityCollection(Of Pagos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Pagos)("BRISATRAModel.FK_Pagos_facturasemitidas", "Pagos")
        End Get
        Set(ByVal value As EntityCollection(Of Pagos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Pagos)("BRISATRAModel.FK_Pagos_facturasemitidas", "Pagos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_registrosverifactu_facturas", "registrosverifactu")>
    Public Property registrosverifactu() As EntityCollection(Of registrosverifactu)
        Get
            ' EstadoVerifactu and UltimoRegistroVerifactu read this. An empty collection yields
            ' SIN_REGISTROS.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_facturas", "registrosverifactu")
        End Get
        Set(ByVal value As EntityCollection(Of registrosverifactu))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_facturas", "registrosverifactu", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_facturasemitidas", "tramitacioneslicencias")>
    Public Property tramitacioneslicencias() As EntityCollection(Of tramitacioneslicencias)
        Get
            ' Each collection getter asks the relationship manager for its end by association and
            ' role name on every call. The property holds no field of its own, and the result
            ' reflects the manager's current state.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_facturasemitidas", "tramitacioneslicencias")
        End Get
        Set(ByVal value As EntityCollection(Of tramitacioneslicencias))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_facturasemitidas", "tramitacioneslicencias", value)
            End If
        End Set
    End Property

End Class

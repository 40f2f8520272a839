' Defines the Entity Framework entity for a received invoice: scalar columns, navigation
' properties to related entities, and a few computed totals. Every scalar setter runs the same
' sequence: a partial Changing hook, ReportPropertyChanging, a check through
' StructuralObject.SetValidValue, the field write, ReportPropertyChanged, and a partial Changed
' hook. That sequence lets the object context's change tracker and any PropertyChanged listeners
' see each assignment. Navigation properties keep no fields of their own; they read and write
' through the RelationshipManager, keyed by association name and target role. The computed
' properties in the Extensiones region recalculate on every read, and RefrescaExtensiones must be
' called before bound views learn that those values changed. DataContract with IsReference lets
' the object graph, which can loop back to the same invoice, serialize shared objects once instead
' of recursing through them.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="FacturasRecibidas")>
<DataContract(IsReference:=True)>
Partial Public Class FacturasRecibidas
    Inherits EntityObject

    ''' <summary>
    ''' Payment states with no explicit values, so the members number from 0 in declaration order:
    ''' SIN_PAGAR is 0, PAGADO is 4 and EMITIDO_RECIBO is 7. Any integer saved from this enum
    ''' depends on that order, so a member inserted in the middle would shift every later value and
    ''' change the meaning of integers already stored.
    ''' </summary>
    Public Enum EstadosPagoEnum
        SIN_PAGAR
        AUTORIZADO_PAGO
        GENERADO_DOCUMENTO_PAGO
        EMITIDO_DOCUMENTO_DE_PAGO
        PAGADO
        DOMICILIACION_BANCARIA
        ''' <summary>
        ''' ANULADO here is 6, while the member of the same name in EstadosVisadoEnum is 3. The two
        ''' belong to different enum types, so their integers can't be compared with each other
        ''' directly.
        ''' </summary>
        ANULADO
        EMITIDO_RECIBO
    End Enum

    ''' <summary>
    ''' Approval states numbered 0 to 3 in declaration order: PENDIENTE_DE_VISADO 0, VISADO 1,
    ''' ARCHIVADO 2, ANULADO 3. The class stores EstadoVisado as a plain nullable integer and never
    ''' converts it to this enum, so callers cast in both directions; for example, CType(1,
    ''' EstadosVisadoEnum) gives VISADO.
    ''' </summary>
    Public Enum EstadosVisadoEnum
        PENDIENTE_DE_VISADO
        VISADO
        ARCHIVADO
        ANULADO
    End Enum

    ''' <summary>
    ''' Payment methods numbered 0 to 7. FormaPago is a non-nullable Int32, so an invoice always
    ''' carries some number. An object created with New, not through the factory, starts at 0, which
    ''' reads as TALON through this enum.
    ''' </summary>
    Public Enum FormaPagoEnum
        TALON
        TALON_CON_CARTA
        TRANSFERENCIA
        EFECTIVO
        ''' <summary>
        ''' DOMICILIACION_BANCO is 4 here, while EstadosPagoEnum has DOMICILIACION_BANCARIA at 5.
        ''' The names look alike, but they map to different integers in different enums.
        ''' </summary>
        DOMICILIACION_BANCO
        CONTADO
        CREDITO
        TARJETA
    End Enum


#Region "Factory Method"
    ''' <summary>
    ''' Create a new FacturasRecibidas object.
    ''' </summary>
    ''' <param name="idFactura">Initial value of the idFactura property.</param>
    ''' <param name="diario">Initial value of the Diario property.</param>
    ''' <param name="codigo">Initial value of the Codigo property.</param>
    ''' <param name="razonSocial">Initial value of the RazonSocial property.</param>
    ''' <param name="numeroFactura">Initial value of the NumeroFactura property.</param>
    ''' <param name="fechaFactura">Initial value of the FechaFactura property.</param>
    ''' <param name="fechaRegistro">Initial value of the FechaRegistro property.</param>
    ''' <param name="idProveedor">Initial value of the idProveedor property.</param>
    ''' <param name="baseImponibleD1">Initial value of the BaseImponibleD1 property.</param>
    ''' <param name="baseImponibleD2">Initial value of the BaseImponibleD2 property.</param>
    ''' <param name="baseImponibleD3">Initial value of the BaseImponibleD3 property.</param>
    ''' <param name="cuotaIVAD1">Initial value of the CuotaIVAD1 property.</param>
    ''' <param name="cuotaIVAD2">Initial value of the CuotaIVAD2 property.</param>
    ''' <param name="cuotaIVAD3">Initial value of the CuotaIVAD3 property.</param>
    ''' <param name="baseImponibleND1">Initial value of the BaseImponibleND1 property.</param>
    ''' <param name="baseImponibleND2">Initial value of the BaseImponibleND2 property.</param>
    ''' <param name="baseImponibleND3">Initial value of the BaseImponibleND3 property.</param>
    ''' <param name="porcentajeIVA1">Initial value of the PorcentajeIVA1 property.</param>
    ''' <param name="porcentajeIVA2">Initial value of the PorcentajeIVA2 property.</param>
    ''' <param name="porcentajeIVA3">Initial value of the PorcentajeIVA3 property.</param>
    ''' <param name="cuotaIVAND1">Initial value of the CuotaIVAND1 property.</param>
    ''' <param name="cuotaIVAND2">Initial value of the CuotaIVAND2 property.</param>
    ''' <param name="cuotaIVAND3">Initial value of the CuotaIVAND3 property.</param>
    ''' <param name="porcentajeIRPF">Initial value of the PorcentajeIRPF property.</param>
    ''' <param name="baseImponibleIRPF">Initial value of the BaseImponibleIRPF property.</param>
    ''' <param name="iRPF">Initial value of the IRPF property.</param>
    ''' <param name="totalFactura">Initial value of the TotalFactura property.</param>
    ''' <param name="importePagado">Initial value of the ImportePagado property.</param>
    ''' <param name="formaPago">Initial value of the FormaPago property.</param>
    ''' <param name="idSerieFactura">Initial value of the idSerieFactura property.</param>
    Public Shared Function CreateFacturasRecibidas(idFactura As Int32, diario As Int32, codigo As String, razonSocial As String, numeroFactura As String, fechaFactura As Date, fechaRegistro As Date, idProveedor As Int32, baseImponibleD1 As Double, baseImponibleD2 As Double, baseImponibleD3 As Double, cuotaIVAD1 As Double, cuotaIVAD2 As Double, cuotaIVAD3 As Double, baseImponibleND1 As Double, baseImponibleND2 As Double, baseImponibleND3 As Double, porcentajeIVA1 As Double, porcentajeIVA2 As Double, porcentajeIVA3 As Double, cuotaIVAND1 As Double, cuotaIVAND2 As Double, cuotaIVAND3 As Double, porcentajeIRPF As Double, baseImponibleIRPF As Double, iRPF As Double, totalFactura As Double, importePagado As Double, formaPago As Int32, idSerieFactura As Int32) As FacturasRecibidas
        ' The object initializer runs each public setter in the listed order, so every value
        ' passes through SetValidValue, the partial hooks and the change notifications. A Nothing
        ' codigo, razonSocial or numeroFactura makes the matching setter throw, and the exception
        ' leaves this function before anything is returned. Only the non-nullable columns are
        ' parameters, so nullable ones such as CIF, FechaPago and EstadoPago stay Nothing.
        ' formaPago is taken as Int32, so an enum value must be converted; for example,
        ' CInt(FormaPagoEnum.TRANSFERENCIA) passes 2.
        Dim nuevaFactura As New FacturasRecibidas() With {.idFactura = idFactura, .Diario = diario, .Codigo = codigo, .RazonSocial = razonSocial, .NumeroFactura = numeroFactura, .FechaFactura = fechaFactura, .FechaRegistro = fechaRegistro, .idProveedor = idProveedor, .BaseImponibleD1 = baseImponibleD1, .BaseImponibleD2 = baseImponibleD2, .BaseImponibleD3 = baseImponibleD3, .CuotaIVAD1 = cuotaIVAD1, .CuotaIVAD2 = cuotaIVAD2, .CuotaIVAD3 = cuotaIVAD3, .BaseImponibleND1 = baseImponibleND1, .BaseImponibleND2 = baseImponibleND2, .BaseImponibleND3 = baseImponibleND3, .PorcentajeIVA1 = porcentajeIVA1, .PorcentajeIVA2 = porcentajeIVA2, .PorcentajeIVA3 = porcentajeIVA3, .CuotaIVAND1 = cuotaIVAND1, .CuotaIVAND2 = cuotaIVAND2, .CuotaIVAND3 = cuotaIVAND3, .PorcentajeIRPF = porcentajeIRPF, .BaseImponibleIRPF = baseImponibleIRPF, .IRPF = iRPF, .TotalFactura = totalFactura, .ImportePagado = importePagado, .FormaPago = formaPago, .idSerieFactura = idSerieFactura}
        ' The new entity is not added to any context here; it becomes tracked only once the caller
        ' attaches or adds it.
        Return nuevaFactura
    End Function
#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idFactura As Int32
        Get
            Return _idFactura
        End Get
        Set(value As Int32)
            ' Only the key property compares before writing. Assigning the value it already holds
            ' returns at once, with no hooks and no change notifications. Every other scalar
            ' setter in this class runs its full sequence even when the value is unchanged.
            If _idFactura <> value Then
                OnidFacturaChanging(value)
                ' ReportPropertyChanging has to come before the write and ReportPropertyChanged
                ' after it, because the tracker records the original value between the two. On an
                ' attached entity that is not in the Added state, EF refuses a change to a key
                ' member at this call and throws.
                ReportPropertyChanging("idFactura")
                ' For an Int32, SetValidValue returns its argument unchanged, so this line only
                ' stores the value.
                _idFactura = StructuralObject.SetValidValue(value, "idFactura")
                ReportPropertyChanged("idFactura")
                OnidFacturaChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key. It holds 0 until the factory, the setter or
    ''' materialization from the store assigns it.
    ''' </summary>
    Private _idFactura As Int32
    Partial Private Sub OnidFacturaChanging(value As Int32)
    End Sub
    Partial Private Sub OnidFacturaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Diario As Int32
        Get
            Return _Diario
        End Get
        Set(value As Int32)
            ' No equality check here, unlike idFactura, so the hooks and notifications fire on
            ' every assignment, including one that leaves the number as it was. Listeners
            ' therefore can't treat a notification as proof of a real change.
            OnDiarioChanging(value)
            ReportPropertyChanging("Diario")
            _Diario = StructuralObject.SetValidValue(value, "Diario")
            ReportPropertyChanged("Diario")
            OnDiarioChanged()
        End Set
    End Property
    Private _Diario As Int32
    Partial Private Sub OnDiarioChanging(value As Int32)
    End Sub
    Partial Private Sub OnDiarioChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            OnCodigoChanging(value)
            ReportPropertyChanging("Codigo")
            ' Passing False as the nullability flag makes SetValidValue throw a
            ' ConstraintException on Nothing, matching IsNullable:=False on the attribute. The
            ' Changing hook and ReportPropertyChanging have already run when that happens, and the
            ' field keeps its old value.
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
            OnCodigoChanged()
        End Set
    End Property
    Private _Codigo As String
    Partial Private Sub OnCodigoChanging(value As String)
    End Sub
    Partial Private Sub OnCodigoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property RazonSocial As String
        Get
            Return _RazonSocial
        End Get
        Set(value As String)
            OnRazonSocialChanging(value)
            ReportPropertyChanging("RazonSocial")
            ' Same non-null rule as Codigo. When this setter is reached through
            ' CreateFacturasRecibidas, the exception for Nothing leaves the factory as well.
            _RazonSocial = StructuralObject.SetValidValue(value, False, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
            OnRazonSocialChanged()
        End Set
    End Property
    Private _RazonSocial As String
    Partial Private Sub OnRazonSocialChanging(value As String)
    End Sub
    Partial Private Sub OnRazonSocialChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroFactura As String
        Get
            Return _NumeroFactura
        End Get
        Set(value As String)
            OnNumeroFacturaChanging(value)
            ReportPropertyChanging("NumeroFactura")
            ' Stored as text with no format check in the setter; Nothing is the only value
            ' rejected.
            _NumeroFactura = StructuralObject.SetValidValue(value, False, "NumeroFactura")
            ReportPropertyChanged("NumeroFactura")
            OnNumeroFacturaChanged()
        End Set
    End Property
    Private _NumeroFactura As String
    Partial Private Sub OnNumeroFacturaChanging(value As String)
    End Sub
    Partial Private Sub OnNumeroFacturaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaFactura As Date
        Get
            Return _FechaFactura
        End Get
        Set(value As Date)
            OnFechaFacturaChanging(value)
            ReportPropertyChanging("FechaFactura")
            ' Date is a value type and can't be Nothing, so SetValidValue has nothing to reject.
            ' An invoice never given a date keeps Date's default value, MinValue.
            _FechaFactura = StructuralObject.SetValidValue(value, "FechaFactura")
            ReportPropertyChanged("FechaFactura")
            OnFechaFacturaChanged()
        End Set
    End Property
    Private _FechaFactura As Date
    Partial Private Sub OnFechaFacturaChanging(value As Date)
    End Sub
    Partial Private Sub OnFechaFacturaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaRegistro As Date
        Get
            Return _FechaRegistro
        End Get
        Set(value As Date)
            OnFechaRegistroChanging(value)
            ReportPropertyChanging("FechaRegistro")
            ' Independent of FechaFactura: no setter here orders the two dates or copies one into
            ' the other.
            _FechaRegistro = StructuralObject.SetValidValue(value, "FechaRegistro")
            ReportPropertyChanged("FechaRegistro")
            OnFechaRegistroChanged()
        End Set
    End Property
    Private _FechaRegistro As Date
    Partial Private Sub OnFechaRegistroChanging(value As Date)
    End Sub
    Partial Private Sub OnFechaRegistroChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idProveedor As Int32
        Get
            Return _idProveedor
        End Get
        Set(value As Int32)
            OnidProveedorChanging(value)
            ReportPropertyChanging("idProveedor")
            ' Required Int32. idProveedor_Nulable in the Extensiones region forwards to this
            ' setter and skips Nothing, so a null bound through that wrapper leaves this value as
            ' it was.
            _idProveedor = StructuralObject.SetValidValue(value, "idProveedor")
            ReportPropertyChanged("idProveedor")
            OnidProveedorChanged()
        End Set
    End Property
    Private _idProveedor As Int32
    Partial Private Sub OnidProveedorChanging(value As Int32)
    End Sub
    Partial Private Sub OnidProveedorChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CIF As String
        Get
            Return _CIF
        End Get
        Set(value As String)
            OnCIFChanging(value)
            ReportPropertyChanging("CIF")
            ' Passing True lets Nothing through, matching IsNullable:=True. CIF is not a factory
            ' parameter, so it stays Nothing until assigned.
            _CIF = StructuralObject.SetValidValue(value, True, "CIF")
            ReportPropertyChanged("CIF")
            OnCIFChanged()
        End Set
    End Property
    Private _CIF As String
    Partial Private Sub OnCIFChanging(value As String)
    End Sub
    Partial Private Sub OnCIFChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property BaseImponibleD1 As Double
        Get
            Return _BaseImponibleD1
        End Get
        Set(value As Double)
            OnBaseImponibleD1Changing(value)
            ReportPropertyChanging("BaseImponibleD1")
            ' TotalBaseImponibleD sums this with the other two D bases. This setter raises
            ' PropertyChanged only for BaseImponibleD1, so bound totals stay stale until
            ' RefrescaExtensiones runs.
            _BaseImponibleD1 = StructuralObject.SetValidValue(value, "BaseImponibleD1")
            ReportPropertyChanged("BaseImponibleD1")
            OnBaseImponibleD1Changed()
        End Set
    End Property
    Private _BaseImponibleD1 As Double
    Partial Private Sub OnBaseImponibleD1Changing(value As Double)
    End Sub
    Partial Private Sub OnBaseImponibleD1Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property BaseImponibleD2 As Double
        Get
            Return _BaseImponibleD2
        End Get
        Set(value As Double)
            OnBaseImponibleD2Changing(value)
            ReportPropertyChanging("BaseImponibleD2")
            ' Second of the three D bases. The setter doesn't check the sign and doesn't link the
            ' value to CuotaIVAD2 or PorcentajeIVA2.
            _BaseImponibleD2 = StructuralObject.SetValidValue(value, "BaseImponibleD2")
            ReportPropertyChanged("BaseImponibleD2")
            OnBaseImponibleD2Changed()
        End Set
    End Property
    Private _BaseImponibleD2 As Double
    Partial Private Sub OnBaseImponibleD2Changing(value As Double)
    End Sub
    Partial Private Sub OnBaseImponibleD2Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property BaseImponibleD3 As Double
        Get
            Return _BaseImponibleD3
        End Get
        Set(value As Double)
            OnBaseImponibleD3Changing(value)
            ReportPropertyChanging("BaseImponibleD3")
            ' Third D base. NaN or infinity pass SetValidValue unchanged and then flow into
            ' TotalBaseImponibleD and TotalBaseImponible, because Math.Round returns them as they
            ' are.
            _BaseImponibleD3 = StructuralObject.SetValidValue(value, "BaseImponibleD3")
            ReportPropertyChanged("BaseImponibleD3")
            OnBaseImponibleD3Changed()
        End Set
    End Property
    Private _BaseImponibleD3 As Double
    Partial Private Sub OnBaseImponibleD3Changing(value As Double)
    End Sub
    Partial Private Sub OnBaseImponibleD3Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CuotaIVAD1 As Double
        Get
            Return _CuotaIVAD1
        End Get
        Set(value As Double)
            OnCuotaIVAD1Changing(value)
            ReportPropertyChanging("CuotaIVAD1")
            ' Stored as given, not derived: the setter doesn't compute it from BaseImponibleD1 and
            ' PorcentajeIVA1, so the caller keeps the quota in step with its base.
            _CuotaIVAD1 = StructuralObject.SetValidValue(value, "CuotaIVAD1")
            ReportPropertyChanged("CuotaIVAD1")
            OnCuotaIVAD1Changed()
        End Set
    End Property
    Private _CuotaIVAD1 As Double
    Partial Private Sub OnCuotaIVAD1Changing(value As Double)
    End Sub
    Partial Private Sub OnCuotaIVAD1Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CuotaIVAD2 As Double
        Get
            Return _CuotaIVAD2
        End Get
        Set(value As Double)
            OnCuotaIVAD2Changing(value)
            ReportPropertyChanging("CuotaIVAD2")
            ' Summed with the other two D quotas into TotalIVAD, which rounds the sum rather than
            ' each quota; for example, 0.333 three times gives 0.999, shown as 1.00.
            _CuotaIVAD2 = StructuralObject.SetValidValue(value, "CuotaIVAD2")
            ReportPropertyChanged("CuotaIVAD2")
            OnCuotaIVAD2Changed()
        End Set
    End Property
    Private _CuotaIVAD2 As Double
    Partial Private Sub OnCuotaIVAD2Changing(value As Double)
    End Sub
    Partial Private Sub OnCuotaIVAD2Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CuotaIVAD3 As Double
        Get
            Return _CuotaIVAD3
        End Get
        Set(value As Double)
            OnCuotaIVAD3Changing(value)
            ReportPropertyChanging("CuotaIVAD3")
            ' Last of the D quotas; like the others it reaches TotalIVAD and, from there,
            ' TotalIVA.
            _CuotaIVAD3 = StructuralObject.SetValidValue(value, "CuotaIVAD3")
            ReportPropertyChanged("CuotaIVAD3")
            OnCuotaIVAD3Changed()
        End Set
    End Property
    Private _CuotaIVAD3 As Double
    Partial Private Sub OnCuotaIVAD3Changing(value As Double)
    End Sub
    Partial Private Sub OnCuotaIVAD3Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property BaseImponibleND1 As Double
        Get
            Return _BaseImponibleND1
        End Get
        Set(value As Double)
            OnBaseImponibleND1Changing(value)
            ReportPropertyChanging("BaseImponibleND1")
            ' The ND bases form a separate group from the D bases. TotalBaseImponibleND totals
            ' them on their own before TotalBaseImponible combines both groups.
            _BaseImponibleND1 = StructuralObject.SetValidValue(value, "BaseImponibleND1")
            ReportPropertyChanged("BaseImponibleND1")
            OnBaseImponibleND1Changed()
        End Set
    End Property
    Private _BaseImponibleND1 As Double
    Partial Private Sub OnBaseImponibleND1Changing(value As Double)
    End Sub
    Partial Private Sub OnBaseImponibleND1Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property BaseImponibleND2 As Double
        Get
            Return _BaseImponibleND2
        End Get
        Set(value As Double)
            OnBaseImponibleND2Changing(value)
            ReportPropertyChanging("BaseImponibleND2")
            ' Second ND base; it reaches TotalBaseImponibleND and TotalBaseImponible only through
            ' the computed properties, never by a stored total.
            _BaseImponibleND2 = StructuralObject.SetValidValue(value, "BaseImponibleND2")
            ReportPropertyChanged("BaseImponibleND2")
            OnBaseImponibleND2Changed()
        End Set
    End Property
    Private _BaseImponibleND2 As Double
    Partial Private Sub OnBaseImponibleND2Changing(value As Double)
    End Sub
    Partial Private Sub OnBaseImponibleND2Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property BaseImponibleND3 As Double
        Get
            Return _BaseImponibleND3
        End Get
        Set(value As Double)
            OnBaseImponibleND3Changing(value)
            ReportPropertyChanging("BaseImponibleND3")
            ' Third ND base; a change is visible to bound totals only after RefrescaExtensiones
            ' raises their names.
            _BaseImponibleND3 = StructuralObject.SetValidValue(value, "BaseImponibleND3")
            ReportPropertyChanged("BaseImponibleND3")
            OnBaseImponibleND3Changed()
        End Set
    End Property
    Private _BaseImponibleND3 As Double
    Partial Private Sub OnBaseImponibleND3Changing(value As Double)
    End Sub
    Partial Private Sub OnBaseImponibleND3Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PorcentajeIVA1 As Double
        Get
            Return _PorcentajeIVA1
        End Get
        Set(value As Double)
            OnPorcentajeIVA1Changing(value)
            ReportPropertyChanging("PorcentajeIVA1")
            ' No code in this class reads any of the three rates. They are stored and tracked, and
            ' no computed property multiplies a rate by a base.
            _PorcentajeIVA1 = StructuralObject.SetValidValue(value, "PorcentajeIVA1")
            ReportPropertyChanged("PorcentajeIVA1")
            OnPorcentajeIVA1Changed()
        End Set
    End Property
    Private _PorcentajeIVA1 As Double
    Partial Private Sub OnPorcentajeIVA1Changing(value As Double)
    End Sub
    Partial Private Sub OnPorcentajeIVA1Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PorcentajeIVA2 As Double
        Get
            Return _PorcentajeIVA2
        End Get
        Set(value As Double)
            OnPorcentajeIVA2Changing(value)
            ReportPropertyChanging("PorcentajeIVA2")
            ' Second rate, kept as a plain Double with no range check, so any number, including a
            ' negative one, is stored.
            _PorcentajeIVA2 = StructuralObject.SetValidValue(value, "PorcentajeIVA2")
            ReportPropertyChanged("PorcentajeIVA2")
            OnPorcentajeIVA2Changed()
        End Set
    End Property
    Private _PorcentajeIVA2 As Double
    Partial Private Sub OnPorcentajeIVA2Changing(value As Double)
    End Sub
    Partial Private Sub OnPorcentajeIVA2Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PorcentajeIVA3 As Double
        Get
            Return _PorcentajeIVA3
        End Get
        Set(value As Double)
            OnPorcentajeIVA3Changing(value)
            ReportPropertyChanging("PorcentajeIVA3")
            ' Third rate; the same rules as the other two.
            _PorcentajeIVA3 = StructuralObject.SetValidValue(value, "PorcentajeIVA3")
            ReportPropertyChanged("PorcentajeIVA3")
            OnPorcentajeIVA3Changed()
        End Set
    End Property
    Private _PorcentajeIVA3 As Double
    Partial Private Sub OnPorcentajeIVA3Changing(value As Double)
    End Sub
    Partial Private Sub OnPorcentajeIVA3Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CuotaIVAND1 As Double
        Get
            Return _CuotaIVAND1
        End Get
        Set(value As Double)
            OnCuotaIVAND1Changing(value)
            ReportPropertyChanging("CuotaIVAND1")
            ' Summed with the other two ND quotas into TotalIVAND. Like the D quotas, it is taken
            ' as given rather than computed from a base and a rate.
            _CuotaIVAND1 = StructuralObject.SetValidValue(value, "CuotaIVAND1")
            ReportPropertyChanged("CuotaIVAND1")
            OnCuotaIVAND1Changed()
        End Set
    End Property
    Private _CuotaIVAND1 As Double
    Partial Private Sub OnCuotaIVAND1Changing(value As Double)
    End Sub
    Partial Private Sub OnCuotaIVAND1Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CuotaIVAND2 As Double
        Get
            Return _CuotaIVAND2
        End Get
        Set(value As Double)
            OnCuotaIVAND2Changing(value)
            ReportPropertyChanging("CuotaIVAND2")
            ' Second ND quota; it feeds TotalIVAND and then TotalIVA.
            _CuotaIVAND2 = StructuralObject.SetValidValue(value, "CuotaIVAND2")
            ReportPropertyChanged("CuotaIVAND2")
            OnCuotaIVAND2Changed()
        End Set
    End Property
    Private _CuotaIVAND2 As Double
    Partial Private Sub OnCuotaIVAND2Changing(value As Double)
    End Sub
    Partial Private Sub OnCuotaIVAND2Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CuotaIVAND3 As Double
        Get
            Return _CuotaIVAND3
        End Get
        Set(value As Double)
            OnCuotaIVAND3Changing(value)
            ReportPropertyChanging("CuotaIVAND3")
            ' Third ND quota; it feeds TotalIVAND and then TotalIVA.
            _CuotaIVAND3 = StructuralObject.SetValidValue(value, "CuotaIVAND3")
            ReportPropertyChanged("CuotaIVAND3")
            OnCuotaIVAND3Changed()
        End Set
    End Property
    Private _CuotaIVAND3 As Double
    Partial Private Sub OnCuotaIVAND3Changing(value As Double)
    End Sub
    Partial Private Sub OnCuotaIVAND3Changed()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PorcentajeIRPF As Double
        Get
            Return _PorcentajeIRPF
        End Get
        Set(value As Double)
            OnPorcentajeIRPFChanging(value)
            ReportPropertyChanging("PorcentajeIRPF")
            ' The IRPF rate is stored on its own; nothing here derives IRPF from it and
            ' BaseImponibleIRPF.
            _PorcentajeIRPF = StructuralObject.SetValidValue(value, "PorcentajeIRPF")
            ReportPropertyChanged("PorcentajeIRPF")
            OnPorcentajeIRPFChanged()
        End Set
    End Property
    Private _PorcentajeIRPF As Double
    Partial Private Sub OnPorcentajeIRPFChanging(value As Double)
    End Sub
    Partial Private Sub OnPorcentajeIRPFChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property BaseImponibleIRPF As Double
        Get
            Return _BaseImponibleIRPF
        End Get
        Set(value As Double)
            OnBaseImponibleIRPFChanging(value)
            ReportPropertyChanging("BaseImponibleIRPF")
            ' Base for the IRPF amount, independent of the D and ND bases; none of the computed
            ' totals includes it.
            _BaseImponibleIRPF = StructuralObject.SetValidValue(value, "BaseImponibleIRPF")
            ReportPropertyChanged("BaseImponibleIRPF")
            OnBaseImponibleIRPFChanged()
        End Set
    End Property
    Private _BaseImponibleIRPF As Double
    Partial Private Sub OnBaseImponibleIRPFChanging(value As Double)
    End Sub
    Partial Private Sub OnBaseImponibleIRPFChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property IRPF As Double
        Get
            Return _IRPF
        End Get
        Set(value As Double)
            OnIRPFChanging(value)
            ReportPropertyChanging("IRPF")
            ' Stored independently: no property in the Extensiones region adds or subtracts it, so
            ' ImportePendiente depends only on TotalFactura and ImportePagado.
            _IRPF = StructuralObject.SetValidValue(value, "IRPF")
            ReportPropertyChanged("IRPF")
            OnIRPFChanged()
        End Set
    End Property
    Private _IRPF As Double
    Partial Private Sub OnIRPFChanging(value As Double)
    End Sub
    Partial Private Sub OnIRPFChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property TotalFactura As Double
        Get
            Return _TotalFactura
        End Get
        Set(value As Double)
            OnTotalFacturaChanging(value)
            ReportPropertyChanging("TotalFactura")
            ' A stored amount, not the sum of the computed totals; no code here checks it against
            ' TotalBaseImponible plus TotalIVA. ImportePendiente reads it on every access.
            _TotalFactura = StructuralObject.SetValidValue(value, "TotalFactura")
            ReportPropertyChanged("TotalFactura")
            OnTotalFacturaChanged()
        End Set
    End Property
    Private _TotalFactura As Double
    Partial Private Sub OnTotalFacturaChanging(value As Double)
    End Sub
    Partial Private Sub OnTotalFacturaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ImportePagado As Double
        Get
            Return _ImportePagado
        End Get
        Set(value As Double)
            OnImportePagadoChanging(value)
            ReportPropertyChanging("ImportePagado")
            ' Paired with TotalFactura in ImportePendiente. Setting it raises PropertyChanged only
            ' for ImportePagado, so call RefrescaExtensiones for the pending amount to update in
            ' bound views.
            _ImportePagado = StructuralObject.SetValidValue(value, "ImportePagado")
            ReportPropertyChanged("ImportePagado")
            OnImportePagadoChanged()
        End Set
    End Property
    Private _ImportePagado As Double
    Partial Private Sub OnImportePagadoChanging(value As Double)
    End Sub
    Partial Private Sub OnImportePagadoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaPago As Nullable(Of Date)
        Get
            Return _FechaPago
        End Get
        Set(value As Nullable(Of Date))
            OnFechaPagoChanging(value)
            ReportPropertyChanging("FechaPago")
            ' Nullable Date: SetValidValue accepts Nothing, and callers test HasValue before
            ' reading Value.
            _FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            ReportPropertyChanged("FechaPago")
            OnFechaPagoChanged()
        End Set
    End Property
    Private _FechaPago As Nullable(Of Date)
    Partial Private Sub OnFechaPagoChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaPagoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuario As Nullable(Of Double)
        Get
            Return _idUsuario
        End Get
        Set(value As Nullable(Of Double))
            OnidUsuarioChanging(value)
            ReportPropertyChanging("idUsuario")
            ' Typed as Nullable(Of Double), while the other id columns are Int32 or Nullable(Of
            ' Int32). Comparing it with an Int32 id widens that id to Double.
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
            OnidUsuarioChanged()
        End Set
    End Property
    Private _idUsuario As Nullable(Of Double)
    Partial Private Sub OnidUsuarioChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoDomicilio As Nullable(Of Int32)
        Get
            Return _idTipoDomicilio
        End Get
        Set(value As Nullable(Of Int32))
            OnidTipoDomicilioChanging(value)
            ReportPropertyChanging("idTipoDomicilio")
            ' Nullable number stored beside the Enumeraciones1 navigation property; this setter
            ' does not read or change that reference.
            _idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            ReportPropertyChanged("idTipoDomicilio")
            OnidTipoDomicilioChanged()
        End Set
    End Property
    Private _idTipoDomicilio As Nullable(Of Int32)
    Partial Private Sub OnidTipoDomicilioChanging(value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnidTipoDomicilioChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Domicilio As String
        Get
            Return _Domicilio
        End Get
        Set(value As String)
            OnDomicilioChanging(value)
            ReportPropertyChanging("Domicilio")
            ' Optional text; Nothing is accepted and passed through unchanged.
            _Domicilio = StructuralObject.SetValidValue(value, True, "Domicilio")
            ReportPropertyChanged("Domicilio")
            OnDomicilioChanged()
        End Set
    End Property
    Private _Domicilio As String
    Partial Private Sub OnDomicilioChanging(value As String)
    End Sub
    Partial Private Sub OnDomicilioChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoPostal As String
        Get
            Return _CodigoPostal
        End Get
        Set(value As String)
            OnCodigoPostalChanging(value)
            ReportPropertyChanging("CodigoPostal")
            ' Kept as a String, so leading zeros in the value survive storage; Nothing is allowed.
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
            OnCodigoPostalChanged()
        End Set
    End Property
    Private _CodigoPostal As String
    Partial Private Sub OnCodigoPostalChanging(value As String)
    End Sub
    Partial Private Sub OnCodigoPostalChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Provincia As String
        Get
            Return _Provincia
        End Get
        Set(value As String)
            OnProvinciaChanging(value)
            ReportPropertyChanging("Provincia")
            ' Optional text with the same nullable rule as the other address fields.
            _Provincia = StructuralObject.SetValidValue(value, True, "Provincia")
            ReportPropertyChanged("Provincia")
            OnProvinciaChanged()
        End Set
    End Property
    Private _Provincia As String
    Partial Private Sub OnProvinciaChanging(value As String)
    End Sub
    Partial Private Sub OnProvinciaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Poblacion As String
        Get
            Return _Poblacion
        End Get
        Set(value As String)
            OnPoblacionChanging(value)
            ReportPropertyChanging("Poblacion")
            ' Optional text; the setter does no lookup against CodigoMunicipio or Municipios.
            _Poblacion = StructuralObject.SetValidValue(value, True, "Poblacion")
            ReportPropertyChanged("Poblacion")
            OnPoblacionChanged()
        End Set
    End Property
    Private _Poblacion As String
    Partial Private Sub OnPoblacionChanging(value As String)
    End Sub
    Partial Private Sub OnPoblacionChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nacion As String
        Get
            Return _Nacion
        End Get
        Set(value As String)
            OnNacionChanging(value)
            ReportPropertyChanging("Nacion")
            ' Optional text; the last of the address strings, with the same nullable rule.
            _Nacion = StructuralObject.SetValidValue(value, True, "Nacion")
            ReportPropertyChanged("Nacion")
            OnNacionChanged()
        End Set
    End Property
    Private _Nacion As String
    Partial Private Sub OnNacionChanging(value As String)
    End Sub
    Partial Private Sub OnNacionChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FormaPago As Int32
        Get
            Return _FormaPago
        End Get
        Set(value As Int32)
            OnFormaPagoChanging(value)
            ReportPropertyChanging("FormaPago")
            ' Non-nullable Int32 with no range check. Any integer is stored, including values
            ' outside FormaPagoEnum's range of 0 to 7, and casting such a value to the enum gives
            ' an unnamed member.
            _FormaPago = StructuralObject.SetValidValue(value, "FormaPago")
            ReportPropertyChanged("FormaPago")
            OnFormaPagoChanged()
        End Set
    End Property
    Private _FormaPago As Int32
    Partial Private Sub OnFormaPagoChanging(value As Int32)
    End Sub
    Partial Private Sub OnFormaPagoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property IBAN As String
        Get
            Return _IBAN
        End Get
        Set(value As String)
            OnIBANChanging(value)
            ReportPropertyChanging("IBAN")
            ' Optional text stored as given; this setter applies no format or checksum rule, only
            ' the nullable flag.
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
            OnIBANChanged()
        End Set
    End Property
    Private _IBAN As String
    Partial Private Sub OnIBANChanging(value As String)
    End Sub
    Partial Private Sub OnIBANChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property EstadoPago As Nullable(Of Int32)
        Get
            Return _EstadoPago
        End Get
        Set(value As Nullable(Of Int32))
            OnEstadoPagoChanging(value)
            ReportPropertyChanging("EstadoPago")
            ' Nullable, so Nothing is distinct from 0. Read through EstadosPagoEnum, 0 is
            ' SIN_PAGAR, while Nothing has no enum counterpart and must be handled separately.
            _EstadoPago = StructuralObject.SetValidValue(value, "EstadoPago")
            ReportPropertyChanged("EstadoPago")
            OnEstadoPagoChanged()
        End Set
    End Property
    Private _EstadoPago As Nullable(Of Int32)
    Partial Private Sub OnEstadoPagoChanging(value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnEstadoPagoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property EstadoVisado As Nullable(Of Int32)
        Get
            Return _EstadoVisado
        End Get
        Set(value As Nullable(Of Int32))
            OnEstadoVisadoChanging(value)
            ReportPropertyChanging("EstadoVisado")
            ' Nullable like EstadoPago; Nothing has no EstadosVisadoEnum member, and 0 is
            ' PENDIENTE_DE_VISADO.
            _EstadoVisado = StructuralObject.SetValidValue(value, "EstadoVisado")
            ReportPropertyChanged("EstadoVisado")
            OnEstadoVisadoChanged()
        End Set
    End Property
    Private _EstadoVisado As Nullable(Of Int32)
    Partial Private Sub OnEstadoVisadoChanging(value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnEstadoVisadoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCaja As Nullable(Of Int32)
        Get
            Return _idCaja
        End Get
        Set(value As Nullable(Of Int32))
            OnidCajaChanging(value)
            ReportPropertyChanging("idCaja")
            ' This setter only stores the number; it does not read or change the cajas reference
            ' held by the RelationshipManager.
            _idCaja = StructuralObject.SetValidValue(value, "idCaja")
            ReportPropertyChanged("idCaja")
            OnidCajaChanged()
        End Set
    End Property
    Private _idCaja As Nullable(Of Int32)
    Partial Private Sub OnidCajaChanging(value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnidCajaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAsiento As Nullable(Of Int32)
        Get
            Return _idAsiento
        End Get
        Set(value As Nullable(Of Int32))
            OnidAsientoChanging(value)
            ReportPropertyChanging("idAsiento")
            ' Stored beside the asientos navigation property; assigning it leaves that reference
            ' untouched.
            _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            ReportPropertyChanged("idAsiento")
            OnidAsientoChanged()
        End Set
    End Property
    Private _idAsiento As Nullable(Of Int32)
    Partial Private Sub OnidAsientoChanging(value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnidAsientoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaContabilizacion As Nullable(Of Date)
        Get
            Return _FechaContabilizacion
        End Get
        Set(value As Nullable(Of Date))
            OnFechaContabilizacionChanging(value)
            ReportPropertyChanging("FechaContabilizacion")
            ' Nullable date set on its own; no setter ties it to idAsiento or to any other date.
            _FechaContabilizacion = StructuralObject.SetValidValue(value, "FechaContabilizacion")
            ReportPropertyChanged("FechaContabilizacion")
            OnFechaContabilizacionChanged()
        End Set
    End Property
    Private _FechaContabilizacion As Nullable(Of Date)
    Partial Private Sub OnFechaContabilizacionChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaContabilizacionChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaGeneracionDocPago As Nullable(Of Date)
        Get
            Return _FechaGeneracionDocPago
        End Get
        Set(value As Nullable(Of Date))
            OnFechaGeneracionDocPagoChanging(value)
            ReportPropertyChanging("FechaGeneracionDocPago")
            ' Optional date; no setter enforces any order between it and FechaAutorizacionPago.
            _FechaGeneracionDocPago = StructuralObject.SetValidValue(value, "FechaGeneracionDocPago")
            ReportPropertyChanged("FechaGeneracionDocPago")
            OnFechaGeneracionDocPagoChanged()
        End Set
    End Property
    Private _FechaGeneracionDocPago As Nullable(Of Date)
    Partial Private Sub OnFechaGeneracionDocPagoChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaGeneracionDocPagoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaAutorizacionPago As Nullable(Of Date)
        Get
            Return _FechaAutorizacionPago
        End Get
        Set(value As Nullable(Of Date))
            OnFechaAutorizacionPagoChanging(value)
            ReportPropertyChanging("FechaAutorizacionPago")
            ' Optional date, independent of EstadoPago: setting one does not change the other.
            _FechaAutorizacionPago = StructuralObject.SetValidValue(value, "FechaAutorizacionPago")
            ReportPropertyChanged("FechaAutorizacionPago")
            OnFechaAutorizacionPagoChanged()
        End Set
    End Property
    Private _FechaAutorizacionPago As Nullable(Of Date)
    Partial Private Sub OnFechaAutorizacionPagoChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaAutorizacionPagoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CuentaPago As String
        Get
            Return _CuentaPago
        End Get
        Set(value As String)
            OnCuentaPagoChanging(value)
            ReportPropertyChanging("CuentaPago")
            ' Optional text; Nothing is accepted.
            _CuentaPago = StructuralObject.SetValidValue(value, True, "CuentaPago")
            ReportPropertyChanged("CuentaPago")
            OnCuentaPagoChanged()
        End Set
    End Property
    Private _CuentaPago As String
    Partial Private Sub OnCuentaPagoChanging(value As String)
    End Sub
    Partial Private Sub OnCuentaPagoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoMunicipio As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(value As String)
            OnCodigoMunicipioChanging(value)
            ReportPropertyChanging("CodigoMunicipio")
            ' Stored beside the Municipios navigation property; setting the text does not touch
            ' that reference.
            _CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
            OnCodigoMunicipioChanged()
        End Set
    End Property
    Private _CodigoMunicipio As String
    Partial Private Sub OnCodigoMunicipioChanging(value As String)
    End Sub
    Partial Private Sub OnCodigoMunicipioChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            OnObservacionesChanging(value)
            ReportPropertyChanging("Observaciones")
            ' Optional free text; Nothing is accepted.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
            OnObservacionesChanged()
        End Set
    End Property
    Private _Observaciones As String
    Partial Private Sub OnObservacionesChanging(value As String)
    End Sub
    Partial Private Sub OnObservacionesChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idSerieFactura As Int32
        Get
            Return _idSerieFactura
        End Get
        Set(value As Int32)
            OnidSerieFacturaChanging(value)
            ReportPropertyChanging("idSerieFactura")
            ' Required Int32 and the last factory parameter. Unlike idProveedor, it has no
            ' nullable wrapper, and it stays 0 if never assigned.
            _idSerieFactura = StructuralObject.SetValidValue(value, "idSerieFactura")
            ReportPropertyChanged("idSerieFactura")
            OnidSerieFacturaChanged()
        End Set
    End Property
    Private _idSerieFactura As Int32
    Partial Private Sub OnidSerieFacturaChanging(value As Int32)
    End Sub
    Partial Private Sub OnidSerieFacturaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CuentaContable As String
        Get
            Return _CuentaContable
        End Get
        Set(value As String)
            OnCuentaContableChanging(value)
            ReportPropertyChanging("CuentaContable")
            ' Optional text; no setter here checks it against CuentaPago.
            _CuentaContable = StructuralObject.SetValidValue(value, True, "CuentaContable")
            ReportPropertyChanged("CuentaContable")
            OnCuentaContableChanged()
        End Set
    End Property
    Private _CuentaContable As String
    Partial Private Sub OnCuentaContableChanging(value As String)
    End Sub
    Partial Private Sub OnCuentaContableChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NombreFichero As String
        Get
            Return _NombreFichero
        End Get
        Set(value As String)
            OnNombreFicheroChanging(value)
            ReportPropertyChanging("NombreFichero")
            ' Optional text; the setter stores the name only and does no file access.
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
            OnNombreFicheroChanged()
        End Set
    End Property
    Private _NombreFichero As String
    Partial Private Sub OnNombreFicheroChanging(value As String)
    End Sub
    Partial Private Sub OnNombreFicheroChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DocumentoPagoHP As Nullable(Of Int32)
        Get
            Return _DocumentoPagoHP
        End Get
        Set(value As Nullable(Of Int32))
            OnDocumentoPagoHPChanging(value)
            ReportPropertyChanging("DocumentoPagoHP")
            ' Nullable number; Nothing is distinct from 0.
            _DocumentoPagoHP = StructuralObject.SetValidValue(value, "DocumentoPagoHP")
            ReportPropertyChanged("DocumentoPagoHP")
            OnDocumentoPagoHPChanged()
        End Set
    End Property
    Private _DocumentoPagoHP As Nullable(Of Int32)
    Partial Private Sub OnDocumentoPagoHPChanging(value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnDocumentoPagoHPChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipo As Nullable(Of Int32)
        Get
            Return _idTipo
        End Get
        Set(value As Nullable(Of Int32))
            OnidTipoChanging(value)
            ReportPropertyChanging("idTipo")
            ' Tipo reads its description through the Enumeraciones reference, not through this
            ' number, so the two can differ until the relationship is loaded or updated.
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
            OnidTipoChanged()
        End Set
    End Property
    Private _idTipo As Nullable(Of Int32)
    Partial Private Sub OnidTipoChanging(value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnidTipoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaVBAdministrativo As Nullable(Of Date)
        Get
            Return _FechaVBAdministrativo
        End Get
        Set(value As Nullable(Of Date))
            OnFechaVBAdministrativoChanging(value)
            ReportPropertyChanging("FechaVBAdministrativo")
            ' Date and user for this approval are set separately; assigning one does not fill in
            ' the other.
            _FechaVBAdministrativo = StructuralObject.SetValidValue(value, "FechaVBAdministrativo")
            ReportPropertyChanged("FechaVBAdministrativo")
            OnFechaVBAdministrativoChanged()
        End Set
    End Property
    Private _FechaVBAdministrativo As Nullable(Of Date)
    Partial Private Sub OnFechaVBAdministrativoChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaVBAdministrativoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuarioVBAdministrativo As Nullable(Of Int32)
        Get
            Return _idUsuarioVBAdministrativo
        End Get
        Set(value As Nullable(Of Int32))
            OnidUsuarioVBAdministrativoChanging(value)
            ReportPropertyChanging("idUsuarioVBAdministrativo")
            ' Nullable user id; it doesn't change the usuarios1 reference, which belongs to a
            ' different mapping path.
            _idUsuarioVBAdministrativo = StructuralObject.SetValidValue(value, "idUsuarioVBAdministrativo")
            ReportPropertyChanged("idUsuarioVBAdministrativo")
            OnidUsuarioVBAdministrativoChanged()
        End Set
    End Property
    Private _idUsuarioVBAdministrativo As Nullable(Of Int32)
    Partial Private Sub OnidUsuarioVBAdministrativoChanging(value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnidUsuarioVBAdministrativoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaVBTesorero As Nullable(Of Date)
        Get
            Return _FechaVBTesorero
        End Get
        Set(value As Nullable(Of Date))
            OnFechaVBTesoreroChanging(value)
            ReportPropertyChanging("FechaVBTesorero")
            ' Optional date, independent of idUsuarioVBTesorero and of FechaVBAdministrativo; no
            ' order between the two approvals is enforced.
            _FechaVBTesorero = StructuralObject.SetValidValue(value, "FechaVBTesorero")
            ReportPropertyChanged("FechaVBTesorero")
            OnFechaVBTesoreroChanged()
        End Set
    End Property
    Private _FechaVBTesorero As Nullable(Of Date)
    Partial Private Sub OnFechaVBTesoreroChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaVBTesoreroChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuarioVBTesorero As Nullable(Of Int32)
        Get
            Return _idUsuarioVBTesorero
        End Get
        Set(value As Nullable(Of Int32))
            OnidUsuarioVBTesoreroChanging(value)
            ReportPropertyChanging("idUsuarioVBTesorero")
            ' Nullable user id, stored beside usuarios2 without updating that reference.
            _idUsuarioVBTesorero = StructuralObject.SetValidValue(value, "idUsuarioVBTesorero")
            ReportPropertyChanged("idUsuarioVBTesorero")
            OnidUsuarioVBTesoreroChanged()
        End Set
    End Property
    Private _idUsuarioVBTesorero As Nullable(Of Int32)
    Partial Private Sub OnidUsuarioVBTesoreroChanging(value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnidUsuarioVBTesoreroChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaFirmaDigital As Nullable(Of Date)
        Get
            Return _FechaFirmaDigital
        End Get
        Set(value As Nullable(Of Date))
            OnFechaFirmaDigitalChanging(value)
            ReportPropertyChanging("FechaFirmaDigital")
            ' Optional date; setting it does not clear FechaErrorFirmaDigital.
            _FechaFirmaDigital = StructuralObject.SetValidValue(value, "FechaFirmaDigital")
            ReportPropertyChanged("FechaFirmaDigital")
            OnFechaFirmaDigitalChanged()
        End Set
    End Property
    Private _FechaFirmaDigital As Nullable(Of Date)
    Partial Private Sub OnFechaFirmaDigitalChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaFirmaDigitalChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaErrorFirmaDigital As Nullable(Of Date)
        Get
            Return _FechaErrorFirmaDigital
        End Get
        Set(value As Nullable(Of Date))
            OnFechaErrorFirmaDigitalChanging(value)
            ReportPropertyChanging("FechaErrorFirmaDigital")
            ' Can hold a value at the same time as FechaFirmaDigital, since neither setter clears
            ' the other.
            _FechaErrorFirmaDigital = StructuralObject.SetValidValue(value, "FechaErrorFirmaDigital")
            ReportPropertyChanged("FechaErrorFirmaDigital")
            OnFechaErrorFirmaDigitalChanged()
        End Set
    End Property
    Private _FechaErrorFirmaDigital As Nullable(Of Date)
    Partial Private Sub OnFechaErrorFirmaDigitalChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaErrorFirmaDigitalChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaListoParaFirma As Nullable(Of Date)
        Get
            Return _FechaListoParaFirma
        End Get
        Set(value As Nullable(Of Date))
            OnFechaListoParaFirmaChanging(value)
            ReportPropertyChanging("FechaListoParaFirma")
            ' Optional date, set independently of idUsuarioListoParaFirma.
            _FechaListoParaFirma = StructuralObject.SetValidValue(value, "FechaListoParaFirma")
            ReportPropertyChanged("FechaListoParaFirma")
            OnFechaListoParaFirmaChanged()
        End Set
    End Property
    Private _FechaListoParaFirma As Nullable(Of Date)
    Partial Private Sub OnFechaListoParaFirmaChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaListoParaFirmaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuarioListoParaFirma As Nullable(Of Int32)
        Get
            Return _idUsuarioListoParaFirma
        End Get
        Set(value As Nullable(Of Int32))
            OnidUsuarioListoParaFirmaChanging(value)
            ReportPropertyChanging("idUsuarioListoParaFirma")
            ' Nullable user id; no navigation property in this class is tied to it.
            _idUsuarioListoParaFirma = StructuralObject.SetValidValue(value, "idUsuarioListoParaFirma")
            ReportPropertyChanged("idUsuarioListoParaFirma")
            OnidUsuarioListoParaFirmaChanged()
        End Set
    End Property
    Private _idUsuarioListoParaFirma As Nullable(Of Int32)
    Partial Private Sub OnidUsuarioListoParaFirmaChanging(value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnidUsuarioListoParaFirmaChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_asientos", "asientos")>
    Public Property asientos As asientos
        Get
            ' Returns the asientos entity held by the reference for FK_FacturasRecibidas_asientos.
            ' The result is Nothing when no entity is related or the related one hasn't been
            ' loaded.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_FacturasRecibidas_asientos", "asientos").Value
        End Get
        Set(value As asientos)
            ' Assigning sets the reference's Value; the relationship manager then updates the
            ' other end, and assigning Nothing removes the relationship.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_FacturasRecibidas_asientos", "asientos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property asientosReference As EntityReference(Of asientos)
        Get
            ' Returns the EntityReference itself, so callers can test IsLoaded or call Load.
            ' GetRelatedReference creates the reference on first request, so this getter doesn't
            ' return Nothing.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_FacturasRecibidas_asientos", "asientos")
        End Get
        Set(value As EntityReference(Of asientos))
            ' Nothing is ignored rather than clearing anything. A non-Nothing reference, such as
            ' one rebuilt by DataContract deserialization of this member, is installed through
            ' InitializeRelatedReference.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("BRISATRAModel.FK_FacturasRecibidas_asientos", "asientos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_cajas", "cajas")>
    Public Property cajas As cajas
        Get
            ' Returns the related cajas entity, or Nothing when none is related or loaded.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_FacturasRecibidas_cajas", "cajas").Value
        End Get
        Set(value As cajas)
            ' Setting Nothing detaches the invoice from its cajas entity; the idCaja field is not
            ' written by this setter.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_FacturasRecibidas_cajas", "cajas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property cajasReference As EntityReference(Of cajas)
        Get
            ' Exposes the reference for Load and IsLoaded checks; it is hidden from designers by
            ' Browsable(False).
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_FacturasRecibidas_cajas", "cajas")
        End Get
        Set(value As EntityReference(Of cajas))
            ' Same rule as asientosReference: only a non-Nothing reference is installed.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("BRISATRAModel.FK_FacturasRecibidas_cajas", "cajas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_DetallesFacturasRecibidas_FacturasRecibidas", "DetallesFacturasRecibidas")>
    Public Property DetallesFacturasRecibidas As EntityCollection(Of DetallesFacturasRecibidas)
        Get
            ' Returns the live collection of DetallesFacturasRecibidas. Adding or removing items
            ' there changes the relationship, and Load can pull the items from the store.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of DetallesFacturasRecibidas)("BRISATRAModel.FK_DetallesFacturasRecibidas_FacturasRecibidas", "DetallesFacturasRecibidas")
        End Get
        Set(value As EntityCollection(Of DetallesFacturasRecibidas))
            ' Only a non-Nothing collection is installed through InitializeRelatedCollection;
            ' Nothing leaves the current collection in place.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of DetallesFacturasRecibidas)("BRISATRAModel.FK_DetallesFacturasRecibidas_FacturasRecibidas", "DetallesFacturasRecibidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_detallesmovimientoscaja_FacturasRecibidas", "detallesmovimientoscaja")>
    Public Property detallesmovimientoscaja As EntityCollection(Of detallesmovimientoscaja)
        Get
            ' Returns the live detallesmovimientoscaja collection; edits to it change the
            ' relationship, the same as for DetallesFacturasRecibidas.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesmovimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_FacturasRecibidas", "detallesmovimientoscaja")
        End Get
        Set(value As EntityCollection(Of detallesmovimientoscaja))
            ' Same non-Nothing rule as the other collection setters.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesmovimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_FacturasRecibidas", "detallesmovimientoscaja", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_Tipo", "Enumeraciones")>
    Public Property Enumeraciones As Enumeraciones
        Get
            ' Follows FK_FacturasRecibidas_Tipo. The Tipo property reads Descripcion from this
            ' entity, so this reference must be loaded before Tipo is used.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FacturasRecibidas_Tipo", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            ' Assigning here changes which Enumeraciones entity Tipo describes.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FacturasRecibidas_Tipo", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property EnumeracionesReference As EntityReference(Of Enumeraciones)
        Get
            ' Reference object for the Tipo association; call Load on it before reading Tipo if
            ' the entity isn't in the context yet.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FacturasRecibidas_Tipo", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            ' Only a non-Nothing reference is installed.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FacturasRecibidas_Tipo", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_TipoDomicilio", "Enumeraciones")>
    Public Property Enumeraciones1 As Enumeraciones
        Get
            ' Same target type as Enumeraciones but a different association,
            ' FK_FacturasRecibidas_TipoDomicilio. The numeric suffix only keeps the two property
            ' names apart.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FacturasRecibidas_TipoDomicilio", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            ' Changing this reference does not affect Enumeraciones or Tipo, because they follow a
            ' different association.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FacturasRecibidas_TipoDomicilio", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property Enumeraciones1Reference As EntityReference(Of Enumeraciones)
        Get
            ' Reference object for the domicile-type association.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FacturasRecibidas_TipoDomicilio", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            ' Only a non-Nothing reference is installed.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_FacturasRecibidas_TipoDomicilio", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_FacturasRecibidas", "FacturasRecibidas1")>
    Public Property FacturasRecibidas1 As FacturasRecibidas
        Get
            ' One end of the association that links an invoice to another invoice, targeting the
            ' role FacturasRecibidas1. Both ends are single references, so each invoice relates to
            ' at most one other invoice in each direction.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_FacturasRecibidas", "FacturasRecibidas1").Value
        End Get
        Set(value As FacturasRecibidas)
            ' Setting A.FacturasRecibidas1 to B puts A in the opposite role, so the relationship
            ' manager makes B.FacturasRecibidas2 return A.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_FacturasRecibidas", "FacturasRecibidas1").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property FacturasRecibidas1Reference As EntityReference(Of FacturasRecibidas)
        Get
            ' Reference object for the role FacturasRecibidas1 of the same association.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_FacturasRecibidas", "FacturasRecibidas1")
        End Get
        Set(value As EntityReference(Of FacturasRecibidas))
            ' Only a non-Nothing reference is installed.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_FacturasRecibidas", "FacturasRecibidas1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_FacturasRecibidas", "FacturasRecibidas")>
    Public Property FacturasRecibidas2 As FacturasRecibidas
        Get
            ' The opposite end of the same association, targeting the role FacturasRecibidas.
            ' IsReference on the class lets serialization handle the loop that this pair can form.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_FacturasRecibidas", "FacturasRecibidas").Value
        End Get
        Set(value As FacturasRecibidas)
            ' Setting B.FacturasRecibidas2 to A is the mirror of setting A.FacturasRecibidas1 to
            ' B; the relationship manager keeps both ends in step.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_FacturasRecibidas", "FacturasRecibidas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property FacturasRecibidas2Reference As EntityReference(Of FacturasRecibidas)
        Get
            ' Reference object for the role FacturasRecibidas.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_FacturasRecibidas", "FacturasRecibidas")
        End Get
        Set(value As EntityReference(Of FacturasRecibidas))
            ' Only a non-Nothing reference is installed.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_FacturasRecibidas", "FacturasRecibidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_Municipios", "Municipios")>
    Public Property Municipios As Municipios
        Get
            ' Related Municipios entity, or Nothing when none is related or loaded; it is separate
            ' from the CodigoMunicipio text.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_FacturasRecibidas_Municipios", "Municipios").Value
        End Get
        Set(value As Municipios)
            ' Assigning updates the relationship only; CodigoMunicipio is not written here.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_FacturasRecibidas_Municipios", "Municipios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property MunicipiosReference As EntityReference(Of Municipios)
        Get
            ' Reference object for the municipality association.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_FacturasRecibidas_Municipios", "Municipios")
        End Get
        Set(value As EntityReference(Of Municipios))
            ' Only a non-Nothing reference is installed.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_FacturasRecibidas_Municipios", "Municipios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_proveedores", "proveedores")>
    Public Property proveedores As proveedores
        Get
            ' Related proveedores entity, reached through the association rather than by reading
            ' idProveedor.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of proveedores)("BRISATRAModel.FK_FacturasRecibidas_proveedores", "proveedores").Value
        End Get
        Set(value As proveedores)
            ' Setting the supplier here goes through the relationship manager and does not call
            ' the idProveedor setter.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of proveedores)("BRISATRAModel.FK_FacturasRecibidas_proveedores", "proveedores").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property proveedoresReference As EntityReference(Of proveedores)
        Get
            ' Reference object for the supplier association; Load fetches the entity if it isn't
            ' in the context.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of proveedores)("BRISATRAModel.FK_FacturasRecibidas_proveedores", "proveedores")
        End Get
        Set(value As EntityReference(Of proveedores))
            ' Only a non-Nothing reference is installed.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of proveedores)("BRISATRAModel.FK_FacturasRecibidas_proveedores", "proveedores", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_seriesfacturas", "seriesfacturas")>
    Public Property seriesfacturas As seriesfacturas
        Get
            ' Related seriesfacturas entity, separate from the idSerieFactura number.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_FacturasRecibidas_seriesfacturas", "seriesfacturas").Value
        End Get
        Set(value As seriesfacturas)
            ' Assigning updates the relationship only.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_FacturasRecibidas_seriesfacturas", "seriesfacturas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property seriesfacturasReference As EntityReference(Of seriesfacturas)
        Get
            ' Reference object for the series association.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_FacturasRecibidas_seriesfacturas", "seriesfacturas")
        End Get
        Set(value As EntityReference(Of seriesfacturas))
            ' Only a non-Nothing reference is installed.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_FacturasRecibidas_seriesfacturas", "seriesfacturas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_usuarios", "usuarios")>
    Public Property usuarios As usuarios
        Get
            ' First of three usuarios references, each on its own association; this one follows
            ' FK_FacturasRecibidas_usuarios.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            ' Assigning here leaves usuarios1 and usuarios2 unchanged.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuarios", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            ' Reference object for FK_FacturasRecibidas_usuarios.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            ' Only a non-Nothing reference is installed.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_usuariosAdtvo", "usuarios")>
    Public Property usuarios1 As usuarios
        Get
            ' Second usuarios reference, following FK_FacturasRecibidas_usuariosAdtvo.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuariosAdtvo", "usuarios").Value
        End Get
        Set(value As usuarios)
            ' Independent of usuarios and usuarios2, even if all three hold the same user.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuariosAdtvo", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property usuarios1Reference As EntityReference(Of usuarios)
        Get
            ' Reference object for FK_FacturasRecibidas_usuariosAdtvo.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuariosAdtvo", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            ' Only a non-Nothing reference is installed.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuariosAdtvo", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_usuarioTesorero", "usuarios")>
    Public Property usuarios2 As usuarios
        Get
            ' Third usuarios reference, following FK_FacturasRecibidas_usuarioTesorero.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuarioTesorero", "usuarios").Value
        End Get
        Set(value As usuarios)
            ' Assigning updates only this association.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuarioTesorero", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property usuarios2Reference As EntityReference(Of usuarios)
        Get
            ' Reference object for FK_FacturasRecibidas_usuarioTesorero.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuarioTesorero", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            ' Only a non-Nothing reference is installed.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_FacturasRecibidas_usuarioTesorero", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_talones_FacturasRecibidas", "talones")>
    Public Property talones As EntityCollection(Of talones)
        Get
            ' Live collection of talones related through FK_talones_FacturasRecibidas; adding to
            ' it relates the talon to this invoice.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of talones)("BRISATRAModel.FK_talones_FacturasRecibidas", "talones")
        End Get
        Set(value As EntityCollection(Of talones))
            ' Same non-Nothing rule as the other collection setters.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of talones)("BRISATRAModel.FK_talones_FacturasRecibidas", "talones", value)
            End If
        End Set
    End Property

#End Region

#Region "Extensiones"
    ''' <summary>
    ''' Nullable view of idProveedor for callers or bindings that work with Nullable(Of Int32).
    ''' </summary>
    Public Property idProveedor_Nulable As Nullable(Of Int32)
        Get
            ' Always returns a value, because idProveedor can't be Nothing, so a new entity
            ' reports 0 rather than Nothing.
            Return idProveedor
        End Get
        Set(value As Nullable(Of Int32))
            ' Nothing is dropped so the required column is never cleared. For example, assigning 5
            ' stores 5; assigning Nothing afterwards leaves 5.
            If value.HasValue Then idProveedor = value.Value
        End Set
    End Property

    Public ReadOnly Property TotalBaseImponibleD() As Double
        Get
            ' Sums the three D bases and rounds to two decimals with AwayFromZero. For example, a
            ' sum of 10.125 gives 10.13, where the default banker's rounding would give 10.12.
            Return Math.Round(BaseImponibleD1 + BaseImponibleD2 + BaseImponibleD3, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property TotalIVAD() As Double
        Get
            ' Same rounding on the D quotas; 0.333 three times sums to 0.999, which rounds to
            ' 1.00.
            Return Math.Round(CuotaIVAD1 + CuotaIVAD2 + CuotaIVAD3, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property TotalBaseImponibleND() As Double
        Get
            ' ND counterpart of TotalBaseImponibleD, with the same two-decimal AwayFromZero
            ' rounding.
            Return Math.Round(BaseImponibleND1 + BaseImponibleND2 + BaseImponibleND3, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property TotalIVAND() As Double
        Get
            ' ND counterpart of TotalIVAD.
            Return Math.Round(CuotaIVAND1 + CuotaIVAND2 + CuotaIVAND3, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property TotalBaseImponible() As Double
        Get
            ' Adds the two already-rounded group totals and rounds again. With BaseImponibleD1 at
            ' 100.004 and BaseImponibleND1 at 0.004, each group rounds to 100.00 and 0.00, so the
            ' result is 100.00; rounding the raw sum of 100.008 once would give 100.01.
            Return Math.Round(Me.TotalBaseImponibleD + Me.TotalBaseImponibleND, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property TotalIVA() As Double
        Get
            ' Built the same way from the rounded TotalIVAD and TotalIVAND, so it can differ by a
            ' cent from rounding all six quotas at once.
            Return Math.Round(TotalIVAD + TotalIVAND, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property ImportePendiente() As Double
        Get
            ' Can go negative when ImportePagado exceeds TotalFactura; for example, 100.00 minus
            ' 120.00 gives -20.00. It is recalculated on every read and is never stored.
            Return Math.Round(Me.TotalFactura - Me.ImportePagado, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property Tipo() As String
        Get
            ' Reads Descripcion from the entity on the Tipo association. If Enumeraciones is
            ' Nothing because nothing is related or loaded, this line throws a
            ' NullReferenceException.
            Return Enumeraciones.Descripcion
        End Get
    End Property

    ''' <summary>
    ''' The computed totals have no setters, so no change notification fires for them when the
    ''' amounts they read change. Call this after editing the bases, quotas, TotalFactura or
    ''' ImportePagado so that bound views reread the totals.
    ''' </summary>
    Public Sub RefrescaExtensiones()
        ' OnPropertyChanged only raises PropertyChanged and skips the change tracker, which fits
        ' read-only values that have no column to mark as modified.
        Me.OnPropertyChanged("TotalBaseImponibleD")
        Me.OnPropertyChanged("TotalIVAD")
        Me.OnPropertyChanged("TotalBaseImponibleND")
        Me.OnPropertyChanged("TotalIVAND")
        Me.OnPropertyChanged("TotalBaseImponible")
        Me.OnPropertyChanged("TotalIVA")
        ' Tipo is not raised here, so a view bound to it refreshes only when something else raises
        ' its name.
        Me.OnPropertyChanged("ImportePendiente")
    End Sub

#End Region
End Class

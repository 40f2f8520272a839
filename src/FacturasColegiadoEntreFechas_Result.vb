' Holds one row returned by the model's FacturasColegiadoEntreFechas query as an Entity Framework
' complex object, which the object-context materializer or the shared factory can fill and which
' WCF or binary serialization can carry. Each property keeps its value in a private backing field
' and sends every assignment through the same three steps: it reports the change, validates the
' value with StructuralObject.SetValidValue, then reports completion. The factory sets every
' property the model marks non-nullable, and leaves FechaFactura, the only nullable one, at
' Nothing. No setter reads another property, so the properties can be assigned in any order.
Option Strict On
Option Explicit On


Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' The namespace and name in EdmComplexType must match the complex type in the conceptual model,
''' because Entity Framework uses them to pair this class with the shape of the query result.
''' IsReference:=True makes the data-contract serializer write a shared instance once and refer to
''' it after that.
''' </summary>
<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="FacturasColegiadoEntreFechas_Result")>
<DataContract(IsReference:=True)>
<Serializable()> _
Public Class FacturasColegiadoEntreFechas_Result
    Inherits ComplexObject

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new FacturasColegiadoEntreFechas_Result object.
    ''' </summary>
    ''' <param name="idFactura">Initial value of the idFactura property.</param>
    ''' <param name="numeroFactura">Initial value of the NumeroFactura property.</param>
    ''' <param name="razonSocial">Initial value of the RazonSocial property.</param>
    ''' <param name="nIF">Initial value of the NIF property.</param>
    ''' <param name="idColegiado">Initial value of the idColegiado property.</param>
    ''' <param name="baseImponible1">Initial value of the BaseImponible1 property.</param>
    ''' <param name="baseImponible2">Initial value of the BaseImponible2 property.</param>
    ''' <param name="baseImponible3">Initial value of the BaseImponible3 property.</param>
    ''' <param name="importeIVA1">Initial value of the ImporteIVA1 property.</param>
    ''' <param name="importeIVA2">Initial value of the ImporteIVA2 property.</param>
    ''' <param name="importeIVA3">Initial value of the ImporteIVA3 property.</param>
    ''' <param name="totalFactura">Initial value of the TotalFactura property.</param>
    ''' <param name="fechaEmision">Initial value of the FechaEmision property.</param>
    Public Shared Function CreateFacturasColegiadoEntreFechas_Result(idFactura As Integer, numeroFactura As String, razonSocial As String, nIF As String, idColegiado As Integer, baseImponible1 As Double, baseImponible2 As Double, baseImponible3 As Double, importeIVA1 As Double, importeIVA2 As Double, importeIVA3 As Double, totalFactura As Double, fechaEmision As Date) As FacturasColegiadoEntreFechas_Result
        ' The factory assigns through the public setters rather than the fields, so each value
        ' gets the same validation and change notices as a later assignment. Passing Nothing for
        ' numeroFactura, razonSocial or nIF therefore throws here.
        Dim resultado As New FacturasColegiadoEntreFechas_Result()
        resultado.idFactura = idFactura
        resultado.NumeroFactura = numeroFactura
        resultado.RazonSocial = razonSocial
        resultado.NIF = nIF
        resultado.idColegiado = idColegiado
        resultado.BaseImponible1 = baseImponible1
        resultado.BaseImponible2 = baseImponible2
        resultado.BaseImponible3 = baseImponible3
        resultado.ImporteIVA1 = importeIVA1
        resultado.ImporteIVA2 = importeIVA2
        resultado.ImporteIVA3 = importeIVA3
        resultado.TotalFactura = totalFactura
        ' FechaFactura is not a parameter, so right after the factory returns,
        ' FechaFactura.HasValue reads False.
        resultado.FechaEmision = fechaEmision
        Return resultado
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' For an Integer, IsNullable:=false adds nothing the type does not already enforce.
    ''' SetValidValue below stores any Integer as given, including 0 and negative values.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property idFactura() As Integer
        Get
            Return _idFactura
        End Get
        Set
            ' The change is reported before the field is written and again after it, so a listener
            ' sees the old value on the first notice and the new one on the second. If the middle
            ' step throws, only the first notice goes out. The name string must match the property
            ' name exactly.
            ReportPropertyChanging("idFactura")
            _idFactura = StructuralObject.SetValidValue(value, "idFactura")
            ReportPropertyChanged("idFactura")
        End Set
    End Property
    Private _idFactura As Integer

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property NumeroFactura() As String
        Get
            Return _NumeroFactura
        End Get
        Set
            ReportPropertyChanging("NumeroFactura")
            ' Passing false as the nullable flag makes SetValidValue throw on Nothing. The field
            ' then keeps its old value, although the Changing notice has already been raised. Only
            ' null is checked, so an empty string is stored.
            _NumeroFactura = StructuralObject.SetValidValue(value, false, "NumeroFactura")
            ReportPropertyChanged("NumeroFactura")
        End Set
    End Property
    Private _NumeroFactura As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, false, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property NIF() As String
        Get
            Return _NIF
        End Get
        Set
            ReportPropertyChanging("NIF")
            ' The only check SetValidValue makes here is for Nothing, so a value of any length or
            ' format is stored as given.
            _NIF = StructuralObject.SetValidValue(value, false, "NIF")
            ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property idColegiado() As Integer
        Get
            Return _idColegiado
        End Get
        Set
            ReportPropertyChanging("idColegiado")
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Integer

    ''' <summary>
    ''' The three BaseImponible values and the three ImporteIVA values are independent Doubles. No
    ''' setter checks them against each other or against TotalFactura, so any relation between them
    ''' holds only as far as the code that assigns them keeps it.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property BaseImponible1() As Double
        Get
            Return _BaseImponible1
        End Get
        Set
            ReportPropertyChanging("BaseImponible1")
            ' SetValidValue returns a Double unchanged, so negative amounts, NaN and infinities
            ' are all stored. For example, -100.0 reads back as -100.0.
            _BaseImponible1 = StructuralObject.SetValidValue(value, "BaseImponible1")
            ReportPropertyChanged("BaseImponible1")
        End Set
    End Property
    Private _BaseImponible1 As Double

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property BaseImponible2() As Double
        Get
            Return _BaseImponible2
        End Get
        Set
            ReportPropertyChanging("BaseImponible2")
            _BaseImponible2 = StructuralObject.SetValidValue(value, "BaseImponible2")
            ReportPropertyChanged("BaseImponible2")
        End Set
    End Property
    Private _BaseImponible2 As Double

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property BaseImponible3() As Double
        Get
            Return _BaseImponible3
        End Get
        Set
            ReportPropertyChanging("BaseImponible3")
            _BaseImponible3 = StructuralObject.SetValidValue(value, "BaseImponible3")
            ReportPropertyChanged("BaseImponible3")
        End Set
    End Property
    Private _BaseImponible3 As Double

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property ImporteIVA1() As Double
        Get
            Return _ImporteIVA1
        End Get
        Set
            ReportPropertyChanging("ImporteIVA1")
            _ImporteIVA1 = StructuralObject.SetValidValue(value, "ImporteIVA1")
            ReportPropertyChanged("ImporteIVA1")
        End Set
    End Property
    Private _ImporteIVA1 As Double

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property ImporteIVA2() As Double
        Get
            Return _ImporteIVA2
        End Get
        Set
            ReportPropertyChanging("ImporteIVA2")
            _ImporteIVA2 = StructuralObject.SetValidValue(value, "ImporteIVA2")
            ReportPropertyChanged("ImporteIVA2")
        End Set
    End Property
    Private _ImporteIVA2 As Double

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property ImporteIVA3() As Double
        Get
            Return _ImporteIVA3
        End Get
        Set
            ReportPropertyChanging("ImporteIVA3")
            _ImporteIVA3 = StructuralObject.SetValidValue(value, "ImporteIVA3")
            ReportPropertyChanged("ImporteIVA3")
        End Set
    End Property
    Private _ImporteIVA3 As Double

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property TotalFactura() As Double
        Get
            Return _TotalFactura
        End Get
        Set
            ReportPropertyChanging("TotalFactura")
            ' TotalFactura is stored on its own and is never recalculated. Raising BaseImponible1
            ' from 100 to 150 leaves TotalFactura at its earlier value.
            _TotalFactura = StructuralObject.SetValidValue(value, "TotalFactura")
            ReportPropertyChanged("TotalFactura")
        End Set
    End Property
    Private _TotalFactura As Double

    ''' <summary>
    ''' Nullable(Of Date) lets a row with no value for this date materialize. Check HasValue before
    ''' reading Value, because Value on an empty instance throws InvalidOperationException.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property FechaFactura() As Nullable(Of Date)
        Get
            Return _FechaFactura
        End Get
        Set
            ReportPropertyChanging("FechaFactura")
            _FechaFactura = StructuralObject.SetValidValue(value, "FechaFactura")
            ReportPropertyChanged("FechaFactura")
        End Set
    End Property
    Private _FechaFactura As Nullable(Of Date)

    ''' <summary>
    ''' FechaEmision is a plain Date, so it cannot be Nothing. An object created with New and never
    ''' assigned reads Date.MinValue here, while the factory always assigns it.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property FechaEmision() As Date
        Get
            Return _FechaEmision
        End Get
        Set
            ReportPropertyChanging("FechaEmision")
            _FechaEmision = StructuralObject.SetValidValue(value, "FechaEmision")
            ReportPropertyChanged("FechaEmision")
        End Set
    End Property
    Private _FechaEmision As Date

    #End Region

End Class

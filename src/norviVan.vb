' Defines two Entity Framework entity classes of the BRISATRAModel model: asientos and
' asientosmodelos, where each asientos can point to one asientosmodelos. Each scalar property
' wraps a private field and reports the change to the ObjectContext's change tracker before and
' after writing it. Navigation properties read and write related objects through the
' RelationshipManager by relationship and role name, so both ends of asientos_asientosmodelo stay
' in step. asientos also builds text summaries from its apuntes and has a numbering routine. That
' routine queries a BRISATRAEntities context for the highest existing NumeroAsiento of the same
' Tipo and year and formats the next one.
Imports bd = norviVan
Imports System.Xml
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports tsl5
Imports tsl5.Extensiones


''' <summary>
''' Entity mapped to the asientos type of BRISATRAModel; DataContract with IsReference lets the
''' data-contract serializer keep shared related objects and cycles as references when the
''' navigation properties below are serialized.
''' </summary>
<Serializable()> _
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="asientos")> _
<DataContract(IsReference:=True)> _
Public Class asientos
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields, to be written only through their properties so the change tracker sees every
    ''' edit; _idUsuario, _idAsientoModelo and _NombreFichero are nullable and are the ones
    ''' Createasientos leaves unset.
    ''' </summary>
    Private _idAsiento As Integer
    Private _Fecha As Date
    Private _idEjercicio As Integer
    Private _Importe As Double
    Private _NumeroAsiento As String
    Private _Tipo As Integer
    Private _FechaIntroduccion As Date
    Private _idUsuario As Integer?
    Private _idAsientoModelo As Integer?
    Private _NombreFichero As String

    ''' <summary>
    ''' Fills every non-nullable scalar in one call, each through its property setter; numeroAsiento
    ''' must not be Nothing here, or the NumeroAsiento setter's SetValidValue raises a
    ''' ConstraintException.
    ''' </summary>
    Public Shared Function Createasientos(idAsiento As Integer, fecha As Date, idEjercicio As Integer, importe As Double, numeroAsiento As String, tipo As Integer, fechaIntroduccion As Date) As asientos
        Dim asiento As New asientos
        asiento.idAsiento = idAsiento
        asiento.Fecha = fecha
        asiento.idEjercicio = idEjercicio
        asiento.Importe = importe
        asiento.NumeroAsiento = numeroAsiento
        asiento.Tipo = tipo
        asiento.FechaIntroduccion = fechaIntroduccion
        Return asiento
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property idAsiento As Integer
        Get
            Return _idAsiento
        End Get
        Set(value As Integer)
            ' Change notifications fire only when the key actually differs, so assigning the
            ' current key again does nothing.
            If _idAsiento <> value Then
                ReportPropertyChanging("idAsiento")
                _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
                ReportPropertyChanged("idAsiento")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property Fecha As Date
        Get
            Return _Fecha
        End Get
        Set(value As Date)
            ' Unlike the key, this and the other scalar setters report every assignment, with no
            ' equality check before ReportPropertyChanging.
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property idEjercicio As Integer
        Get
            Return _idEjercicio
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idEjercicio")
            _idEjercicio = StructuralObject.SetValidValue(value, "idEjercicio")
            ReportPropertyChanged("idEjercicio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property Importe As Double
        Get
            Return _Importe
        End Get
        Set(value As Double)
            ReportPropertyChanging("Importe")
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property NumeroAsiento As String
        Get
            Return _NumeroAsiento
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroAsiento")
            ' False declares the column non-nullable, so assigning Nothing throws a
            ' ConstraintException; NombreFichero passes True instead and accepts Nothing.
            _NumeroAsiento = StructuralObject.SetValidValue(value, False, "NumeroAsiento")
            ReportPropertyChanged("NumeroAsiento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property Tipo As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property FechaIntroduccion As Date
        Get
            Return _FechaIntroduccion
        End Get
        Set(value As Date)
            ReportPropertyChanging("FechaIntroduccion")
            _FechaIntroduccion = StructuralObject.SetValidValue(value, "FechaIntroduccion")
            ReportPropertyChanged("FechaIntroduccion")
        End Set
    End Property

    ''' <summary>
    ''' The nullable Integer overload of SetValidValue accepts Nothing, so an asientos can exist
    ''' with no user id.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idUsuario As Integer?
        Get
            Return _idUsuario
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idAsientoModelo As Integer?
        Get
            Return _idAsientoModelo
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idAsientoModelo")
            _idAsientoModelo = StructuralObject.SetValidValue(value, "idAsientoModelo")
            ReportPropertyChanged("idAsientoModelo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property NombreFichero As String
        Get
            Return _NombreFichero
        End Get
        Set(value As String)
            ReportPropertyChanging("NombreFichero")
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
        End Set
    End Property

    ''' <summary>
    ''' The related apuntes are looked up by relationship and role name on every get; XmlIgnore and
    ''' SoapIgnore keep XML and SOAP serializers from walking the graph, while DataMember keeps it
    ''' in data-contract serialization.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "apuntes_asientos", "apuntes")> _
    Public Property apuntes As EntityCollection(Of apuntes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of apuntes)("BRISATRAModel.apuntes_asientos", "apuntes")
        End Get
        Set(value As EntityCollection(Of apuntes))
            ' A Nothing value is ignored; a non-null collection goes to
            ' InitializeRelatedCollection, which attaches a collection built elsewhere, for
            ' example by deserialization, to this object.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of apuntes)("BRISATRAModel.apuntes_asientos", "apuntes", value)
            End If
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "asientos_asientosmodelo", "asientosmodelos")> _
    Public Property asientosmodelos As asientosmodelos
        Get
            ' Returns Value of the same EntityReference that asientosmodelosReference exposes, so
            ' it is Nothing when no template is related or the reference has not been loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientosmodelos)("BRISATRAModel.asientos_asientosmodelo", "asientosmodelos").Value
        End Get
        Set(value As asientosmodelos)
            ' Setting Value changes the relationship itself; asientosmodelos.asientos uses the
            ' same relationship name, so the other end reflects the change.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientosmodelos)("BRISATRAModel.asientos_asientosmodelo", "asientosmodelos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, which gives access to Load and the related EntityKey
    ''' rather than the object; Browsable(False) hides it from property grids and designers.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    <DataMember()> _
    Public Property asientosmodelosReference As EntityReference(Of asientosmodelos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientosmodelos)("BRISATRAModel.asientos_asientosmodelo", "asientosmodelos")
        End Get
        Set(value As EntityReference(Of asientosmodelos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientosmodelos)("BRISATRAModel.asientos_asientosmodelo", "asientosmodelos", value)
            End If
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "asientos_ejercicioscontables", "ejercicioscontables")> _
    Public Property ejercicioscontables As ejercicioscontables
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ejercicioscontables)("BRISATRAModel.asientos_ejercicioscontables", "ejercicioscontables").Value
        End Get
        Set(value As ejercicioscontables)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ejercicioscontables)("BRISATRAModel.asientos_ejercicioscontables", "ejercicioscontables").Value = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    <DataMember()> _
    Public Property ejercicioscontablesReference As EntityReference(Of ejercicioscontables)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ejercicioscontables)("BRISATRAModel.asientos_ejercicioscontables", "ejercicioscontables")
        End Get
        Set(value As EntityReference(Of ejercicioscontables))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ejercicioscontables)("BRISATRAModel.asientos_ejercicioscontables", "ejercicioscontables", value)
            End If
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "asientos_usuarios", "usuarios")> _
    Public Property usuarios As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.asientos_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.asientos_usuarios", "usuarios").Value = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    <DataMember()> _
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.asientos_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.asientos_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This and the following collections repeat the apuntes pattern, each under its own FK
    ''' relationship name and with the same Nothing-ignoring setter.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_facturasemitidas_asientos", "facturasemitidas")> _
    Public Property facturasemitidas As EntityCollection(Of facturasemitidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_asientos", "facturasemitidas")
        End Get
        Set(value As EntityCollection(Of facturasemitidas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_asientos", "facturasemitidas", value)
            End If
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_FacturasRecibidas_asientos", "FacturasRecibidas")> _
    Public Property FacturasRecibidas As EntityCollection(Of FacturasRecibidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_asientos", "FacturasRecibidas")
        End Get
        Set(value As EntityCollection(Of FacturasRecibidas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_asientos", "FacturasRecibidas", value)
            End If
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_liquidaciones_asientos", "liquidaciones")> _
    Public Property liquidaciones As EntityCollection(Of liquidaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidaciones)("BRISATRAModel.FK_liquidaciones_asientos", "liquidaciones")
        End Get
        Set(value As EntityCollection(Of liquidaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidaciones)("BRISATRAModel.FK_liquidaciones_asientos", "liquidaciones", value)
            End If
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_movimientoscaja_asientos", "movimientoscaja")> _
    Public Property movimientoscaja As EntityCollection(Of movimientoscaja)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientoscaja)("BRISATRAModel.FK_movimientoscaja_asientos", "movimientoscaja")
        End Get
        Set(value As EntityCollection(Of movimientoscaja))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientoscaja)("BRISATRAModel.FK_movimientoscaja_asientos", "movimientoscaja", value)
            End If
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_talones_asientos", "talones")> _
    Public Property talones As EntityCollection(Of talones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of talones)("BRISATRAModel.FK_talones_asientos", "talones")
        End Get
        Set(value As EntityCollection(Of talones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of talones)("BRISATRAModel.FK_talones_asientos", "talones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns the apuntes' account numbers separated by spaces, or a marker text when there are
    ''' more than 10 apuntes. For example, apuntes on accounts 430 and 572 give "430 572", and 11
    ''' apuntes give "** MÁS DE 10 **". Every apunte must have its cuentas reference present, or
    ''' reading NumeroCuenta fails.
    ''' </summary>
    Public ReadOnly Property Cuentas As String
        Get
            If apuntes.Count > 10 Then
                Return "** MÁS DE 10 **"
            End If
            Dim str = ""
            For Each apunte In apuntes
                str = str & apunte.cuentas.NumeroCuenta & " "
            Next
            ' Trim removes the trailing space the loop leaves after the last account number.
            Return str.Trim()
        End Get
    End Property

    ''' <summary>
    ''' Same shape as Cuentas but joins each apunte's Concepto; the count check runs first, so more
    ''' than 10 apuntes are never iterated.
    ''' </summary>
    Public ReadOnly Property Conceptos As String
        Get
            If apuntes.Count > 10 Then
                Return "** MÁS DE 10 **"
            End If
            Dim str = ""
            For Each apunte In apuntes
                str = str & apunte.Concepto & " "
            Next
            Return str.Trim()
        End Get
    End Property

    ''' <summary>
    ''' Values for Tipo, which is stored as a plain Integer. Members after APERTURA count up from 0,
    ''' so RECIBOS = 1, FACTURAS_RECIBIDAS = 2 and so on up to OTROS = 7, and REGULARIZACION jumps
    ''' to 99. Tipo also becomes the two-digit prefix of NumeroAsiento, so 99 gives "99.".
    ''' </summary>
    Public Enum TipoAsiento
        APERTURA = 0
        RECIBOS
        FACTURAS_RECIBIDAS
        TESORERIA
        FACTURAS_EMITIDAS
        PERSONAL
        LIQUIDACIÓN_MINUTAS
        OTROS
        REGULARIZACION = 99
    End Enum

    ''' <summary>
    ''' Maps idAsiento 0, the Integer default before a key is set, to Nothing for code that expects
    ''' a nullable id; any other value passes through unchanged.
    ''' </summary>
    Public ReadOnly Property idAsiento_Nulable As Integer?
        Get
            If idAsiento = 0 Then Return Nothing
            Return idAsiento
        End Get
    End Property

    ''' <summary>
    ''' Copies each apunte's account number and denomination into its NumeroCuentaTmp and
    ''' DescripcionCuentaTmp; every apunte needs its cuentas loaded first.
    ''' </summary>
    Public Sub RellenaCuentaTmp()
        For Each a In apuntes
            a.NumeroCuentaTmp = a.cuentas.NumeroCuenta
            a.DescripcionCuentaTmp = a.cuentas.Denominacion
        Next
    End Sub

    ' Llamar con EstableceNumeroAsiento(bd:=bd) para actualizar NumeroAsiento en caso de ser NULO
    Public Sub EstableceNumeroAsiento(bd As BRISATRAEntities)
        ' Numbering runs only when NumeroAsiento is empty after NothingAVacio; an entry that
        ' already has a number keeps it.
        If NumeroAsiento.NothingAVacio = "" Then
            ' Runs a query through the passed context for the highest existing number with the
            ' same Tipo and the same calendar year of Fecha. Ordering is by string, which follows
            ' numeric order for numbers in the format built below, because the number part is
            ' zero-padded to a fixed width.
            Dim AsientoMayor = bd.asientos.Where(Function(x) x.Tipo = Tipo AndAlso x.Fecha.Year = Fecha.Year).OrderByDescending(Function(x) x.NumeroAsiento).FirstOrDefault
            Dim NumAsiento As Integer
            If AsientoMayor IsNot Nothing Then
                ' Takes the part between "." and "_" and adds one: "02.1800041_18" yields 1800041,
                ' so NumAsiento becomes 1800042.
                NumAsiento = CInt(AsientoMayor.NumeroAsiento.Split(".")(1).Split("_")(0)) + 1
            Else
                ' The first number of a type in a year is the two-digit year times 100000 plus 1,
                ' so for 2018 it is 18 * 100000 + 1 = 1800001.
                NumAsiento = (Fecha.Year Mod 100) * 100000 + 1
            End If
            ' Joins Tipo padded to two digits, a dot, the number padded to seven digits, an
            ' underscore and Year Mod 100, so Tipo 2 in 2018 gives "02.1800001_18". The value is
            ' set only on this object and reaches the database when the context saves.
            NumeroAsiento = Tipo.ToString.PadLeft(2, "0") & "." & NumAsiento.ToString.PadLeft(7, "0") & "_" & (Fecha.Year Mod 100).ToString
        End If
    End Sub

    ''' <summary>
    ''' Returns the first related FacturasRecibidas, but only when Tipo is FACTURAS_RECIBIDAS (2).
    ''' Other types return Nothing without touching the collection, and an empty collection also
    ''' yields Nothing.
    ''' </summary>
    Public ReadOnly Property PrimeraFacturaRecibida As FacturasRecibidas
        Get
            If Tipo <> TipoAsiento.FACTURAS_RECIBIDAS Then Return Nothing
            Return facturasrecibidas.FirstOrDefault
        End Get
    End Property
End Class

''' <summary>
''' Entity for asientosmodelos in BRISATRAModel; its asientos collection is the other end of each
''' asientos object's asientosmodelos reference.
''' </summary>
<Serializable()> _
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="asientosmodelos")> _
<DataContract(IsReference:=True)> _
Public Class asientosmodelos
    Inherits EntityObject

    Private _idAsientoModelo As Integer
    Private _Codigo As String
    Private _FechaIntroduccion As Date
    Private _idUsuario As Integer?
    Private _Descripcion As String

    ''' <summary>
    ''' Sets the four non-nullable fields in one call; codigo and descripcion must not be Nothing,
    ''' because their setters pass False to SetValidValue.
    ''' </summary>
    Public Shared Function Createasientosmodelos(idAsientoModelo As Integer, codigo As String, fechaIntroduccion As Date, descripcion As String) As asientosmodelos
        Dim modelo As New asientosmodelos
        modelo.idAsientoModelo = idAsientoModelo
        modelo.Codigo = codigo
        modelo.FechaIntroduccion = fechaIntroduccion
        modelo.Descripcion = descripcion
        Return modelo
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property idAsientoModelo As Integer
        Get
            Return _idAsientoModelo
        End Get
        Set(value As Integer)
            If _idAsientoModelo <> value Then
                ReportPropertyChanging("idAsientoModelo")
                _idAsientoModelo = StructuralObject.SetValidValue(value, "idAsientoModelo")
                ReportPropertyChanged("idAsientoModelo")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property FechaIntroduccion As Date
        Get
            Return _FechaIntroduccion
        End Get
        Set(value As Date)
            ReportPropertyChanging("FechaIntroduccion")
            _FechaIntroduccion = StructuralObject.SetValidValue(value, "FechaIntroduccion")
            ReportPropertyChanged("FechaIntroduccion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idUsuario As Integer?
        Get
            Return _idUsuario
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    ''' <summary>
    ''' The related apuntesmodelo rows come through their own relationship, and the setter ignores
    ''' Nothing as the other collections do.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "apuntesmodelos_asientosmodelos", "apuntesmodelo")> _
    Public Property apuntesmodelo As EntityCollection(Of apuntesmodelo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of apuntesmodelo)("BRISATRAModel.apuntesmodelos_asientosmodelos", "apuntesmodelo")
        End Get
        Set(value As EntityCollection(Of apuntesmodelo))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of apuntesmodelo)("BRISATRAModel.apuntesmodelos_asientosmodelos", "apuntesmodelo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Opposite end of asientos.asientosmodelos; both use asientos_asientosmodelo, so setting an
    ''' asientos object's template adds that asientos here, and adding one here sets its template.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "asientos_asientosmodelo", "asientos")> _
    Public Property asientos As EntityCollection(Of asientos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of asientos)("BRISATRAModel.asientos_asientosmodelo", "asientos")
        End Get
        Set(value As EntityCollection(Of asientos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of asientos)("BRISATRAModel.asientos_asientosmodelo", "asientos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The stored idUsuario is nullable, so Value can be Nothing when no user is related.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    <Xml.Serialization.SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "asientosmodelos_usuarios", "usuarios")> _
    Public Property usuarios As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.asientosmodelos_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.asientosmodelos_usuarios", "usuarios").Value = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    <DataMember()> _
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.asientosmodelos_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.asientosmodelos_usuarios", "usuarios", value)
            End If
        End Set
    End Property
End Class

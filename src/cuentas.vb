' Models one account of one accounting year as an Entity Framework ObjectContext entity. It holds
' twelve monthly Debe, Haber and Presupuesto amounts, stored year totals, and a number string
' whose length gives the account's level, and it links to its apuntes and its ejercicioscontables.
' Every mapped setter wraps its assignment in ReportPropertyChanging and ReportPropertyChanged so
' the context tracks the change. Read-only members derive balances, budget deviations and parent
' group accounts; the group lookups search the sibling accounts reached through
' ejercicioscontables.cuentas by number prefix, so that reference must be available before they
' are read. The shared CreaCuenta finds or adds an account for a number within a given year,
' checking unsaved additions first, then the database, then other years.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Marked for both binary serialization and data-contract serialization. IsReference:=True makes
''' the serializer keep object identity, so an account and the apuntes that point back to it
''' serialize as a graph instead of being repeated or looping. EdmEntityType binds the class to the
''' cuentas entity of the BRISATRAModel conceptual model, so the mapped property names below must
''' match that model.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="cuentas")>
<DataContract(IsReference:=True)>
Public Class cuentas
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the mapped scalar properties; each is written only through its property
    ''' setter, so the change tracker sees every assignment. The monthly Debe, Haber and Presupuesto
    ''' fields are independent values, and _TotalDebe and _TotalHaber are stored separately: nothing
    ''' in this class recomputes the totals from the months.
    ''' </summary>
    Private _idCuenta As Integer
    Private _Mote As String
    Private _Denominacion As String
    Private _DebeEnero As Double
    Private _DebeFebrero As Double
    Private _DebeMarzo As Double
    Private _DebeAbril As Double
    Private _DebeMayo As Double
    Private _DebeJunio As Double
    Private _DebeJulio As Double
    Private _DebeAgosto As Double
    Private _DebeSeptiembre As Double
    Private _DebeOctubre As Double
    Private _DebeNoviembre As Double
    Private _DebeDiciembre As Double
    Private _HaberEnero As Double
    Private _HaberFebrero As Double
    Private _HaberMarzo As Double
    Private _HaberAbril As Double
    Private _HaberMayo As Double
    Private _HaberJunio As Double
    Private _HaberJulio As Double
    Private _HaberAgosto As Double
    Private _HaberSeptiembre As Double
    Private _HaberOctubre As Double
    Private _HaberNoviembre As Double
    Private _HaberDiciembre As Double
    Private _TotalDebe As Double
    Private _TotalHaber As Double
    Private _PresupuestoEnero As Double
    Private _PresupuestoFebrero As Double
    Private _PresupuestoMarzo As Double
    Private _PresupuestoAbril As Double
    Private _PresupuestoMayo As Double
    Private _PresupuestoJunio As Double
    Private _PresupuestoJulio As Double
    Private _PresupuestoAgosto As Double
    Private _PresupuestoSeptiembre As Double
    Private _PresupuestoOctubre As Double
    Private _PresupuestoNoviembre As Double
    Private _PresupuestoDiciembre As Double
    Private _Observaciones As String
    Private _NumeroCuenta As String
    Private _idEjercicio As Integer
    Private _EsCuentaFinal As Boolean

    ''' <summary>
    ''' A ten-character account number, the same length as the default LongitudCuentaFinal, so it
    ''' has the length of a final-level account.
    ''' </summary>
    Public Const CUENTA_PERDIDAS_Y_GANANCIAS As String = "1290000000"

    ''' <summary>
    ''' Number of characters of a final account. It is a Shared mutable field rather than a
    ''' constant, so changing it affects every instance and the EsCuentaFinal that CreaCuenta gives
    ''' to auto-created accounts. ListadoGruposCuentas still lists 10 as the final level whatever
    ''' this holds.
    ''' </summary>
    Public Shared LongitudCuentaFinal As Integer = 10

#Region "Propiedades"

    ''' <summary>
    ''' Entity key. Its setter is the only one that compares first, so assigning the same id raises
    ''' no change events; every other mapped setter in the class reports unconditionally, even when
    ''' the value is unchanged.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idCuenta As Integer
        Get
            Return _idCuenta
        End Get
        Set(value As Integer)
            If Not (_idCuenta = value) Then
                ' Changing is reported before the field is overwritten so the state manager can
                ' capture the original value, and Changed is reported afterwards to mark the
                ' property modified; reversing the order would record the new value as the
                ' original.
                ReportPropertyChanging("idCuenta")
                _idCuenta = StructuralObject.SetValidValue(value, "idCuenta")
                ReportPropertyChanged("idCuenta")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Optional string: SetValidValue receives True, so Nothing is accepted and stored as it is.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Mote As String
        Get
            Return _Mote
        End Get
        Set(value As String)
            ReportPropertyChanging("Mote")
            _Mote = StructuralObject.SetValidValue(value, True, "Mote")
            ReportPropertyChanged("Mote")
        End Set
    End Property

    ''' <summary>
    ''' Required string: SetValidValue receives False, so assigning Nothing makes it throw instead
    ''' of storing the value. NumeroCuenta follows the same rule.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Denominacion As String
        Get
            Return _Denominacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Denominacion")
            _Denominacion = StructuralObject.SetValidValue(value, False, "Denominacion")
            ReportPropertyChanged("Denominacion")
        End Set
    End Property

    ''' <summary>
    ''' The twelve Debe properties share one pattern: a non-nullable Double whose setter reports,
    ''' stores through SetValidValue and reports again. Each Saldo property pairs one of them with
    ''' the Haber of the same month.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeEnero As Double
        Get
            Return _DebeEnero
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeEnero")
            _DebeEnero = StructuralObject.SetValidValue(value, "DebeEnero")
            ReportPropertyChanged("DebeEnero")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeFebrero As Double
        Get
            Return _DebeFebrero
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeFebrero")
            _DebeFebrero = StructuralObject.SetValidValue(value, "DebeFebrero")
            ReportPropertyChanged("DebeFebrero")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeMarzo As Double
        Get
            Return _DebeMarzo
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeMarzo")
            _DebeMarzo = StructuralObject.SetValidValue(value, "DebeMarzo")
            ReportPropertyChanged("DebeMarzo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeAbril As Double
        Get
            Return _DebeAbril
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeAbril")
            _DebeAbril = StructuralObject.SetValidValue(value, "DebeAbril")
            ReportPropertyChanged("DebeAbril")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeMayo As Double
        Get
            Return _DebeMayo
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeMayo")
            _DebeMayo = StructuralObject.SetValidValue(value, "DebeMayo")
            ReportPropertyChanged("DebeMayo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeJunio As Double
        Get
            Return _DebeJunio
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeJunio")
            _DebeJunio = StructuralObject.SetValidValue(value, "DebeJunio")
            ReportPropertyChanged("DebeJunio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeJulio As Double
        Get
            Return _DebeJulio
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeJulio")
            _DebeJulio = StructuralObject.SetValidValue(value, "DebeJulio")
            ReportPropertyChanged("DebeJulio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeAgosto As Double
        Get
            Return _DebeAgosto
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeAgosto")
            _DebeAgosto = StructuralObject.SetValidValue(value, "DebeAgosto")
            ReportPropertyChanged("DebeAgosto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeSeptiembre As Double
        Get
            Return _DebeSeptiembre
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeSeptiembre")
            _DebeSeptiembre = StructuralObject.SetValidValue(value, "DebeSeptiembre")
            ReportPropertyChanged("DebeSeptiembre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeOctubre As Double
        Get
            Return _DebeOctubre
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeOctubre")
            _DebeOctubre = StructuralObject.SetValidValue(value, "DebeOctubre")
            ReportPropertyChanged("DebeOctubre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeNoviembre As Double
        Get
            Return _DebeNoviembre
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeNoviembre")
            _DebeNoviembre = StructuralObject.SetValidValue(value, "DebeNoviembre")
            ReportPropertyChanged("DebeNoviembre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DebeDiciembre As Double
        Get
            Return _DebeDiciembre
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebeDiciembre")
            _DebeDiciembre = StructuralObject.SetValidValue(value, "DebeDiciembre")
            ReportPropertyChanged("DebeDiciembre")
        End Set
    End Property

    ''' <summary>
    ''' The twelve Haber properties mirror the Debe ones month by month; each Saldo property
    ''' subtracts the matching Haber from its Debe.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberEnero As Double
        Get
            Return _HaberEnero
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberEnero")
            _HaberEnero = StructuralObject.SetValidValue(value, "HaberEnero")
            ReportPropertyChanged("HaberEnero")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberFebrero As Double
        Get
            Return _HaberFebrero
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberFebrero")
            _HaberFebrero = StructuralObject.SetValidValue(value, "HaberFebrero")
            ReportPropertyChanged("HaberFebrero")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberMarzo As Double
        Get
            Return _HaberMarzo
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberMarzo")
            _HaberMarzo = StructuralObject.SetValidValue(value, "HaberMarzo")
            ReportPropertyChanged("HaberMarzo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberAbril As Double
        Get
            Return _HaberAbril
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberAbril")
            _HaberAbril = StructuralObject.SetValidValue(value, "HaberAbril")
            ReportPropertyChanged("HaberAbril")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberMayo As Double
        Get
            Return _HaberMayo
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberMayo")
            _HaberMayo = StructuralObject.SetValidValue(value, "HaberMayo")
            ReportPropertyChanged("HaberMayo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberJunio As Double
        Get
            Return _HaberJunio
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberJunio")
            _HaberJunio = StructuralObject.SetValidValue(value, "HaberJunio")
            ReportPropertyChanged("HaberJunio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberJulio As Double
        Get
            Return _HaberJulio
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberJulio")
            _HaberJulio = StructuralObject.SetValidValue(value, "HaberJulio")
            ReportPropertyChanged("HaberJulio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberAgosto As Double
        Get
            Return _HaberAgosto
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberAgosto")
            _HaberAgosto = StructuralObject.SetValidValue(value, "HaberAgosto")
            ReportPropertyChanged("HaberAgosto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberSeptiembre As Double
        Get
            Return _HaberSeptiembre
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberSeptiembre")
            _HaberSeptiembre = StructuralObject.SetValidValue(value, "HaberSeptiembre")
            ReportPropertyChanged("HaberSeptiembre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberOctubre As Double
        Get
            Return _HaberOctubre
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberOctubre")
            _HaberOctubre = StructuralObject.SetValidValue(value, "HaberOctubre")
            ReportPropertyChanged("HaberOctubre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberNoviembre As Double
        Get
            Return _HaberNoviembre
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberNoviembre")
            _HaberNoviembre = StructuralObject.SetValidValue(value, "HaberNoviembre")
            ReportPropertyChanged("HaberNoviembre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property HaberDiciembre As Double
        Get
            Return _HaberDiciembre
        End Get
        Set(value As Double)
            ReportPropertyChanging("HaberDiciembre")
            _HaberDiciembre = StructuralObject.SetValidValue(value, "HaberDiciembre")
            ReportPropertyChanged("HaberDiciembre")
        End Set
    End Property

    ''' <summary>
    ''' Stored year totals. TotalSaldo and TotalSaldoAntesCierre read these and never the months, so
    ''' they agree with the monthly fields only if whoever writes the months also writes these.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property TotalDebe As Double
        Get
            Return _TotalDebe
        End Get
        Set(value As Double)
            ReportPropertyChanging("TotalDebe")
            _TotalDebe = StructuralObject.SetValidValue(value, "TotalDebe")
            ReportPropertyChanged("TotalDebe")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property TotalHaber As Double
        Get
            Return _TotalHaber
        End Get
        Set(value As Double)
            ReportPropertyChanging("TotalHaber")
            _TotalHaber = StructuralObject.SetValidValue(value, "TotalHaber")
            ReportPropertyChanged("TotalHaber")
        End Set
    End Property

    ''' <summary>
    ''' The twelve Presupuesto properties are monthly budgets. TotalPresupuestado sums them on every
    ''' read, but their setters announce only their own names, so a bound view of the total
    ''' refreshes only after ActualizaTotalPresupuestado is called.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoEnero As Double
        Get
            Return _PresupuestoEnero
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoEnero")
            _PresupuestoEnero = StructuralObject.SetValidValue(value, "PresupuestoEnero")
            ReportPropertyChanged("PresupuestoEnero")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoFebrero As Double
        Get
            Return _PresupuestoFebrero
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoFebrero")
            _PresupuestoFebrero = StructuralObject.SetValidValue(value, "PresupuestoFebrero")
            ReportPropertyChanged("PresupuestoFebrero")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoMarzo As Double
        Get
            Return _PresupuestoMarzo
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoMarzo")
            _PresupuestoMarzo = StructuralObject.SetValidValue(value, "PresupuestoMarzo")
            ReportPropertyChanged("PresupuestoMarzo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoAbril As Double
        Get
            Return _PresupuestoAbril
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoAbril")
            _PresupuestoAbril = StructuralObject.SetValidValue(value, "PresupuestoAbril")
            ReportPropertyChanged("PresupuestoAbril")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoMayo As Double
        Get
            Return _PresupuestoMayo
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoMayo")
            _PresupuestoMayo = StructuralObject.SetValidValue(value, "PresupuestoMayo")
            ReportPropertyChanged("PresupuestoMayo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoJunio As Double
        Get
            Return _PresupuestoJunio
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoJunio")
            _PresupuestoJunio = StructuralObject.SetValidValue(value, "PresupuestoJunio")
            ReportPropertyChanged("PresupuestoJunio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoJulio As Double
        Get
            Return _PresupuestoJulio
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoJulio")
            _PresupuestoJulio = StructuralObject.SetValidValue(value, "PresupuestoJulio")
            ReportPropertyChanged("PresupuestoJulio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoAgosto As Double
        Get
            Return _PresupuestoAgosto
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoAgosto")
            _PresupuestoAgosto = StructuralObject.SetValidValue(value, "PresupuestoAgosto")
            ReportPropertyChanged("PresupuestoAgosto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoSeptiembre As Double
        Get
            Return _PresupuestoSeptiembre
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoSeptiembre")
            _PresupuestoSeptiembre = StructuralObject.SetValidValue(value, "PresupuestoSeptiembre")
            ReportPropertyChanged("PresupuestoSeptiembre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoOctubre As Double
        Get
            Return _PresupuestoOctubre
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoOctubre")
            _PresupuestoOctubre = StructuralObject.SetValidValue(value, "PresupuestoOctubre")
            ReportPropertyChanged("PresupuestoOctubre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoNoviembre As Double
        Get
            Return _PresupuestoNoviembre
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoNoviembre")
            _PresupuestoNoviembre = StructuralObject.SetValidValue(value, "PresupuestoNoviembre")
            ReportPropertyChanged("PresupuestoNoviembre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PresupuestoDiciembre As Double
        Get
            Return _PresupuestoDiciembre
        End Get
        Set(value As Double)
            ReportPropertyChanging("PresupuestoDiciembre")
            _PresupuestoDiciembre = StructuralObject.SetValidValue(value, "PresupuestoDiciembre")
            ReportPropertyChanged("PresupuestoDiciembre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    ''' <summary>
    ''' The account code as a string. Its length is the level (Nivel), its leading one to four
    ''' characters are the numbers of the parent group accounts that the Grupo and CuentaSuperior
    ''' properties look up, and its first character selects the budget deviation rule.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroCuenta As String
        Get
            Return _NumeroCuenta
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroCuenta")
            _NumeroCuenta = StructuralObject.SetValidValue(value, False, "NumeroCuenta")
            ReportPropertyChanged("NumeroCuenta")
        End Set
    End Property

    ''' <summary>
    ''' Scalar year id; CreaCuenta filters and assigns by this value rather than through the
    ''' ejercicioscontables navigation property.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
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

    ''' <summary>
    ''' For an account auto-created by CreaCuenta with no earlier template, this is True exactly
    ''' when the number has LongitudCuentaFinal characters; otherwise it is copied from the template
    ''' account.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property EsCuentaFinal As Boolean
        Get
            Return _EsCuentaFinal
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsCuentaFinal")
            _EsCuentaFinal = StructuralObject.SetValidValue(value, "EsCuentaFinal")
            ReportPropertyChanged("EsCuentaFinal")
        End Set
    End Property

    ''' <summary>
    ''' Apuntes posted to this account, resolved through the RelationshipManager for the
    ''' apuntes_cuentas association. They are excluded from XML and SOAP serialization but kept as a
    ''' data member; SaldoAFecha sums over this collection.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "apuntes_cuentas", "apuntes")>
    Public Property apuntes As EntityCollection(Of apuntes)
        Get
            ' No field backs the collection: each read asks the RelationshipManager for it again.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of apuntes)("BRISATRAModel.apuntes_cuentas", "apuntes")
        End Get
        Set(value As EntityCollection(Of apuntes))
            ' Assigning Nothing is ignored and leaves the current collection in place; a non-null
            ' value is attached only through InitializeRelatedCollection.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of apuntes)("BRISATRAModel.apuntes_cuentas", "apuntes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The year this account belongs to. Grupo1 to Grupo4, the CuentaSuperior properties and
    ''' TotalSaldoAntesCierre read its cuentas or asientos, so they throw when this returns Nothing.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "cuentas_ejercicioscontables", "ejercicioscontables")>
    Public Property ejercicioscontables As ejercicioscontables
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ejercicioscontables)("BRISATRAModel.cuentas_ejercicioscontables", "ejercicioscontables").Value
        End Get
        Set(value As ejercicioscontables)
            ' Setting it changes the relationship in the context; idEjercicio is a separate scalar
            ' that CreaCuenta sets directly.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ejercicioscontables)("BRISATRAModel.cuentas_ejercicioscontables", "ejercicioscontables").Value = value
        End Set
    End Property

    ''' <summary>
    ''' EntityReference behind ejercicioscontables, hidden from designers by Browsable(False). As
    ''' with the apuntes setter, a Nothing value is ignored.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property ejercicioscontablesReference As EntityReference(Of ejercicioscontables)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ejercicioscontables)("BRISATRAModel.cuentas_ejercicioscontables", "ejercicioscontables")
        End Get
        Set(value As EntityReference(Of ejercicioscontables))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ejercicioscontables)("BRISATRAModel.cuentas_ejercicioscontables", "ejercicioscontables", value)
            End If
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Number and name separated by one space, for example "6000000001 Compras"; when Denominacion
    ''' is Nothing, the result ends with the space.
    ''' </summary>
    Public ReadOnly Property Descripcion As String
        Get
            Return Me.NumeroCuenta & " " & Me.Denominacion
        End Get
    End Property

    ''' <summary>
    ''' Text for the level-1 group. The first character is looked up among the accounts of the same
    ''' year, so account 4300000001 gives "4 - " followed by the Denominacion of account "4". A
    ''' number of one character returns an empty string, and a missing group account returns "**
    ''' ERROR **" rather than Nothing. The sibling list is scanned twice, once by Any and once by
    ''' First.
    ''' </summary>
    Public ReadOnly Property Grupo1 As String 'GRUPO INICIAL - 1 DÍGITO - 
        Get
            If Me.NumeroCuenta.Length > 1 Then
                Dim numeroCuentaGrupo As String = Me.NumeroCuenta.Substring(0, 1)
                If Me.ejercicioscontables.cuentas.Any(Function(x) x.NumeroCuenta = numeroCuentaGrupo) Then
                    Return numeroCuentaGrupo & " - " & Me.ejercicioscontables.cuentas.First(Function(x) x.NumeroCuenta = numeroCuentaGrupo).Denominacion
                Else
                    Return "** ERROR **"
                End If
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same lookup with the first two characters, "43" for 4300000001. Numbers of two characters or
    ''' fewer return an empty string, so a level-2 account is not reported as its own group.
    ''' </summary>
    Public ReadOnly Property Grupo2 As String 'GRUPO INTERMEDIO - 2 DÍGITOS - 
        Get
            If Me.NumeroCuenta.Length > 2 Then
                Dim numeroCuentaGrupo As String = Me.NumeroCuenta.Substring(0, 2)
                If Me.ejercicioscontables.cuentas.Any(Function(x) x.NumeroCuenta = numeroCuentaGrupo) Then
                    Return numeroCuentaGrupo & " - " & Me.ejercicioscontables.cuentas.First(Function(x) x.NumeroCuenta = numeroCuentaGrupo).Denominacion
                Else
                    Return "** ERROR **"
                End If
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same lookup with the first three characters, "430" for 4300000001; numbers of three
    ''' characters or fewer return an empty string.
    ''' </summary>
    Public ReadOnly Property Grupo3 As String 'GRUPO INTERMEDIO - 3 DÍGITO - 
        Get
            If Me.NumeroCuenta.Length > 3 Then
                Dim numeroCuentaGrupo As String = Me.NumeroCuenta.Substring(0, 3)
                If Me.ejercicioscontables.cuentas.Any(Function(x) x.NumeroCuenta = numeroCuentaGrupo) Then
                    Return numeroCuentaGrupo & " - " & Me.ejercicioscontables.cuentas.First(Function(x) x.NumeroCuenta = numeroCuentaGrupo).Denominacion
                Else
                    Return "** ERROR **"
                End If
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same lookup with the first four characters, "4300" for 4300000001; numbers of four
    ''' characters or fewer return an empty string.
    ''' </summary>
    Public ReadOnly Property Grupo4 As String 'GRUPO INTERMEDIO - 4 DÍGITOS - 
        Get
            If Me.NumeroCuenta.Length > 4 Then
                Dim numeroCuentaGrupo As String = Me.NumeroCuenta.Substring(0, 4)
                If Me.ejercicioscontables.cuentas.Any(Function(x) x.NumeroCuenta = numeroCuentaGrupo) Then
                    Return numeroCuentaGrupo & " - " & Me.ejercicioscontables.cuentas.First(Function(x) x.NumeroCuenta = numeroCuentaGrupo).Denominacion
                Else
                    Return "** ERROR **"
                End If
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Level-1 parent as an entity rather than text: FirstOrDefault yields Nothing when no account
    ''' of the same year has that one-character number, where Grupo1 would give "** ERROR **". A
    ''' number of exactly one character returns Nothing without searching.
    ''' </summary>
    Public ReadOnly Property CuentaSuperior1 As cuentas
        Get
            If Me.NumeroCuenta.Length = 1 Then
                Return Nothing
            Else
                Dim cta As String = Me.NumeroCuenta.Substring(0, 1)
                Return Me.ejercicioscontables.cuentas.FirstOrDefault(Function(x) x.NumeroCuenta = cta)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing for numbers shorter than three characters, so a two-character account does
    ''' not return itself; for 4300000001 it looks up "43".
    ''' </summary>
    Public ReadOnly Property CuentaSuperior2 As cuentas
        Get
            If Me.NumeroCuenta.Length < 3 Then
                Return Nothing
            Else
                Dim cta As String = Me.NumeroCuenta.Substring(0, 2)
                Return Me.ejercicioscontables.cuentas.FirstOrDefault(Function(x) x.NumeroCuenta = cta)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing for numbers shorter than four characters; for 4300000001 it looks up "430".
    ''' </summary>
    Public ReadOnly Property CuentaSuperior3 As cuentas
        Get
            If Me.NumeroCuenta.Length < 4 Then
                Return Nothing
            Else
                Dim cta As String = Me.NumeroCuenta.Substring(0, 3)
                Return Me.ejercicioscontables.cuentas.FirstOrDefault(Function(x) x.NumeroCuenta = cta)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing for numbers shorter than five characters; for 4300000001 it looks up "4300".
    ''' </summary>
    Public ReadOnly Property CuentaSuperior4 As cuentas
        Get
            If Me.NumeroCuenta.Length < 5 Then
                Return Nothing
            Else
                Dim cta As String = Me.NumeroCuenta.Substring(0, 4)
                Return Me.ejercicioscontables.cuentas.FirstOrDefault(Function(x) x.NumeroCuenta = cta)
            End If
        End Get
    End Property


    ''' <summary>
    ''' Level equals the character count of NumeroCuenta: 1 to 4 for the group levels and
    ''' LongitudCuentaFinal for final accounts, matching the Nivel values that ListadoGruposCuentas
    ''' lists. A Nothing NumeroCuenta makes it throw.
    ''' </summary>
    Public ReadOnly Property Nivel As Integer
        Get
            Return Me.NumeroCuenta.Length
        End Get
    End Property


#Region "Totales"


    ''' <summary>
    ''' Each monthly balance is that month's Debe minus its Haber, rounded to two decimals with
    ''' midpoints rounded away from zero; Debe 300 and Haber 125.5 give 174.5. A positive result
    ''' means Debe exceeds Haber.
    ''' </summary>
    Public ReadOnly Property SaldoEnero As Double
        Get
            Return Math.Round(Me.DebeEnero - Me.HaberEnero, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property SaldoFebrero As Double
        Get
            Return Math.Round(Me.DebeFebrero - Me.HaberFebrero, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property SaldoMarzo As Double
        Get
            Return Math.Round(Me.DebeMarzo - Me.HaberMarzo, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property SaldoAbril As Double
        Get
            Return Math.Round(Me.DebeAbril - Me.HaberAbril, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property SaldoMayo As Double
        Get
            Return Math.Round(Me.DebeMayo - Me.HaberMayo, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property SaldoJunio As Double
        Get
            Return Math.Round(Me.DebeJunio - Me.HaberJunio, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property SaldoJulio As Double
        Get
            Return Math.Round(Me.DebeJulio - Me.HaberJulio, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property SaldoAgosto As Double
        Get
            Return Math.Round(Me.DebeAgosto - Me.HaberAgosto, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property SaldoSeptiembre As Double
        Get
            Return Math.Round(Me.DebeSeptiembre - Me.HaberSeptiembre, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property SaldoOctubre As Double
        Get
            Return Math.Round(Me.DebeOctubre - Me.HaberOctubre, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property SaldoNoviembre As Double
        Get
            Return Math.Round(Me.DebeNoviembre - Me.HaberNoviembre, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property SaldoDiciembre As Double
        Get
            Return Math.Round(Me.DebeDiciembre - Me.HaberDiciembre, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    ''' <summary>
    ''' Year balance taken from the stored TotalDebe and TotalHaber, not from the sum of the monthly
    ''' balances, and rounded the same way.
    ''' </summary>
    Public ReadOnly Property TotalSaldo As Double
        Get
            Return Math.Round(Me.TotalDebe - Me.TotalHaber, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    ''' <summary>
    ''' Year balance with the REGULARIZACION asiento's effect removed. Only the first asiento of
    ''' that type in the year is used; if there is none, TotalSaldo is returned unchanged. Otherwise
    ''' every apunte in it whose account number starts with this number is undone, so for a group
    ''' account "6" all 6... accounts count. A TotalSaldo of 0 and a Haber of 500 on 6000000001 give
    ''' 0 - 0 + 500 = 500, for that account and for group "6" alike. The result is not rounded.
    ''' </summary>
    Public ReadOnly Property TotalSaldoAntesCierre As Double
        Get
            Dim asientoCierre As asientos = Me.ejercicioscontables.asientos.FirstOrDefault(Function(x) x.Tipo = asientos.TipoAsiento.REGULARIZACION)
            If asientoCierre Is Nothing Then
                Return Me.TotalSaldo
            Else
                ' Each apunte's cuentas reference is followed to read its number, so that
                ' reference must be loaded or resolvable.
                Dim apuntesCuenta As IEnumerable(Of apuntes) = asientoCierre.apuntes.Where(Function(x) x.cuentas.NumeroCuenta.StartsWith(Me.NumeroCuenta))
                Dim sumaDebe As Double = apuntesCuenta.Sum(Function(x) x.Debe)
                Dim sumaHaber As Double = apuntesCuenta.Sum(Function(x) x.Haber)

                ' Debe is subtracted and Haber added back because TotalSaldo counted them as Debe
                ' minus Haber; an empty match leaves TotalSaldo as it is.
                Return Me.TotalSaldo - sumaDebe + sumaHaber

            End If
        End Get
    End Property

    ''' <summary>
    ''' Running balance up to and including Fecha: the sum of Debe minus Haber over this account's
    ''' own apuntes whose asiento date is on or before it. The comparison uses the full Date value,
    ''' time of day included, and only apuntes linked directly to this account count, unlike the
    ''' prefix match of TotalSaldoAntesCierre. No matching apuntes give 0; the result is not rounded
    ''' and does not use the stored monthly fields.
    ''' </summary>
    Public Function SaldoAFecha(Fecha As Date) As Double
        Return Me.apuntes.Where(Function(x) x.asientos.Fecha <= Fecha).Sum(Function(x) x.Debe - x.Haber)
    End Function

    ''' <summary>
    ''' Empty parameterless constructor; Entity Framework materializes instances through it, and
    ''' Createcuentas and CreaCuenta call it too.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Factory that fills every non-nullable mapped property in one call, going through the setters
    ''' so each assignment raises change notifications. Mote and Observaciones are not parameters
    ''' and stay Nothing. The instance is not attached to any context, so the caller must add it
    ''' before it can be saved; a Nothing denominacion or numeroCuenta makes the matching setter
    ''' throw.
    ''' </summary>
    Public Shared Function Createcuentas(idCuenta As Int32, denominacion As String, debeEnero As [Double], debeFebrero As [Double], debeMarzo As [Double], debeAbril As [Double], debeMayo As [Double], debeJunio As [Double], debeJulio As [Double], debeAgosto As [Double], debeSeptiembre As [Double], debeOctubre As [Double], debeNoviembre As [Double], debeDiciembre As [Double], haberEnero As [Double], haberFebrero As [Double], haberMarzo As [Double], haberAbril As [Double], haberMayo As [Double], haberJunio As [Double], haberJulio As [Double], haberAgosto As [Double], haberSeptiembre As [Double], haberOctubre As [Double], haberNoviembre As [Double], haberDiciembre As [Double], totalDebe As [Double], totalHaber As [Double], presupuestoEnero As [Double], presupuestoFebrero As [Double], presupuestoMarzo As [Double], presupuestoAbril As [Double], presupuestoMayo As [Double], presupuestoJunio As [Double], presupuestoJulio As [Double], presupuestoAgosto As [Double], presupuestoSeptiembre As [Double], presupuestoOctubre As [Double], presupuestoNoviembre As [Double], presupuestoDiciembre As [Double], numeroCuenta As String, idEjercicio As Int32, esCuentaFinal As Boolean) As cuentas
        Dim cuentas As New cuentas()
        cuentas.idCuenta = idCuenta
        cuentas.Denominacion = denominacion
        cuentas.DebeEnero = debeEnero
        cuentas.DebeFebrero = debeFebrero
        cuentas.DebeMarzo = debeMarzo
        cuentas.DebeAbril = debeAbril
        cuentas.DebeMayo = debeMayo
        cuentas.DebeJunio = debeJunio
        cuentas.DebeJulio = debeJulio
        cuentas.DebeAgosto = debeAgosto
        cuentas.DebeSeptiembre = debeSeptiembre
        cuentas.DebeOctubre = debeOctubre
        cuentas.DebeNoviembre = debeNoviembre
        cuentas.DebeDiciembre = debeDiciembre
        cuentas.HaberEnero = haberEnero
        cuentas.HaberFebrero = haberFebrero
        cuentas.HaberMarzo = haberMarzo
        cuentas.HaberAbril = haberAbril
        cuentas.HaberMayo = haberMayo
        cuentas.HaberJunio = haberJunio
        cuentas.HaberJulio = haberJulio
        cuentas.HaberAgosto = haberAgosto
        cuentas.HaberSeptiembre = haberSeptiembre
        cuentas.HaberOctubre = haberOctubre
        cuentas.HaberNoviembre = haberNoviembre
        cuentas.HaberDiciembre = haberDiciembre
        cuentas.TotalDebe = totalDebe
        cuentas.TotalHaber = totalHaber
        cuentas.PresupuestoEnero = presupuestoEnero
        cuentas.PresupuestoFebrero = presupuestoFebrero
        cuentas.PresupuestoMarzo = presupuestoMarzo
        cuentas.PresupuestoAbril = presupuestoAbril
        cuentas.PresupuestoMayo = presupuestoMayo
        cuentas.PresupuestoJunio = presupuestoJunio
        cuentas.PresupuestoJulio = presupuestoJulio
        cuentas.PresupuestoAgosto = presupuestoAgosto
        cuentas.PresupuestoSeptiembre = presupuestoSeptiembre
        cuentas.PresupuestoOctubre = presupuestoOctubre
        cuentas.PresupuestoNoviembre = presupuestoNoviembre
        cuentas.PresupuestoDiciembre = presupuestoDiciembre
        cuentas.NumeroCuenta = numeroCuenta
        cuentas.idEjercicio = idEjercicio
        cuentas.EsCuentaFinal = esCuentaFinal
        Return cuentas
    End Function


#End Region

#Region "Presupuesto"

    ''' <summary>
    ''' Sum of the twelve monthly budgets, rounded to two decimals with midpoints away from zero. It
    ''' is recomputed on every read, so only its change notification, not its value, can lag behind
    ''' the months.
    ''' </summary>
    Public ReadOnly Property TotalPresupuestado As Double
        Get
            Return Math.Round(PresupuestoEnero + PresupuestoFebrero + PresupuestoMarzo + PresupuestoAbril + PresupuestoMayo +
                   PresupuestoJunio + PresupuestoJulio + PresupuestoAgosto + PresupuestoSeptiembre +
                   PresupuestoOctubre + PresupuestoNoviembre + PresupuestoDiciembre, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' Raises PropertyChanged for TotalPresupuestado, which has no setter and never announces
    ''' itself. Call it after changing any monthly budget when a bound view shows the total; it does
    ''' not touch the change tracker.
    ''' </summary>
    Public Sub ActualizaTotalPresupuestado()
        OnPropertyChanged("TotalPresupuestado")
    End Sub

    ''' <summary>
    ''' January's deviation from budget, chosen by the first character of the number. For accounts
    ''' starting with 6 it is balance minus budget, so Debe 1200 against a budget of 1000 gives 200.
    ''' For accounts starting with 7 the budget is added, because Haber makes the balance negative:
    ''' Haber 1200 against a budget of 1000 gives -1200 + 1000 = -200. Other accounts give 0, never
    ''' Nothing, despite the nullable type. An empty or Nothing number makes Substring throw.
    ''' </summary>
    Public ReadOnly Property DesvioPresupuestoEnero As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoEnero - Me.PresupuestoEnero, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoEnero - (-1 * Me.PresupuestoEnero), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Same first-character rule as January, applied to February's balance and budget; each
    ''' following month repeats it with its own pair.
    ''' </summary>
    Public ReadOnly Property DesvioPresupuestoFebrero As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoFebrero - Me.PresupuestoFebrero, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoFebrero - (-1 * Me.PresupuestoFebrero), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoMarzo As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoMarzo - Me.PresupuestoMarzo, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoMarzo - (-1 * Me.PresupuestoMarzo), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoAbril As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoAbril - Me.PresupuestoAbril, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoAbril - (-1 * Me.PresupuestoAbril), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoMayo As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoMayo - Me.PresupuestoMayo, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoMayo - (-1 * Me.PresupuestoMayo), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoJunio As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoJunio - Me.PresupuestoJunio, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoJunio - (-1 * Me.PresupuestoJunio), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoJulio As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoJulio - Me.PresupuestoJulio, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoJulio - (-1 * Me.PresupuestoJulio), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoAgosto As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoAgosto - Me.PresupuestoAgosto, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoAgosto - (-1 * Me.PresupuestoAgosto), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoSeptiembre As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoSeptiembre - Me.PresupuestoSeptiembre, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoSeptiembre - (-1 * Me.PresupuestoSeptiembre), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoOctubre As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoOctubre - Me.PresupuestoOctubre, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoOctubre - (-1 * Me.PresupuestoOctubre), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoNoviembre As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoNoviembre - Me.PresupuestoNoviembre, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoNoviembre - (-1 * Me.PresupuestoNoviembre), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoDiciembre As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoDiciembre - Me.PresupuestoDiciembre, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.SaldoDiciembre - (-1 * Me.PresupuestoDiciembre), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Year deviation under the same first-character rule, built from TotalSaldo, which uses the
    ''' stored totals, and TotalPresupuestado. It can therefore differ from the sum of the twelve
    ''' monthly deviations when the stored totals disagree with the months, and it is rounded once
    ''' rather than month by month.
    ''' </summary>
    Public ReadOnly Property DesvioPresupuestoTotal As Double?
        Get
            Select Case Me.NumeroCuenta.Substring(0, 1)
                Case "6" 'Gastos... El positivo es mal desvío
                    Return Math.Round(Me.TotalSaldo - Me.TotalPresupuestado, 2, MidpointRounding.AwayFromZero)
                Case "7" 'Ingresos... El positivo es mal desvío
                    Return Math.Round(Me.TotalSaldo - (-1 * Me.TotalPresupuestado), 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return 0
            End Select
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Builds a new list on each call, so callers may modify it freely. The five levels are listed
    ''' in ascending order, and their Nivel values line up with cuentas.Nivel, so an account can be
    ''' matched to its level by the length of its number. The final level is the literal 10, not
    ''' LongitudCuentaFinal.
    ''' </summary>
    Public Shared Function ListadoGruposCuentas() As List(Of GrupoCuenta)

        '1 - Grupo Inicial - 1 dígito
        '2 - Grupo Intermedio - 2 dígitos 
        '3 - Grupo Intermedio - 3 dígitos 
        '4 - Grupo Intermedio - 4 dígitos 
        '10 - Grupo Final - 10 dígitos

        Dim ListadoGrupos As New List(Of GrupoCuenta)
        ListadoGrupos.Add(New GrupoCuenta With {.Nivel = 1, .Descripcion = "GRUPO INICIAL 1 DÍGITO"})
        ListadoGrupos.Add(New GrupoCuenta With {.Nivel = 2, .Descripcion = "GRUPO INTERMEDIO 2 DÍGITOS"})
        ListadoGrupos.Add(New GrupoCuenta With {.Nivel = 3, .Descripcion = "GRUPO INTERMEDIO 3 DÍGITOS"})
        ListadoGrupos.Add(New GrupoCuenta With {.Nivel = 4, .Descripcion = "GRUPO INTERMEDIO 4 DÍGITOS"})
        ListadoGrupos.Add(New GrupoCuenta With {.Nivel = 10, .Descripcion = "GRUPO FINAL 10 DÍGITOS"})

        Return ListadoGrupos
    End Function

    ''' <summary>
    ''' Finds the account with this number in Ejercicio, or adds one to the context and returns it;
    ''' nothing is saved here, so the caller's SaveChanges persists any new row. CuentaDesconocida
    ''' is only ever set to True, when no year at all has the number, so the caller must initialise
    ''' it to False and can share one flag across several calls to learn whether any number was
    ''' unknown.
    ''' </summary>
    Public Shared Function CreaCuenta(bd As BRISATRAEntities, NumeroCuenta As String, Ejercicio As ejercicioscontables, ByRef CuentaDesconocida As Boolean) As cuentas
        ' Ejercicio must not be Nothing. The same number may exist in other years, and only this
        ' year's row counts here.
        ' Accounts added to this context but not yet saved are looked at first.
        Dim cuentaBD As cuentas = bd.ObjectStateManager.GetObjectStateEntries(EntityState.Added).Select(Function(x) x.Entity).OfType(Of cuentas)().FirstOrDefault(Function(x) x.NumeroCuenta = NumeroCuenta And x.idEjercicio = Ejercicio.idEjercicio)
        ' The database query below does not see entities that are added but not yet saved, which
        ' is why those were searched first: without that step, two calls for the same number
        ' before SaveChanges would each create a row.
        If cuentaBD Is Nothing Then
            cuentaBD = bd.cuentas.FirstOrDefault(Function(x) x.NumeroCuenta = NumeroCuenta And x.idEjercicio = Ejercicio.idEjercicio)
        End If

        ' Still not found. A new entity is created and added to the context at once, so a later
        ' call on the same context finds it among the Added entries; its Debe, Haber and total
        ' fields stay 0 on both branches below.
        If cuentaBD Is Nothing Then
            'Cuenta No Existe    
            'Miramos si existe en otro ejercicio
            cuentaBD = New cuentas()
            ' The entity is added before its fields are set; it has no number yet, so the query
            ' that follows cannot match it.
            bd.AddTocuentas(cuentaBD)
            ' Takes the account with this number from the year with the latest FechaInicio, which
            ' may be later than Ejercicio as well as earlier. A row of Ejercicio itself cannot
            ' match, because the lookup above already found none.
            Dim cuentaOtroEjercicio As cuentas = bd.cuentas.OrderByDescending(Function(x) x.ejercicioscontables.FechaInicio).FirstOrDefault(Function(x) x.NumeroCuenta = NumeroCuenta)
            ' Template found: the name, flags, Mote, Observaciones and the twelve budgets are
            ' copied, but no postings or totals, and CuentaDesconocida keeps the caller's value.
            If Not cuentaOtroEjercicio Is Nothing Then
                cuentaBD.Denominacion = cuentaOtroEjercicio.Denominacion
                cuentaBD.EsCuentaFinal = cuentaOtroEjercicio.EsCuentaFinal
                cuentaBD.Mote = cuentaOtroEjercicio.Mote
                cuentaBD.Observaciones = cuentaOtroEjercicio.Observaciones
                cuentaBD.NumeroCuenta = cuentaOtroEjercicio.NumeroCuenta

                ' The copy is moved to the requested year; without this it would keep 0 as its
                ' year id.
                cuentaBD.idEjercicio = Ejercicio.idEjercicio

                cuentaBD.PresupuestoEnero = cuentaOtroEjercicio.PresupuestoEnero
                cuentaBD.PresupuestoFebrero = cuentaOtroEjercicio.PresupuestoFebrero
                cuentaBD.PresupuestoMarzo = cuentaOtroEjercicio.PresupuestoMarzo
                cuentaBD.PresupuestoAbril = cuentaOtroEjercicio.PresupuestoAbril
                cuentaBD.PresupuestoMayo = cuentaOtroEjercicio.PresupuestoMayo
                cuentaBD.PresupuestoJunio = cuentaOtroEjercicio.PresupuestoJunio
                cuentaBD.PresupuestoJulio = cuentaOtroEjercicio.PresupuestoJulio
                cuentaBD.PresupuestoAgosto = cuentaOtroEjercicio.PresupuestoAgosto
                cuentaBD.PresupuestoSeptiembre = cuentaOtroEjercicio.PresupuestoSeptiembre
                cuentaBD.PresupuestoOctubre = cuentaOtroEjercicio.PresupuestoOctubre
                cuentaBD.PresupuestoNoviembre = cuentaOtroEjercicio.PresupuestoNoviembre
                cuentaBD.PresupuestoDiciembre = cuentaOtroEjercicio.PresupuestoDiciembre
            Else
                'Cuenta inexistente!!! --> Pues la creo
                cuentaBD.Denominacion = "** DESCONOCIDA CREADA AUTOMATICAMENTE **"
                ' Observaciones is set to an empty string while Mote stays Nothing, and
                ' Denominacion gets a fixed marker text that identifies rows created this way.
                cuentaBD.Observaciones = ""
                cuentaBD.NumeroCuenta = NumeroCuenta
                ' VB reads this as assigning the comparison Nivel = LongitudCuentaFinal, so with
                ' the default of 10, "4300000001" becomes a final account and "430" does not.
                ' NumeroCuenta must be set first, as it is just above, because Nivel reads it.
                cuentaBD.EsCuentaFinal = cuentaBD.Nivel = cuentas.LongitudCuentaFinal
                cuentaBD.idEjercicio = Ejercicio.idEjercicio

                ' Budgets are set to 0 explicitly, the same as a new instance's defaults, but each
                ' assignment passes through its setter.
                cuentaBD.PresupuestoEnero = 0
                cuentaBD.PresupuestoFebrero = 0
                cuentaBD.PresupuestoMarzo = 0
                cuentaBD.PresupuestoAbril = 0
                cuentaBD.PresupuestoMayo = 0
                cuentaBD.PresupuestoJunio = 0
                cuentaBD.PresupuestoJulio = 0
                cuentaBD.PresupuestoAgosto = 0
                cuentaBD.PresupuestoSeptiembre = 0
                cuentaBD.PresupuestoOctubre = 0
                cuentaBD.PresupuestoNoviembre = 0
                cuentaBD.PresupuestoDiciembre = 0
                CuentaDesconocida = True
            End If
        End If
        ' The result is either an existing tracked row, an addition still pending from an earlier
        ' call, or the entity just added.
        Return cuentaBD
    End Function

End Class

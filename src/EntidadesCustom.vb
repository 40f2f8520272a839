' Maps two tables as change-tracked Entity Framework entity types: a record tied to an invoice, a
' request and other records of its own type, and a typed parent/child link between two documents.
' Every scalar setter runs ReportPropertyChanging, then SetValidValue, then ReportPropertyChanged,
' so a tracking context sees each edit in that order. Navigation properties read and write through
' the RelationshipManager by association and role name, so those strings must match the model
' exactly. The first class also turns its stored integers into display text, using nested enums
' and a shared lookup list that is loaded on first use from Enumeraciones.
Imports tsl5
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity type registrosverifactu of BRISATRAModel. IsReference:=True lets data contract
''' serialization keep shared and cyclic references, which the two self relations below can produce.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="registrosverifactu")>
<DataContractAttribute(IsReference:=True)>
Public Class registrosverifactu
    Inherits EntityObject

    Private _idRegistro As Integer
    ''' <summary>
    ''' Nullable backing fields such as this one, idRegistroAnterior, FechaEncadenado and
    ''' idRegistroCorreccion stay Nothing after Createregistrosverifactu, because the factory fills
    ''' only the seven non-nullable columns.
    ''' </summary>
    Private _idRespuestaVerifactu As Nullable(Of Integer)
    ''' <summary>
    ''' Operacion, TipoFactura and Estado hold raw integers. The nested enums below name them, and
    ''' the Descripcion properties turn them into display text.
    ''' </summary>
    Private _Operacion As Integer
    Private _TipoFactura As Integer
    Private _FechaGeneracion As DateTime
    Private _Estado As Integer
    Private _idRegistroAnterior As Nullable(Of Integer)
    ''' <summary>
    ''' Huella, ErrorVerifactu and OtrosDatos are strings the model marks nullable, so their setters
    ''' accept Nothing without raising an error.
    ''' </summary>
    Private _Huella As String
    Private _FechaEncadenado As Nullable(Of DateTime)
    Private _ErrorVerifactu As String
    Private _idFactura As Integer
    Private _OtrosDatos As String
    Private _idRegistroCorreccion As Nullable(Of Integer)
    ''' <summary>
    ''' Compared against ValorNumerico3 of the shared lookup list in DescripcionBloque to find the
    ''' matching block entry.
    ''' </summary>
    Private _idBloque As Integer

    ''' <summary>
    ''' Builds a detached instance with every required non-nullable column filled and returns it
    ''' without adding it to any context, so the caller must add or attach it before it can be
    ''' saved. Each assignment goes through the property setter, so the SetValidValue checks apply
    ''' here too.
    ''' </summary>
    Public Shared Function Createregistrosverifactu(idRegistro As Integer, operacion As Integer, tipoFactura As Integer, fechaGeneracion As DateTime, estado As Integer, idFactura As Integer, idBloque As Integer) As registrosverifactu
        Dim nuevoRegistro As registrosverifactu = New registrosverifactu()
        nuevoRegistro.idRegistro = idRegistro
        nuevoRegistro.Operacion = operacion
        nuevoRegistro.TipoFactura = tipoFactura
        nuevoRegistro.FechaGeneracion = fechaGeneracion
        nuevoRegistro.Estado = estado
        nuevoRegistro.idFactura = idFactura
        nuevoRegistro.idBloque = idBloque
        Return nuevoRegistro
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRegistro() As Integer
        Get
            Return _idRegistro
        End Get
        Set(value As Integer)
            ' Only the key setter compares first. Entity Framework rejects a reported change to a
            ' key member of a tracked entity, so assigning the current key again must skip the
            ' Changing/Changed calls and do nothing.
            If (_idRegistro <> value) Then
                ReportPropertyChanging("idRegistro")
                _idRegistro = StructuralObject.SetValidValue(value, "idRegistro")
                ReportPropertyChanged("idRegistro")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRespuestaVerifactu() As Nullable(Of Integer)
        Get
            Return _idRespuestaVerifactu
        End Get
        Set(value As Nullable(Of Integer))
            ' Non-key setters report a change even when the new value equals the old one, so on a
            ' tracked entity each assignment marks the property modified and it is written on the
            ' next save.
            ReportPropertyChanging("idRespuestaVerifactu")
            _idRespuestaVerifactu = StructuralObject.SetValidValue(value, "idRespuestaVerifactu")
            ReportPropertyChanged("idRespuestaVerifactu")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Operacion() As Integer
        Get
            Return _Operacion
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Operacion")
            _Operacion = StructuralObject.SetValidValue(value, "Operacion")
            ReportPropertyChanged("Operacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TipoFactura() As Integer
        Get
            Return _TipoFactura
        End Get
        Set(value As Integer)
            ReportPropertyChanging("TipoFactura")
            _TipoFactura = StructuralObject.SetValidValue(value, "TipoFactura")
            ReportPropertyChanged("TipoFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaGeneracion() As DateTime
        Get
            Return _FechaGeneracion
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("FechaGeneracion")
            _FechaGeneracion = StructuralObject.SetValidValue(value, "FechaGeneracion")
            ReportPropertyChanged("FechaGeneracion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Estado() As Integer
        Get
            Return _Estado
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Estado")
            _Estado = StructuralObject.SetValidValue(value, "Estado")
            ReportPropertyChanged("Estado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRegistroAnterior() As Nullable(Of Integer)
        Get
            Return _idRegistroAnterior
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idRegistroAnterior")
            _idRegistroAnterior = StructuralObject.SetValidValue(value, "idRegistroAnterior")
            ReportPropertyChanged("idRegistroAnterior")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Huella() As String
        Get
            Return _Huella
        End Get
        Set(value As String)
            ReportPropertyChanging("Huella")
            ' The True argument declares the column nullable, so SetValidValue accepts Nothing
            ' here. With False it would throw a constraint exception for Nothing instead.
            _Huella = StructuralObject.SetValidValue(value, True, "Huella")
            ReportPropertyChanged("Huella")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEncadenado() As Nullable(Of DateTime)
        Get
            Return _FechaEncadenado
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaEncadenado")
            _FechaEncadenado = StructuralObject.SetValidValue(value, "FechaEncadenado")
            ReportPropertyChanged("FechaEncadenado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ErrorVerifactu() As String
        Get
            Return _ErrorVerifactu
        End Get
        Set(value As String)
            ReportPropertyChanging("ErrorVerifactu")
            ' Same nullable string handling as Huella. A Nothing error text is stored as is.
            _ErrorVerifactu = StructuralObject.SetValidValue(value, True, "ErrorVerifactu")
            ReportPropertyChanged("ErrorVerifactu")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFactura() As Integer
        Get
            Return _idFactura
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idFactura")
            _idFactura = StructuralObject.SetValidValue(value, "idFactura")
            ReportPropertyChanged("idFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property OtrosDatos() As String
        Get
            Return _OtrosDatos
        End Get
        Set(value As String)
            ReportPropertyChanging("OtrosDatos")
            _OtrosDatos = StructuralObject.SetValidValue(value, True, "OtrosDatos")
            ReportPropertyChanged("OtrosDatos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRegistroCorreccion() As Nullable(Of Integer)
        Get
            Return _idRegistroCorreccion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idRegistroCorreccion")
            _idRegistroCorreccion = StructuralObject.SetValidValue(value, "idRegistroCorreccion")
            ReportPropertyChanged("idRegistroCorreccion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idBloque() As Integer
        Get
            Return _idBloque
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idBloque")
            _idBloque = StructuralObject.SetValidValue(value, "idBloque")
            ReportPropertyChanged("idBloque")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_registrosverifactu_facturas", "facturasemitidas")>
    Public Property facturasemitidas() As facturasemitidas
        Get
            ' Returns the related invoice through FK_registrosverifactu_facturas. Value is Nothing
            ' while the reference is neither loaded nor assigned, and assigning Nothing in the
            ' setter removes the link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_registrosverifactu_facturas", "facturasemitidas").Value
        End Get
        Set(value As facturasemitidas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_registrosverifactu_facturas", "facturasemitidas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property facturasemitidasReference() As EntityReference(Of facturasemitidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_registrosverifactu_facturas", "facturasemitidas")
        End Get
        Set(value As EntityReference(Of facturasemitidas))
            ' A Nothing reference is ignored. Otherwise the given EntityReference object is bound
            ' to this entity as its end of the association, which lets a serializer restore the
            ' reference it wrote out through DataMember.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_registrosverifactu_facturas", "facturasemitidas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_registrosverifactu_respuestaverifactu", "peticionesverifactu")>
    Public Property peticionesverifactu() As peticionesverifactu
        Get
            ' Read by the CSV property below, which returns an empty string while this reference
            ' has no loaded or assigned value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of peticionesverifactu)("BRISATRAModel.FK_registrosverifactu_respuestaverifactu", "peticionesverifactu").Value
        End Get
        Set(value As peticionesverifactu)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of peticionesverifactu)("BRISATRAModel.FK_registrosverifactu_respuestaverifactu", "peticionesverifactu").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property peticionesverifactuReference() As EntityReference(Of peticionesverifactu)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of peticionesverifactu)("BRISATRAModel.FK_registrosverifactu_respuestaverifactu", "peticionesverifactu")
        End Get
        Set(value As EntityReference(Of peticionesverifactu))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of peticionesverifactu)("BRISATRAModel.FK_registrosverifactu_respuestaverifactu", "peticionesverifactu", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is one end of the self association FK_registrosverifactu_registrocorreccion: the
    ''' collection end, holding many records. registrosverifactu2 below is the single-record end of
    ''' the same association, so linking through either end is reflected in the other.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_registrosverifactu_registrocorreccion", "registrosverifactu1")>
    Public Property registrosverifactu1() As EntityCollection(Of registrosverifactu)
        Get
            ' Returns the collection object itself, never Nothing. It may be empty until the
            ' related rows are loaded or added.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registrocorreccion", "registrosverifactu1")
        End Get
        Set(value As EntityCollection(Of registrosverifactu))
            ' As with the references, a Nothing collection is ignored, and a deserialized
            ' collection is bound to this entity as its end of the association.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registrocorreccion", "registrosverifactu1", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_registrosverifactu_registrocorreccion", "registrosverifactu")>
    Public Property registrosverifactu2() As registrosverifactu
        Get
            ' The single-record end of the correction association. It is Nothing when no record is
            ' linked or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registrocorreccion", "registrosverifactu").Value
        End Get
        Set(value As registrosverifactu)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registrocorreccion", "registrosverifactu").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property registrosverifactu2Reference() As EntityReference(Of registrosverifactu)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registrocorreccion", "registrosverifactu")
        End Get
        Set(value As EntityReference(Of registrosverifactu))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registrocorreccion", "registrosverifactu", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second self association, FK_registrosverifactu_registroverifactuanterior, with the same
    ''' shape as the first. registrosverifactu11 is its collection end and registrosverifactu3 its
    ''' single-record end. The numeric suffixes do not tell the two associations apart; only the
    ''' association names in the strings do.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_registrosverifactu_registroverifactuanterior", "registrosverifactu1")>
    Public Property registrosverifactu11() As EntityCollection(Of registrosverifactu)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registroverifactuanterior", "registrosverifactu1")
        End Get
        Set(value As EntityCollection(Of registrosverifactu))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registroverifactuanterior", "registrosverifactu1", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_registrosverifactu_registroverifactuanterior", "registrosverifactu")>
    Public Property registrosverifactu3() As registrosverifactu
        Get
            ' The single-record end of the second self association. Setting it to Nothing clears
            ' the link on a tracked entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registroverifactuanterior", "registrosverifactu").Value
        End Get
        Set(value As registrosverifactu)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registroverifactuanterior", "registrosverifactu").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property registrosverifactu3Reference() As EntityReference(Of registrosverifactu)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registroverifactuanterior", "registrosverifactu")
        End Get
        Set(value As EntityReference(Of registrosverifactu))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_registroverifactuanterior", "registrosverifactu", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Values as stored in Operacion. The gap from 4 to 8 means those integers have no name, so
    ''' DescripcionOperacion prints them as plain digits. The accented member names are valid
    ''' identifiers and reach the display text unchanged.
    ''' </summary>
    Public Enum OperacionEnum
        ALTA = 0
        SUBSANACION = 1
        ALTA_POR_RECHAZO = 2
        REENVÍO = 3
        ANULACIÓN = 9
    End Enum

    ''' <summary>
    ''' Values as stored in Estado. DescripcionEstado shows these names with underscores turned into
    ''' spaces.
    ''' </summary>
    Public Enum EstadoEnum
        PENDIENTE_RESPUESTA = 0
        CORRECTO = 1
        ACEPTADO_CON_ERRORES = 2
        INCORRECTO = 3
    End Enum

    ''' <summary>
    ''' Values as stored in TipoFactura: 0 to 7 in sequence, then a jump to A = 100, which
    ''' DescripcionTipoFactura handles as a separate case.
    ''' </summary>
    Public Enum TipoFacturaEnum
        F1 = 0                            ' Factura (art. 6, 7.2 y 7.3 del RD 1619/2012)
        F2 = 1                            ' Factura Simplificada y Facturas sin identificación del destinatario
        F3 = 2                            ' Factura emitida en sustitución de facturas simplificadas facturadas y declaradas
        R1 = 3                            ' FacturaR1(Error fundado en derecho y Art. 80 Uno Dos y Seis LIVA)
        R2 = 4                            ' FacturaR2(Art. 80.3). Cuando el destinatario de las operaciones sujetas al Impuesto no haya hecho efectivo el pago de las cuotas repercutidas y siempre que, con posterioridad al devengo de la operación, se dicte auto de declaración de concurso.
        R3 = 5                            ' FacturaR3(Art. 80.4). Cuando los créditos correspondientes a las cuotas repercutidas por las operaciones gravadas sean total o parcialmente incobrables.
        R4 = 6                            ' FacturaR4(Resto)
        R5 = 7                            ' FacturaR5. Factura rectificativa en facturas simplificadas. Factura emitida en sustitución de facturas simplificadas facturadas y declaradas
        A = 100                           ' Anulación
    End Enum

    ''' <summary>
    ''' A Shared cache, so one list serves every instance. It is filled on first access and then
    ''' reused.
    ''' </summary>
    Private Shared _SIVerifactu As List(Of Enumeraciones)
    Private Shared ReadOnly Property SIVerifactu As List(Of Enumeraciones)
        Get
            ' The first read of SIVerifactu opens a new context and loads the list. Later reads
            ' reuse it for the life of the process, so Enumeraciones rows added or changed
            ' afterwards are not seen until the process restarts.
            If _SIVerifactu Is Nothing Then
                Dim db As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                ' Only codes starting with "VF.SI-" are kept, newest Fecha2 first. The order
                ' matters because DescripcionBloque takes the first match, so the most recent
                ' entry wins when two share the same ValorNumerico3.
                _SIVerifactu = (From x In db.Enumeraciones Where x.Codigo.StartsWith("VF.SI-") Order By x.Fecha2 Descending).ToList
            End If
            Return _SIVerifactu
        End Get
    End Property

    Public ReadOnly Property DescripcionBloque As String
        Get
            ' Searches the cached list, so every call after the first runs without a database
            ' query.
            Dim Bloque As Enumeraciones = SIVerifactu.FirstOrDefault(Function(x) x.ValorNumerico3 = idBloque)          ' Siendo idBloque el código del bloque del Sistema
            If Bloque IsNot Nothing Then
                ' Worked example: a matching entry with ValorNumerico1 = 2 and ValorNumerico4 = 1
                ' gives "BLOQUE 2 (PRODUCCIÓN)". With ValorNumerico4 = 0 or below, the same entry
                ' gives "BLOQUE 2 (PRUEBAS)".
                Return "BLOQUE " & Bloque.ValorNumerico1.ToString & If(Bloque.ValorNumerico4 > 0, " (PRODUCCIÓN)", " (PRUEBAS)")
            Else
                ' Returned when no cached entry has this idBloque, including when the filtered
                ' list is empty.
                Return "** ERROR **"
            End If
        End Get
    End Property

    Public ReadOnly Property CSV As String
        Get
            ' Gives an empty string rather than Nothing when no request is linked, so callers that
            ' bind or concatenate it need no null check.
            If peticionesverifactu Is Nothing Then
                Return String.Empty
            Else
                Return peticionesverifactu.CSV
            End If
        End Get
    End Property

    Public ReadOnly Property DescripcionEstado As String
        Get
            ' Casts the integer to EstadoEnum and formats its name. For example, Estado = 2
            ' becomes "ACEPTADO CON ERRORES". A value with no member, such as 7, formats as "7".
            Return CType(Estado, EstadoEnum).ToString().Replace("_", " ")
        End Get
    End Property

    Public ReadOnly Property DescripcionOperacion As String
        Get
            ' Same scheme as DescripcionEstado: Operacion = 2 gives "ALTA POR RECHAZO", 9 gives
            ' "ANULACIÓN", and an unnamed value such as 5 gives "5".
            Return CType(Operacion, OperacionEnum).ToString().Replace("_", " ")
        End Get
    End Property

    Public ReadOnly Property DescripcionTipoFactura As String
        Get
            ' Each known code maps to a fixed label that starts with the code, except A, whose
            ' label is "Factura Anulación". For example, TipoFactura = 100 matches
            ' TipoFacturaEnum.A.
            Select Case CType(TipoFactura, TipoFacturaEnum)
                Case TipoFacturaEnum.F1 : Return "F1 - Factura (art. 6, 7.2 y 7.3 del RD 1619/2012)"
                Case TipoFacturaEnum.F2 : Return "F2 - Factura Simplificada y Facturas sin identificación del destinatario"
                Case TipoFacturaEnum.F3 : Return "F3 - Factura emitida en sustitución de facturas simplificadas facturadas y declaradas"
                Case TipoFacturaEnum.R1 : Return "R1 - Factura Rectificativa (Error fundado en derecho y Art. 80 Uno Dos y Seis LIVA)"
                Case TipoFacturaEnum.R2 : Return "R2 - Factura Rectificativa (Art. 80.3). Cuando el destinatario de las operaciones sujetas al Impuesto no haya hecho efectivo el pago de las cuotas repercutidas y siempre que, con posterioridad al devengo de la operación, se dicte auto de declaración de concurso."
                Case TipoFacturaEnum.R3 : Return "R3 - Factura Rectificativa (Art. 80.4). Cuando los créditos correspondientes a las cuotas repercutidas por las operaciones gravadas sean total o parcialmente incobrables."
                Case TipoFacturaEnum.R4 : Return "R4 - Factura Rectificativa (Resto)"
                Case TipoFacturaEnum.R5 : Return "R5 - Factura Rectificativa en facturas simplificadas. Factura emitida en sustitución de facturas simplificadas facturadas y declaradas"
                Case TipoFacturaEnum.A : Return "Factura Anulación"
            End Select
            ' Reached when no Case matched, for example TipoFactura = 8 or any negative value.
            Return "Tipo de factura desconocido"
        End Get
    End Property

End Class

''' <summary>
''' Entity linking a parent document to a child document, with Tipo holding a
''' TipoRelacionEntreDocumentosEnum value. It keeps the same setter and serialization scheme as
''' registrosverifactu.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="relacionesentredocumentos")>
<DataContractAttribute(IsReference:=True)>
Public Class relacionesentredocumentos
    Inherits EntityObject

    Private _idRelacion As Integer
    Private _idDocumentoPadre As Integer
    Private _idDocumentoHijo As Integer
    Private _Tipo As Integer

    ''' <summary>
    ''' Builds a detached relation with all four required columns set. The two document ids and the
    ''' type must be valid before saving, because the factory does no checking of its own.
    ''' </summary>
    Public Shared Function Createrelacionesentredocumentos(idRelacion As Integer, idDocumentoPadre As Integer, idDocumentoHijo As Integer, tipo As Integer) As relacionesentredocumentos
        Dim nuevaRelacion As relacionesentredocumentos = New relacionesentredocumentos()
        nuevaRelacion.idRelacion = idRelacion
        nuevaRelacion.idDocumentoPadre = idDocumentoPadre
        nuevaRelacion.idDocumentoHijo = idDocumentoHijo
        nuevaRelacion.Tipo = tipo
        Return nuevaRelacion
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRelacion() As Integer
        Get
            Return _idRelacion
        End Get
        Set(value As Integer)
            ' Same key guard as idRegistro: reassigning the current key skips the change reports
            ' and does nothing.
            If (_idRelacion <> value) Then
                ReportPropertyChanging("idRelacion")
                _idRelacion = StructuralObject.SetValidValue(value, "idRelacion")
                ReportPropertyChanged("idRelacion")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idDocumentoPadre() As Integer
        Get
            Return _idDocumentoPadre
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idDocumentoPadre")
            _idDocumentoPadre = StructuralObject.SetValidValue(value, "idDocumentoPadre")
            ReportPropertyChanged("idDocumentoPadre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idDocumentoHijo() As Integer
        Get
            Return _idDocumentoHijo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idDocumentoHijo")
            _idDocumentoHijo = StructuralObject.SetValidValue(value, "idDocumentoHijo")
            ReportPropertyChanged("idDocumentoHijo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_relacionesentredocumentos_DocumentoHijo", "Documentos")>
    Public Property Documentos() As Documentos
        Get
            ' Despite the plain name, this reads the FK_relacionesentredocumentos_DocumentoHijo
            ' association, so it returns the child document. DocumentoHijo below returns it under
            ' a clearer name.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoHijo", "Documentos").Value
        End Get
        Set(value As Documentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoHijo", "Documentos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoHijo", "Documentos")
        End Get
        Set(value As EntityReference(Of Documentos))
            ' A Nothing reference is ignored. A non-null one is bound as this entity's end of the
            ' child association.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoHijo", "Documentos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_relacionesentredocumentos_DocumentoPadre", "Documentos")>
    Public Property Documentos1() As Documentos
        Get
            ' Reads the FK_relacionesentredocumentos_DocumentoPadre association, so despite the
            ' suffix this is the parent document that DocumentoPadre returns.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoPadre", "Documentos").Value
        End Get
        Set(value As Documentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoPadre", "Documentos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Documentos1Reference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoPadre", "Documentos")
        End Get
        Set(value As EntityReference(Of Documentos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_relacionesentredocumentos_DocumentoPadre", "Documentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Tipo values start at 1, so a Tipo of 0 or above 3 has no name in this enum.
    ''' </summary>
    Public Enum TipoRelacionEntreDocumentosEnum
        SUSTITUCION = 1     ' Usada para facturas de retención que sustituyen a facturas definitivas que no tienen la retención (o al revés)
        COPIA_EXACTA = 2    ' En facturas multi pagador, es el documento de referencia, generalmente el último que se ha impreso (No envíado a AEAT)
        ANULACION = 3       ' Anula la factura hija y la padre se queda como queda. No se usa en VeriFactu
    End Enum

    ''' <summary>
    ''' Read-only alias of Documentos1. Code that needs to change the parent link must go through
    ''' Documentos1 or Documentos1Reference.
    ''' </summary>
    Public ReadOnly Property DocumentoPadre As Documentos
        Get
            Return Documentos1
        End Get
    End Property

    ''' <summary>
    ''' Read-only alias of Documentos, the child end. Because the navigation names are swapped
    ''' against their plain reading, code should use these aliases to avoid mixing up parent and
    ''' child.
    ''' </summary>
    Public ReadOnly Property DocumentoHijo As Documentos
        Get
            Return Documentos
        End Get
    End Property

End Class

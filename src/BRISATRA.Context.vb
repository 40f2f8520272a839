' Maps one Entity Framework status-history row for a document onto an EntityObject whose scalar
' properties keep backing fields and report every assignment to the change tracker. Navigation
' properties reach the related Documentos, usuarios and two estadoscolegio rows through the
' RelationshipManager, one per foreign key. The read-only properties Estado, AccionSiguiente and
' Usuario read those navigations and give an empty string when no related row is present.
' CreaNuevoEstado cancels a document's pending follow-up actions, appends a new history row and
' rewrites the document's status fields, and for a REGISTRO code it also calls
' Correos.CreaRegistroEmail. Changes stay in the context until the caller saves them.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' DataContract with IsReference true lets DataContractSerializer write shared or cyclic object
''' references once, which matters because the navigation properties point back into the same graph.
''' </summary>
<Serializable()>  _
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="historicosestados")>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class historicosestados
    Inherits EntityObject

    #Region "Métodos de fábrica"
    
    ''' <summary>
    ''' Sets only the three non-nullable members: the key, FechaHora and idEstado. Every nullable
    ''' column stays Nothing, and the new object is not added to any context or document.
    ''' </summary>
    Public Shared Function Createhistoricosestados(ByVal idHistoricoEstado As Integer, ByVal fechaHora As Date, ByVal idEstado As Integer) As historicosestados
        Dim historicosestados As New historicosestados()
        historicosestados.idHistoricoEstado = idHistoricoEstado
        historicosestados.FechaHora = fechaHora
        historicosestados.idEstado = idEstado
        Return historicosestados
    End Function

    #End Region
    #Region "PropiedadesEscalares"
    
    ''' <summary>
    ''' Entity key. Unlike the other setters, this one reports a change only when the value really
    ''' differs, so assigning the same key again does nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idHistoricoEstado() As Integer
        Get
            Return Me._idHistoricoEstado
        End Get
        Set
            ' Without this guard, assigning the current key to a tracked entity would still be
            ' reported as a change to the key property.
            If (Me._idHistoricoEstado <> value) Then
                Me.ReportPropertyChanging("idHistoricoEstado")
                Me._idHistoricoEstado = StructuralObject.SetValidValue(value, "idHistoricoEstado")
                Me.ReportPropertyChanged("idHistoricoEstado")
            End If
        End Set
    End Property
    Private _idHistoricoEstado As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property FechaHora() As Date
        Get
            Return Me._FechaHora
        End Get
        Set
            ' This setter and those below report changing and changed on every assignment, even
            ' when the new value equals the old one. A tracked entity is therefore marked modified
            ' by any write.
            Me.ReportPropertyChanging("FechaHora")
            Me._FechaHora = StructuralObject.SetValidValue(value, "FechaHora")
            Me.ReportPropertyChanged("FechaHora")
        End Set
    End Property
    Private _FechaHora As Date
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idEstado() As Integer
        Get
            Return Me._idEstado
        End Get
        Set
            Me.ReportPropertyChanging("idEstado")
            Me._idEstado = StructuralObject.SetValidValue(value, "idEstado")
            Me.ReportPropertyChanged("idEstado")
        End Set
    End Property
    Private _idEstado As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idAccionSiguiente() As Nullable(Of Integer)
        Get
            Return Me._idAccionSiguiente
        End Get
        Set
            Me.ReportPropertyChanging("idAccionSiguiente")
            Me._idAccionSiguiente = StructuralObject.SetValidValue(value, "idAccionSiguiente")
            Me.ReportPropertyChanged("idAccionSiguiente")
        End Set
    End Property
    Private _idAccionSiguiente As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaSigAccion() As Nullable(Of Date)
        Get
            Return Me._FechaSigAccion
        End Get
        Set
            Me.ReportPropertyChanging("FechaSigAccion")
            Me._FechaSigAccion = StructuralObject.SetValidValue(value, "FechaSigAccion")
            Me.ReportPropertyChanged("FechaSigAccion")
        End Set
    End Property
    Private _FechaSigAccion As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaEjAccion() As Nullable(Of Date)
        Get
            Return Me._FechaEjAccion
        End Get
        Set
            Me.ReportPropertyChanging("FechaEjAccion")
            Me._FechaEjAccion = StructuralObject.SetValidValue(value, "FechaEjAccion")
            Me.ReportPropertyChanged("FechaEjAccion")
        End Set
    End Property
    Private _FechaEjAccion As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idDocumento() As Nullable(Of Integer)
        Get
            Return Me._idDocumento
        End Get
        Set
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            ' The True argument is the isNullable flag, so Nothing is accepted here. The same
            ' holds for the other string columns.
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property OtrosParametros() As String
        Get
            Return Me._OtrosParametros
        End Get
        Set
            Me.ReportPropertyChanging("OtrosParametros")
            Me._OtrosParametros = StructuralObject.SetValidValue(value, true, "OtrosParametros")
            Me.ReportPropertyChanged("OtrosParametros")
        End Set
    End Property
    Private _OtrosParametros As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property MasObservaciones() As String
        Get
            Return Me._MasObservaciones
        End Get
        Set
            Me.ReportPropertyChanging("MasObservaciones")
            Me._MasObservaciones = StructuralObject.SetValidValue(value, true, "MasObservaciones")
            Me.ReportPropertyChanged("MasObservaciones")
        End Set
    End Property
    Private _MasObservaciones As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property NLI() As Nullable(Of Integer)
        Get
            Return Me._NLI
        End Get
        Set
            Me.ReportPropertyChanging("NLI")
            Me._NLI = StructuralObject.SetValidValue(value, "NLI")
            Me.ReportPropertyChanged("NLI")
        End Set
    End Property
    Private _NLI As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaAnulacionSigAccion() As Nullable(Of Date)
        Get
            Return Me._FechaAnulacionSigAccion
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionSigAccion")
            Me._FechaAnulacionSigAccion = StructuralObject.SetValidValue(value, "FechaAnulacionSigAccion")
            Me.ReportPropertyChanged("FechaAnulacionSigAccion")
        End Set
    End Property
    Private _FechaAnulacionSigAccion As Nullable(Of Date)

    #End Region
    #Region "PropiedadesDeNavegación"
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related document out of XML and SOAP serialization.
    ''' DataMember still includes it when DataContract serialization is used.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicosestados_Documentos", "Documentos")>  _
    Public Property Documentos() As Documentos
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_historicosestados_Documentos", "Documentos").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_historicosestados_Documentos", "Documentos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_historicosestados_Documentos", "Documentos")
        End Get
        Set
            ' A Nothing reference is ignored rather than clearing the relationship.
            ' InitializeRelatedReference attaches the supplied EntityReference to this entity's
            ' relationship manager.
            If (value IsNot Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_historicosestados_Documentos", "Documentos", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Despite its plain name, this navigation uses the accionsiguiente foreign key, so it is the
    ''' next-action status tied to idAccionSiguiente. AccionSiguiente reads it.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicosestados_accionsiguiente", "estadoscolegio")>  _
    Public Property estadoscolegio() As estadoscolegio
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_historicosestados_accionsiguiente", "estadoscolegio").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_historicosestados_accionsiguiente", "estadoscolegio").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property estadoscolegioReference() As EntityReference(Of estadoscolegio)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_historicosestados_accionsiguiente", "estadoscolegio")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_historicosestados_accionsiguiente", "estadoscolegio", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This navigation uses the estados foreign key, so it is the current status tied to idEstado,
    ''' and Estado reads it rather than estadoscolegio.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicosestados_estados", "estadoscolegio")>  _
    Public Property estadoscolegio1() As estadoscolegio
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_historicosestados_estados", "estadoscolegio").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_historicosestados_estados", "estadoscolegio").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property estadoscolegio1Reference() As EntityReference(Of estadoscolegio)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_historicosestados_estados", "estadoscolegio")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_historicosestados_estados", "estadoscolegio", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicosestados_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_historicosestados_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_historicosestados_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_historicosestados_usuarios", "usuarios")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_historicosestados_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    #End Region

    ''' <summary>
    ''' Obtiene la descripción del estado actual
    ''' </summary>
    Public ReadOnly Property Estado() As String
        Get
            ' If the current-status row is not present on the navigation, the result is an empty
            ' string rather than Nothing.
            Return If(estadoscolegio1 Is Nothing, "", estadoscolegio1.Descripcion)
        End Get
    End Property


    Public ReadOnly Property AccionSiguiente() As String
  Get
            ' Reads the next-action navigation. An entry with no idAccionSiguiente, or whose
            ' related row is not present, yields an empty string.
            Return If(estadoscolegio Is Nothing, "", estadoscolegio.Descripcion)
  End Get
    End Property

    Public ReadOnly Property Usuario() As String
        Get
            ' Returns the user's Nombre, or an empty string when no user row is reachable.
            Return If(usuarios Is Nothing, "", usuarios.Nombre)
        End Get
    End Property

    ''' <summary>
    ''' Records a new status for doc, cancels its pending follow-up actions and updates the
    ''' document's status fields. Nothing is saved here, so the caller must call SaveChanges on bd.
    ''' CodigoNuevoEstado, and CodigoAccionSiguiente when not empty, must exist in
    ''' ListadoEstadosCOAS, or First throws.
    ''' </summary>
    Public Shared Sub CreaNuevoEstado(ByVal bd As BRISATRAEntities, ByVal doc As Documentos, ByVal CodigoNuevoEstado As String, ByVal CodigoAccionSiguiente As String, ByVal FechaAccionSiguiente As Date?, ByVal idUsuario As Integer?, Optional idHistoricoEstado As Integer? = Nothing)
  ' A follow-up is pending when the entry names a next action that has not been cancelled and has
  ' not been carried out. The filter runs over the document's loaded history collection, and
  ' ToList snapshots it before any entry is modified.
  Dim lista = (From x In doc.historicosestados
  Where x.idAccionSiguiente IsNot Nothing AndAlso x.FechaAnulacionSigAccion Is Nothing AndAlso x.FechaEjAccion Is Nothing).ToList()

  For Each hi In lista
   ' The entry whose id equals idHistoricoEstado keeps its pending action. For example, if entries
   ' 10 and 12 are pending and 12 is passed, only entry 10 is cancelled.
   If Not idHistoricoEstado Is Nothing AndAlso idHistoricoEstado = hi.idHistoricoEstado Then Continue For
   ' Now is read on each iteration, so these cancellation times can differ slightly from the ahora
   ' stamped on the new entry below.
   hi.FechaAnulacionSigAccion = Now
  Next

  ' Converts the status code to its estadoscolegio id through ListadoEstadosCOAS. First throws if
  ' no entry has that code, and by then the cancellations above have already been applied in
  ' memory.
  Dim codEstado As Integer = norviVan.estadoscolegio.ListadoEstadosCOAS.First(Function(x) x.Codigo = CodigoNuevoEstado).idEstadoColegio
  Dim idAccionSig As Integer? = Nothing
  ' In VB a Nothing string compares equal to "", so both an empty code and Nothing skip the lookup
  ' and leave the new entry with no next action.
  If CodigoAccionSiguiente <> "" Then
   idAccionSig = norviVan.estadoscolegio.ListadoEstadosCOAS.First(Function(x) x.Codigo = CodigoAccionSiguiente).idEstadoColegio
  End If
  Dim ahora As Date = Now
  Dim hist As New historicosestados
  ' The entry is added to the document's collection before its fields are set, which ties it to
  ' doc through the Documentos relationship. Its key idHistoricoEstado is never assigned here.
  doc.historicosestados.Add(hist)
  hist.idEstado = codEstado
  hist.idUsuario = idUsuario
  hist.FechaHora = ahora
  hist.idAccionSiguiente = idAccionSig
  ' The follow-up date is stored only when a next action was resolved. Otherwise
  ' FechaAccionSiguiente is ignored, even if it has a value.
  If idAccionSig IsNot Nothing Then hist.FechaSigAccion = FechaAccionSiguiente
  hist.NLI = Nothing
  ' The same ahora value feeds the entry's FechaHora and the document's FechaEstado, so the two
  ' timestamps match exactly.
  doc.FechaEstado = ahora
  doc.idEstadoActual = codEstado

  ' Maps the status code to the document's idEstado and its pending-revision flag. ANULADO gives
  ' 1, CAJA gives 8, the archived or paid group gives 9, and any other code gives 7 with the flag
  ' set.
  Select Case CodigoNuevoEstado
   Case "ANULADO" : doc.idEstado = 1 : doc.PendienteRevisionSOLDEREL = False
   Case "CAJA" : doc.idEstado = 8 : doc.PendienteRevisionSOLDEREL = False

   ' PARTEC and SELLADO only clear the revision flag and leave doc.idEstado as it was.
   Case "PARTEC", "SELLADO" : doc.PendienteRevisionSOLDEREL = False

   Case "COBRADO", "ARCHIVO", "ARCHENV", "LIQUID", "REGISTRO" : doc.idEstado = 9 : doc.PendienteRevisionSOLDEREL = False

   ' If doc.Trabajos is Nothing, the ?. comparison yields Nothing, and the If treats that as
   ' False. No email is created in that case, and Trabajos is known to exist inside the block.
   If CodigoNuevoEstado = "REGISTRO" AndAlso doc.Trabajos?.idTipoActuacion = Trabajos.TipoActuacionEnum.REGISTRO Then
    ' The message body is HTML built from the document's expediente number and the job
    ' description. It is the same for every recipient.
    Dim html As String = $"<p><b>Nº DE REGISTRO:</b>{doc.NumeroExpedienteDocumento.ToString()} </p><p><b>DESCRIPCIÓN:</b>{doc.Trabajos.DescripcionTrabajo}</p><br>" & "<p>En referencia al registro del documento indicado en el encabezamiento, te informo que tienes a tu disposición dicho trabajo registrado. Puedes descargarlo desde la aplicación ClienteSOLDEREL.</p><br>" & "<p>Un cordial saludo.</p>"
    For Each arq In doc.ArqInter
     ' The account is looked up again for each ArqInter entry. First throws if no cuentascorreo
     ' row has the code VISADO, which happens only when there is at least one entry to notify.
     Dim cuentas = bd.cuentascorreo.First(Function(x) x.Codigo = "VISADO")
     ' Makes one call per ArqInter entry, addressed to that entry's Colegiados.Email, with the
     ' SIN_GESTION state. It receives the same bd, so whatever it records is saved together with
     ' the status change.
     Correos.CreaRegistroEmail(bd, cuentas, arq.Colegiados.Email, "DEPARTAMENTO DE VISADO. Aviso de documento registrado.", html, "", "", "", Nothing, "", Nothing, Nothing, Nothing, Nothing, Correos.EstadoCorreoEnum.SIN_GESTION, False)
    Next

   End If


   ' Any code not listed above, including one that exists in ListadoEstadosCOAS, sets idEstado to
   ' 7, marks the document for revision and clears FechaVisado.
   Case Else : doc.idEstado = 7 : doc.PendienteRevisionSOLDEREL = True : doc.FechaVisado = Nothing
  End Select

 End Sub

End Class

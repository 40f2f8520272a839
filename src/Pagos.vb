' Defines Pagos as an Entity Framework entity for the type Pagos in the BRISATRAModel model. Each
' scalar property keeps its value in a private field and wraps every write in
' ReportPropertyChanging, StructuralObject.SetValidValue and ReportPropertyChanged, so an
' ObjectContext tracking the object records the change and the model's nullability rule is
' enforced. The two navigation properties hold no fields. They read and write related Documentos
' and facturasemitidas entities through the RelationshipManager, using the association names
' FK_Pagos_Documentos and FK_Pagos_facturasemitidas. CreatePagos fills the members the model marks
' as not nullable, apart from the navigation references.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' DataContract with IsReference:=true makes DataContractSerializer write each object once and
''' refer back to it afterwards, so a Pagos and the related entities reached through its navigation
''' members can be serialized even if they point back at it. The EdmEntityType namespace and name
''' must match the conceptual model for this class to map onto that entity type.
''' </summary>
<Serializable(),  _
 DataContract(IsReference:=true),  _
 Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Pagos")>  _
Public Class Pagos
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new Pagos object.
    '''</summary>
    '''<param name="idPago">Initial value of the idPago property.</param>
    '''<param name="fecha">Initial value of the Fecha property.</param>
    '''<param name="cifPago">Initial value of the CifPago property.</param>
    '''<param name="importe">Initial value of the Importe property.</param>
    Public Shared Function CreatePagos(idPago As Integer, fecha As Date, cifPago As String, importe As Double) As Pagos
        ' Each assignment below goes through the property setter, so validation and change
        ' notifications run. On a freshly created object no context is tracking it yet, so the
        ' notifications only pass through the EntityObject base. Every nullable property is left
        ' as Nothing.
        Dim nuevoPago As Pagos = New Pagos()
        nuevoPago.idPago = idPago
        nuevoPago.Fecha = fecha
        nuevoPago.CifPago = cifPago
        nuevoPago.Importe = importe
        Return nuevoPago
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' EntityKeyProperty:=true marks idPago as the entity key, and IsNullable:=false matches its
    ''' non-nullable Integer type.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMember()>  _
    Public Property idPago() As Integer
        Get
            Return Me._idPago
        End Get
        Set
            ' The equality check makes assigning the current key value a no-op with no
            ' notifications. Only a real change reaches ReportPropertyChanging, which Entity
            ' Framework does not allow for the key of an entity it already tracks.
            If (Me._idPago <> value) Then
                Me.ReportPropertyChanging("idPago")
                ' For a value type such as Integer, SetValidValue returns the value as given. It
                ' is called here so that every setter follows the same pattern.
                Me._idPago = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPago")
                Me.ReportPropertyChanged("idPago")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds 0 until set, either by CreatePagos or by materialization from the store.
    ''' </summary>
    Private _idPago As Integer
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMember()>  _
    Public Property Fecha() As Date
        Get
            Return Me._Fecha
        End Get
        Set
            ' Unlike idPago, this setter has no equality check. Assigning the same date still
            ' raises both notifications, and on a tracked entity the property is reported as
            ' modified.
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    ''' <summary>
    ''' Starts as Date.MinValue, because a non-nullable Date cannot hold Nothing.
    ''' </summary>
    Private _Fecha As Date
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' The True argument lets SetValidValue accept Nothing for this string, matching
            ' IsNullable:=true in the attribute above.
            Me._Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property idDocumento() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idDocumento
        End Get
        Set
            Me.ReportPropertyChanging("idDocumento")
            ' Nothing is a valid value for this Nullable(Of Integer) and is stored as is. This is
            ' how a missing database value is represented.
            Me._idDocumento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Global.System.Nullable(Of Integer)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMember()>  _
    Public Property CifPago() As String
        Get
            Return Me._CifPago
        End Get
        Set
            Me.ReportPropertyChanging("CifPago")
            ' The False argument makes SetValidValue reject Nothing for CifPago, in line with
            ' IsNullable:=false. ReportPropertyChanging has already run at that point, but
            ' ReportPropertyChanged does not.
            Me._CifPago = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "CifPago")
            Me.ReportPropertyChanged("CifPago")
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing for an object built with New. The setter and CreatePagos are the paths
    ''' that give it a validated value.
    ''' </summary>
    Private _CifPago As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMember()>  _
    Public Property Importe() As Double
        Get
            Return Me._Importe
        End Get
        Set
            Me.ReportPropertyChanging("Importe")
            ' Importe is a Double, so fractional amounts are stored as binary floating point. For
            ' example, 0.1 + 0.2 is not exactly 0.3, and comparisons may need a tolerance.
            Me._Importe = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Double
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property FechaProcesoPago() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaProcesoPago
        End Get
        Set
            Me.ReportPropertyChanging("FechaProcesoPago")
            ' Nullable(Of Date), so Nothing here is distinct from the default Date value that the
            ' non-nullable Fecha would hold.
            Me._FechaProcesoPago = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaProcesoPago")
            Me.ReportPropertyChanged("FechaProcesoPago")
        End Set
    End Property
    Private _FechaProcesoPago As Global.System.Nullable(Of Date)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property RazonSocialPago() As String
        Get
            Return Me._RazonSocialPago
        End Get
        Set
            Me.ReportPropertyChanging("RazonSocialPago")
            ' Like the other nullable strings, this setter accepts both Nothing and the empty
            ' string without change.
            Me._RazonSocialPago = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "RazonSocialPago")
            Me.ReportPropertyChanged("RazonSocialPago")
        End Set
    End Property
    Private _RazonSocialPago As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property MedioPago() As Global.System.Nullable(Of Integer)
        Get
            Return Me._MedioPago
        End Get
        Set
            Me.ReportPropertyChanging("MedioPago")
            ' Stored as a plain nullable Integer. Which codes are valid is not checked in this
            ' setter.
            Me._MedioPago = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "MedioPago")
            Me.ReportPropertyChanged("MedioPago")
        End Set
    End Property
    Private _MedioPago As Global.System.Nullable(Of Integer)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property Plataforma() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Plataforma
        End Get
        Set
            Me.ReportPropertyChanging("Plataforma")
            Me._Plataforma = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Plataforma")
            Me.ReportPropertyChanged("Plataforma")
        End Set
    End Property
    Private _Plataforma As Global.System.Nullable(Of Integer)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property RespuestaServicioPago() As String
        Get
            Return Me._RespuestaServicioPago
        End Get
        Set
            Me.ReportPropertyChanging("RespuestaServicioPago")
            ' Any string, including Nothing, is accepted. No length is checked in this setter.
            Me._RespuestaServicioPago = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "RespuestaServicioPago")
            Me.ReportPropertyChanged("RespuestaServicioPago")
        End Set
    End Property
    Private _RespuestaServicioPago As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property PagoCorrecto() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._PagoCorrecto
        End Get
        Set
            Me.ReportPropertyChanging("PagoCorrecto")
            ' Nullable(Of Boolean) has three states: True, False, and Nothing when no value has
            ' been stored.
            Me._PagoCorrecto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PagoCorrecto")
            Me.ReportPropertyChanged("PagoCorrecto")
        End Set
    End Property
    Private _PagoCorrecto As Global.System.Nullable(Of Boolean)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property ReferenciaPagoAnticipado() As String
        Get
            Return Me._ReferenciaPagoAnticipado
        End Get
        Set
            Me.ReportPropertyChanging("ReferenciaPagoAnticipado")
            Me._ReferenciaPagoAnticipado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "ReferenciaPagoAnticipado")
            Me.ReportPropertyChanged("ReferenciaPagoAnticipado")
        End Set
    End Property
    Private _ReferenciaPagoAnticipado As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property FechaProcesoPagoAnticipado() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaProcesoPagoAnticipado
        End Get
        Set
            Me.ReportPropertyChanging("FechaProcesoPagoAnticipado")
            ' Follows the same notify-validate-notify order as FechaProcesoPago above, with
            ' Nothing allowed.
            Me._FechaProcesoPagoAnticipado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaProcesoPagoAnticipado")
            Me.ReportPropertyChanged("FechaProcesoPagoAnticipado")
        End Set
    End Property
    Private _FechaProcesoPagoAnticipado As Global.System.Nullable(Of Date)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property TipoConcepto() As Global.System.Nullable(Of Integer)
        Get
            Return Me._TipoConcepto
        End Get
        Set
            Me.ReportPropertyChanging("TipoConcepto")
            ' Nullable Integer, stored as given with no range check.
            Me._TipoConcepto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "TipoConcepto")
            Me.ReportPropertyChanged("TipoConcepto")
        End Set
    End Property
    Private _TipoConcepto As Global.System.Nullable(Of Integer)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property Concepto() As String
        Get
            Return Me._Concepto
        End Get
        Set
            Me.ReportPropertyChanging("Concepto")
            Me._Concepto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Concepto")
            Me.ReportPropertyChanged("Concepto")
        End Set
    End Property
    Private _Concepto As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property ReferenciaConcepto() As String
        Get
            Return Me._ReferenciaConcepto
        End Get
        Set
            Me.ReportPropertyChanging("ReferenciaConcepto")
            Me._ReferenciaConcepto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "ReferenciaConcepto")
            Me.ReportPropertyChanged("ReferenciaConcepto")
        End Set
    End Property
    Private _ReferenciaConcepto As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property idFactura() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFactura
        End Get
        Set
            Me.ReportPropertyChanging("idFactura")
            ' Stored independently of the facturasemitidas navigation property below. This setter
            ' only updates the field and raises the notifications.
            Me._idFactura = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFactura")
            Me.ReportPropertyChanged("idFactura")
        End Set
    End Property
    Private _idFactura As Global.System.Nullable(Of Integer)
    
    #End Region
    
    #Region "Navigation Properties"
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related entity out of XML and SOAP serialization.
    ''' DataMember keeps it for DataContractSerializer, where IsReference on the class handles
    ''' back-references.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Pagos_Documentos", "Documentos")>  _
    Public Property Documentos() As Documentos
        Get
            ' The related entity is not held in a field. It is read as the Value of the
            ' EntityReference that the RelationshipManager keeps for the association and role
            ' named here. Both strings must match the model, or the lookup fails.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_Pagos_Documentos", "Documentos").Value
        End Get
        Set
            ' Writing Value changes the relationship. Assigning another Documentos relates this
            ' payment to it, and assigning Nothing removes the current relationship.
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_Pagos_Documentos", "Documentos").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Browsable(false) hides the reference object from designer property grids while still letting
    ''' DataContractSerializer carry it.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property DocumentosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Documentos)
        Get
            ' Returns the EntityReference itself rather than the related entity. Callers use it to
            ' work with the relationship, for example to load the related Documentos explicitly.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_Pagos_Documentos", "Documentos")
        End Get
        Set
            ' Nothing is ignored, so a deserializer passing an empty reference leaves the existing
            ' one alone. A non-Nothing reference is handed to InitializeRelatedReference, which
            ' attaches it to this entity's RelationshipManager under the same association and
            ' role.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_Pagos_Documentos", "Documentos", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same serialization rules as Documentos above. XML and SOAP skip this property, and
    ''' DataContractSerializer includes it.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Pagos_facturasemitidas", "facturasemitidas")>  _
    Public Property facturasemitidas() As facturasemitidas
        Get
            ' Resolved through the RelationshipManager with the FK_Pagos_facturasemitidas
            ' association and the facturasemitidas role, rather than from the idFactura field.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_Pagos_facturasemitidas", "facturasemitidas").Value
        End Get
        Set
            ' Assigning Nothing clears the relationship, and assigning an instance relates this
            ' payment to that invoice entity.
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_Pagos_facturasemitidas", "facturasemitidas").Value = value
        End Set
    End Property
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property facturasemitidasReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of facturasemitidas)
        Get
            ' Exposes the underlying EntityReference(Of facturasemitidas), built from the same
            ' association and role strings as the facturasemitidas property above.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_Pagos_facturasemitidas", "facturasemitidas")
        End Get
        Set
            ' As with DocumentosReference, only a non-Nothing reference is initialized, and
            ' Nothing leaves the relationship untouched.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_Pagos_facturasemitidas", "facturasemitidas", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class

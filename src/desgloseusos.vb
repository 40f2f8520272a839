#Region "Entidades"
''' <summary>
''' One building-use line of a fee calculation, mapped to the BRISATRAModel entity desgloseusos.
''' IsReference on the data contract keeps object references during serialization, so related
''' entities that point back to this one do not recurse endlessly.
''' </summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="desgloseusos"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class desgloseusos
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Crear un objeto desgloseusos.
    '''</summary>
    '''<param name="idDesglose">Valor inicial de la propiedad idDesglose.</param>
    '''<param name="Cantidad">Valor inicial de la propiedad Cantidad.</param>
    '''<param name="Modulo">Valor inicial de la propiedad Modulo.</param>
    '''<param name="PrecioModulo">Valor inicial de la propiedad PrecioModulo.</param>
    '''<param name="ReformaNuevaPlanta">Valor inicial de la propiedad ReformaNuevaPlanta.</param>
    '''<param name="ReformaCambioUso">Valor inicial de la propiedad ReformaCambioUso.</param>
    '''<param name="ReformaCimentacionoEstructuras">Valor inicial de la propiedad ReformaCimentacionoEstructuras.</param>
    '''<param name="ReformaInstalaciones">Valor inicial de la propiedad ReformaInstalaciones.</param>
    '''<param name="ReformaEnvolvente">Valor inicial de la propiedad ReformaEnvolvente.</param>
    '''<param name="ReformaDistribucionMenor25">Valor inicial de la propiedad ReformaDistribucionMenor25.</param>
    '''<param name="CoeficienteMedioGrupo">Valor inicial de la propiedad CoeficienteMedioGrupo.</param>
    '''<param name="PrecioVisado">Valor inicial de la propiedad PrecioVisado.</param>
    '''<param name="idCalculo">Valor inicial de la propiedad idCalculo.</param>
    '''<param name="idTipoDocumento">Valor inicial de la propiedad idTipoDocumento.</param>
    '''<param name="CoeficienteFase">Valor inicial de la propiedad CoeficienteFase.</param>
    '''<param name="GradoComplejidad">Valor inicial de la propiedad GradoComplejidad.</param>
    '''<param name="GradoReforma">Valor inicial de la propiedad GradoReforma.</param>
    '''<param name="CoeficienteGradoReforma">Valor inicial de la propiedad CoeficienteGradoReforma.</param>
    Public Shared Function Createdesgloseusos(ByVal idDesglose As Integer, ByVal cantidad As Double, ByVal modulo As Double, ByVal precioModulo As Double, ByVal reformaNuevaPlanta As Boolean, ByVal reformaCambioUso As Boolean, ByVal reformaCimentacionoEstructuras As Boolean, ByVal reformaInstalaciones As Boolean, ByVal reformaEnvolvente As Boolean, ByVal reformaDistribucionMenor25 As Boolean, ByVal coeficienteMedioGrupo As Double, ByVal precioVisado As Double, ByVal idCalculo As Integer, ByVal idTipoDocumento As Integer, ByVal coeficienteFase As Integer, ByVal gradoComplejidad As Integer, ByVal gradoReforma As Integer, ByVal coeficienteGradoReforma As Double) As desgloseusos
        ' Builds a detached instance and fills every non-nullable scalar through its public
        ' setter, so each assignment raises the same change notifications as ordinary code.
        ' idPrecioReferencia is not a parameter and stays Nothing. No navigation property is set
        ' here, so no related entity is linked by this factory.
        Dim desgloseusos As New desgloseusos
        ' The idDesglose setter skips unchanged values, so passing 0 to a fresh object, whose
        ' field already holds 0, stores nothing and raises no notification.
        desgloseusos.idDesglose = idDesglose
        desgloseusos.Cantidad = cantidad
        desgloseusos.Modulo = modulo
        desgloseusos.PrecioModulo = precioModulo
        desgloseusos.ReformaNuevaPlanta = reformaNuevaPlanta
        desgloseusos.ReformaCambioUso = reformaCambioUso
        desgloseusos.ReformaCimentacionoEstructuras = reformaCimentacionoEstructuras
        desgloseusos.ReformaInstalaciones = reformaInstalaciones
        desgloseusos.ReformaEnvolvente = reformaEnvolvente
        desgloseusos.ReformaDistribucionMenor25 = reformaDistribucionMenor25
        desgloseusos.CoeficienteMedioGrupo = coeficienteMedioGrupo
        desgloseusos.PrecioVisado = precioVisado
        desgloseusos.idCalculo = idCalculo
        desgloseusos.idTipoDocumento = idTipoDocumento
        desgloseusos.CoeficienteFase = coeficienteFase
        desgloseusos.GradoComplejidad = gradoComplejidad
        desgloseusos.GradoReforma = gradoReforma
        desgloseusos.CoeficienteGradoReforma = coeficienteGradoReforma
        ' The returned object belongs to no context yet; it enters change tracking only once a
        ' caller adds or attaches it.
        Return desgloseusos
    End Function
    ''' <summary>
    ''' Entity key of the line; IsNullable false and the Integer type mean a new object holds 0
    ''' until a value is assigned.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idDesglose() As Integer
        Get
            Return Me._idDesglose
        End Get
        Set
            ' Only the key setter compares first. Assigning the value it already holds returns
            ' without calling either report method, so a no-op write to the key never reaches
            ' change tracking. Every other setter in this class reports on each assignment, even
            ' of an equal value.
            If (Me._idDesglose <> value) Then
                ' The change tracker is told before the field is overwritten, while the old value
                ' can still be read; the changed report follows only after the new value is
                ' stored.
                Me.ReportPropertyChanging("idDesglose")
                ' The value passes through the structural-object validation helper under the
                ' property name before it is stored.
                Me._idDesglose = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDesglose")
                Me.ReportPropertyChanged("idDesglose")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; within this class it is written only through the property, so
    ''' each change stays paired with its notifications.
    ''' </summary>
    Private _idDesglose As Integer
    ''' <summary>
    ''' Quantity of the line as a Double. Unlike the key, its setter reports on every write, so
    ''' assigning 3.0 over an existing 3.0 still goes through change reporting.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Cantidad() As Double
        Get
            Return Me._Cantidad
        End Get
        Set
            Me.ReportPropertyChanging("Cantidad")
            Me._Cantidad = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Cantidad")
            Me.ReportPropertyChanged("Cantidad")
        End Set
    End Property
    Private _Cantidad As Double
    ''' <summary>
    ''' The only scalar mapped with IsNullable true. The setter accepts Nothing as well as a number,
    ''' and the factory leaves it Nothing.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idPrecioReferencia() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idPrecioReferencia
        End Get
        Set
            Me.ReportPropertyChanging("idPrecioReferencia")
            ' The Nullable(Of Integer) overload of SetValidValue is chosen here, which matches the
            ' nullable mapping in the attribute above.
            Me._idPrecioReferencia = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPrecioReferencia")
            Me.ReportPropertyChanged("idPrecioReferencia")
        End Set
    End Property
    ''' <summary>
    ''' Defaults to Nothing, so a line built with Createdesgloseusos has no value here until one is
    ''' set explicitly.
    ''' </summary>
    Private _idPrecioReferencia As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' Modulo and PrecioModulo are separate non-nullable Doubles. The class stores both but
    ''' computes nothing from them, so any product or total is worked out outside this class.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Modulo() As Double
        Get
            Return Me._Modulo
        End Get
        Set
            Me.ReportPropertyChanging("Modulo")
            Me._Modulo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Modulo")
            Me.ReportPropertyChanged("Modulo")
        End Set
    End Property
    Private _Modulo As Double
    ''' <summary>
    ''' Stored as given; no setter here checks ranges, so zero or negative prices are accepted
    ''' unchanged.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PrecioModulo() As Double
        Get
            Return Me._PrecioModulo
        End Get
        Set
            Me.ReportPropertyChanging("PrecioModulo")
            Me._PrecioModulo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PrecioModulo")
            Me.ReportPropertyChanged("PrecioModulo")
        End Set
    End Property
    Private _PrecioModulo As Double
    ''' <summary>
    ''' First of six Boolean flags, from ReformaNuevaPlanta to ReformaDistribucionMenor25. Each flag
    ''' is independent, non-nullable and False on a fresh instance. The class enforces no rule about
    ''' how many may be True at once.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ReformaNuevaPlanta() As Boolean
        Get
            Return Me._ReformaNuevaPlanta
        End Get
        Set
            Me.ReportPropertyChanging("ReformaNuevaPlanta")
            Me._ReformaNuevaPlanta = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ReformaNuevaPlanta")
            Me.ReportPropertyChanged("ReformaNuevaPlanta")
        End Set
    End Property
    Private _ReformaNuevaPlanta As Boolean
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ReformaCambioUso() As Boolean
        Get
            Return Me._ReformaCambioUso
        End Get
        Set
            Me.ReportPropertyChanging("ReformaCambioUso")
            Me._ReformaCambioUso = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ReformaCambioUso")
            Me.ReportPropertyChanged("ReformaCambioUso")
        End Set
    End Property
    Private _ReformaCambioUso As Boolean
    ''' <summary>
    ''' The property name is used as it stands in the notification strings; those strings must match
    ''' the property name exactly for the reports to refer to the right member.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ReformaCimentacionoEstructuras() As Boolean
        Get
            Return Me._ReformaCimentacionoEstructuras
        End Get
        Set
            Me.ReportPropertyChanging("ReformaCimentacionoEstructuras")
            Me._ReformaCimentacionoEstructuras = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ReformaCimentacionoEstructuras")
            Me.ReportPropertyChanged("ReformaCimentacionoEstructuras")
        End Set
    End Property
    Private _ReformaCimentacionoEstructuras As Boolean
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ReformaInstalaciones() As Boolean
        Get
            Return Me._ReformaInstalaciones
        End Get
        Set
            Me.ReportPropertyChanging("ReformaInstalaciones")
            Me._ReformaInstalaciones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ReformaInstalaciones")
            Me.ReportPropertyChanged("ReformaInstalaciones")
        End Set
    End Property
    Private _ReformaInstalaciones As Boolean
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ReformaEnvolvente() As Boolean
        Get
            Return Me._ReformaEnvolvente
        End Get
        Set
            Me.ReportPropertyChanging("ReformaEnvolvente")
            Me._ReformaEnvolvente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ReformaEnvolvente")
            Me.ReportPropertyChanged("ReformaEnvolvente")
        End Set
    End Property
    Private _ReformaEnvolvente As Boolean
    ''' <summary>
    ''' Last of the Boolean flags. Like the others it is a required factory parameter, so a caller
    ''' cannot create a line through Createdesgloseusos without choosing all six.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ReformaDistribucionMenor25() As Boolean
        Get
            Return Me._ReformaDistribucionMenor25
        End Get
        Set
            Me.ReportPropertyChanging("ReformaDistribucionMenor25")
            Me._ReformaDistribucionMenor25 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ReformaDistribucionMenor25")
            Me.ReportPropertyChanged("ReformaDistribucionMenor25")
        End Set
    End Property
    Private _ReformaDistribucionMenor25 As Boolean
    ''' <summary>
    ''' Double coefficient stored as supplied, with no bounds check, so 0 is accepted like any other
    ''' value.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CoeficienteMedioGrupo() As Double
        Get
            Return Me._CoeficienteMedioGrupo
        End Get
        Set
            Me.ReportPropertyChanging("CoeficienteMedioGrupo")
            Me._CoeficienteMedioGrupo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CoeficienteMedioGrupo")
            Me.ReportPropertyChanged("CoeficienteMedioGrupo")
        End Set
    End Property
    Private _CoeficienteMedioGrupo As Double
    ''' <summary>
    ''' PrecioVisado is a stored Double and is not derived from Cantidad, Modulo or the coefficients
    ''' inside this class. Whatever computes it must update it again when those inputs change.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PrecioVisado() As Double
        Get
            Return Me._PrecioVisado
        End Get
        Set
            Me.ReportPropertyChanging("PrecioVisado")
            Me._PrecioVisado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PrecioVisado")
            Me.ReportPropertyChanged("PrecioVisado")
        End Set
    End Property
    Private _PrecioVisado As Double
    ''' <summary>
    ''' Required Integer that the factory always receives as a parameter; a plain New instance holds
    ''' 0 here until it is set.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idCalculo() As Integer
        Get
            Return Me._idCalculo
        End Get
        Set
            Me.ReportPropertyChanging("idCalculo")
            Me._idCalculo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCalculo")
            Me.ReportPropertyChanged("idCalculo")
        End Set
    End Property
    Private _idCalculo As Integer
    ''' <summary>
    ''' Required Integer like idCalculo; it is stored independently of the TiposDocumentos
    ''' navigation member below, which is read through the relationship manager.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idTipoDocumento() As Integer
        Get
            Return Me._idTipoDocumento
        End Get
        Set
            Me.ReportPropertyChanging("idTipoDocumento")
            Me._idTipoDocumento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDocumento")
            Me.ReportPropertyChanged("idTipoDocumento")
        End Set
    End Property
    Private _idTipoDocumento As Integer
    ''' <summary>
    ''' Unlike CoeficienteMedioGrupo and CoeficienteGradoReforma, this coefficient is typed Integer,
    ''' so it holds whole numbers only.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CoeficienteFase() As Integer
        Get
            Return Me._CoeficienteFase
        End Get
        Set
            Me.ReportPropertyChanging("CoeficienteFase")
            Me._CoeficienteFase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CoeficienteFase")
            Me.ReportPropertyChanged("CoeficienteFase")
        End Set
    End Property
    Private _CoeficienteFase As Integer
    ''' <summary>
    ''' Integer, the same type as the Valor entries that ListadoGradosComplejidad and
    ''' ListadoGradosComplejidadAnexos produce below.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property GradoComplejidad() As Integer
        Get
            Return Me._GradoComplejidad
        End Get
        Set
            Me.ReportPropertyChanging("GradoComplejidad")
            Me._GradoComplejidad = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "GradoComplejidad")
            Me.ReportPropertyChanged("GradoComplejidad")
        End Set
    End Property
    Private _GradoComplejidad As Integer
    ''' <summary>
    ''' GradoReforma and the CoeficienteGradoReforma beside it are stored separately; neither is
    ''' computed from the other in this class.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property GradoReforma() As Integer
        Get
            Return Me._GradoReforma
        End Get
        Set
            Me.ReportPropertyChanging("GradoReforma")
            Me._GradoReforma = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "GradoReforma")
            Me.ReportPropertyChanged("GradoReforma")
        End Set
    End Property
    Private _GradoReforma As Integer
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CoeficienteGradoReforma() As Double
        Get
            Return Me._CoeficienteGradoReforma
        End Get
        Set
            Me.ReportPropertyChanging("CoeficienteGradoReforma")
            Me._CoeficienteGradoReforma = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CoeficienteGradoReforma")
            Me.ReportPropertyChanged("CoeficienteGradoReforma")
        End Set
    End Property
    Private _CoeficienteGradoReforma As Double

#Region "Propiedades de navegación"
    ''' <summary>
    ''' Navigation to the related calculoscostesvisado through the
    ''' FK_desgloseusos_calculoscostesvisado relationship. XmlIgnore and SoapIgnore drop it from XML
    ''' and SOAP serialization, while DataMember keeps it in data-contract serialization, where the
    ''' class-level IsReference handles the back-pointers.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_desgloseusos_calculoscostesvisado", "calculoscostesvisado"), _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property calculoscostesvisado() As calculoscostesvisado
        Get
            ' Looks up the reference by relationship name and role on each access and returns its
            ' Value, which is Nothing when no related object is loaded or attached for that end.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of calculoscostesvisado)("BRISATRAModel.FK_desgloseusos_calculoscostesvisado", "calculoscostesvisado").Value
        End Get
        Set
            ' Assigning sets the reference's Value, which changes the relationship itself;
            ' assigning Nothing clears the link.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of calculoscostesvisado)("BRISATRAModel.FK_desgloseusos_calculoscostesvisado", "calculoscostesvisado").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the EntityReference wrapper itself, which offers members such as Load, IsLoaded and
    ''' EntityKey. Browsable false hides it from property grids.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.ComponentModel.Browsable(false)> _
    Public Property calculoscostesvisadoReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of calculoscostesvisado)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of calculoscostesvisado)("BRISATRAModel.FK_desgloseusos_calculoscostesvisado", "calculoscostesvisado")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of calculoscostesvisado))
            ' A Nothing wrapper is ignored rather than clearing anything, so this setter can only
            ' install a reference and never remove one. InitializeRelatedReference hands the
            ' supplied wrapper to the relationship manager for this relationship and role.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of calculoscostesvisado)("BRISATRAModel.FK_desgloseusos_calculoscostesvisado", "calculoscostesvisado", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same pattern as the calculation link, for FK_desgloseusos_preciosreferencia. Getter and
    ''' setter both pass the same relationship name and role strings, so changing one string without
    ''' the others breaks the lookup.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_desgloseusos_preciosreferencia", "preciosreferencia"), _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property preciosreferencia() As preciosreferencia
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_desgloseusos_preciosreferencia", "preciosreferencia").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_desgloseusos_preciosreferencia", "preciosreferencia").Value = value
        End Set
    End Property
    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.ComponentModel.Browsable(false)> _
    Public Property preciosreferenciaReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of preciosreferencia)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_desgloseusos_preciosreferencia", "preciosreferencia")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of preciosreferencia))
            ' Same guard as above: Nothing leaves the current reference in place.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_desgloseusos_preciosreferencia", "preciosreferencia", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Third navigation, to TiposDocumentos. Its relationship name must match
    ''' FK_desgloseusos_TiposDocumentos in the model exactly, or the relationship manager cannot
    ''' resolve it.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_desgloseusos_TiposDocumentos", "TiposDocumentos"), _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property TiposDocumentos() As TiposDocumentos
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_desgloseusos_TiposDocumentos", "TiposDocumentos").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_desgloseusos_TiposDocumentos", "TiposDocumentos").Value = value
        End Set
    End Property
    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.ComponentModel.Browsable(false)> _
    Public Property TiposDocumentosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of TiposDocumentos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_desgloseusos_TiposDocumentos", "TiposDocumentos")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of TiposDocumentos))
            ' As with the other wrappers, only a non-null value reaches
            ' InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of TiposDocumentos)("BRISATRAModel.FK_desgloseusos_TiposDocumentos", "TiposDocumentos", value)
            End If
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Shared cache behind ListadoGradosReforma. It is Nothing until the first read and afterwards
    ''' holds one list used by every caller in the process.
    ''' </summary>
    Private Shared Property _ListadoGradosReforma As List(Of tsl5.DescripcionValor)
    Public Shared ReadOnly Property ListadoGradosReforma As List(Of tsl5.DescripcionValor)
        Get
            ' Once the cache is filled it is returned directly, so rows added to or changed in the
            ' enumeration table afterwards are not seen while the process runs.
            If _ListadoGradosReforma Is Nothing Then
                ' Opens a new context only for this load and disposes it at End Using. The ToList
                ' inside the block makes the query run while that context is still open.
                Using bd = Utilidades.NuevaConexion(Utilidades.bdSOLDEREL, False)

                ' Selects enumeration rows whose group code equals "GRAR" and sorts them ascending
                ' by ValorNumerico1 in the query, so the cached list keeps that order. An empty
                ' group yields an empty list, which is cached like any other result rather than
                ' left as Nothing.
                Dim lE = (From x In bd.Enumeraciones Where x.GruposEnumeraciones.Grupo = "GRAR" Order By x.ValorNumerico1).ToList()
                ' This projection runs in memory over the rows already loaded. CInt rounds to the
                ' nearest whole number with ties going to the even one, so if ValorNumerico1 holds
                ' 2.5 the Valor is 2, and 3.5 gives 4.
                _ListadoGradosReforma = (From x In lE Select New tsl5.DescripcionValor With {.Descripcion = x.Descripcion, .Valor = CInt(x.ValorNumerico1)}).ToList()
                End Using
            End If
            ' Returns the shared list object itself, so a caller that adds or removes items
            ' changes what every later caller receives.
            Return _ListadoGradosReforma
        End Get
    End Property

    ''' <summary>
    ''' Separate cache for the complexity grades, filled by the same lazy pattern as the reform
    ''' grades.
    ''' </summary>
    Private Shared Property _ListadoGradosComplejidad As List(Of tsl5.DescripcionValor)
    Public Shared ReadOnly Property ListadoGradosComplejidad As List(Of tsl5.DescripcionValor)
        Get
            If _ListadoGradosComplejidad Is Nothing Then
                Using bd = Utilidades.NuevaConexion(Utilidades.bdSOLDEREL, False)

                ' Filters on group code "GRAC" only; since "GRACA" is a different string, the rows
                ' used by the annex list below are not included here.
                Dim lE = (From x In bd.Enumeraciones Where x.GruposEnumeraciones.Grupo = "GRAC" Order By x.ValorNumerico1).ToList()
                _ListadoGradosComplejidad = (From x In lE Select New tsl5.DescripcionValor With {.Descripcion = x.Descripcion, .Valor = CInt(x.ValorNumerico1)}).ToList()
                End Using
            End If
            ' Later reads return this same instance, even when the first load found no rows.
            Return _ListadoGradosComplejidad
        End Get
    End Property

    ''' <summary>
    ''' Third cache, filled from group "GRACA". The three lists load independently, so reading one
    ''' never fills the others.
    ''' </summary>
    Private Shared Property _ListadoGradosComplejidadAnexos As List(Of tsl5.DescripcionValor)
    Public Shared ReadOnly Property ListadoGradosComplejidadAnexos As List(Of tsl5.DescripcionValor)
        Get
            If _ListadoGradosComplejidadAnexos Is Nothing Then
                ' Each list opens its own context, so the first read of all three lists makes
                ' three separate database queries.
                Using bd = Utilidades.NuevaConexion(Utilidades.bdSOLDEREL, False)

                Dim lE = (From x In bd.Enumeraciones Where x.GruposEnumeraciones.Grupo = "GRACA" Order By x.ValorNumerico1).ToList()
                ' Same in-memory projection and CInt rounding as the other two lists, so equal
                ' ValorNumerico1 inputs give the same Valor in all three.
                _ListadoGradosComplejidadAnexos = (From x In lE Select New tsl5.DescripcionValor With {.Descripcion = x.Descripcion, .Valor = CInt(x.ValorNumerico1)}).ToList()
                End Using
            End If
            ' The annex list is cached and shared exactly like the others, with no refresh path in
            ' this class.
            Return _ListadoGradosComplejidadAnexos
        End Get
    End Property

End Class

#End Region

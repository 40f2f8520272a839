' Holds one punch record: the Hora and HoraLectura times, the idTarjeta, idPersona, idReloj and
' idIncidencia ids, idPicadaEnReloj, and a PicadaConError flag with its MensajeError. It is an
' Entity Framework entity of the BRISATRAModel model; every scalar write goes through
' ReportPropertyChanging, StructuralObject.SetValidValue and ReportPropertyChanged, in that order,
' so the change tracker sees the old value before the new one is stored. Four navigation
' properties reach IncidenciasControlHorario, Personas, Relojes and Tarjetas through the
' RelationshipManager, each paired with a Reference property over the same EntityReference.
' CreatePicadas sets only the key.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' The DataContract IsReference setting lets the four navigation objects be shared across many
''' punches in serialized output without duplicating them.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Picadas")>  _
<Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Picadas
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''  Crear un nuevo objeto Picadas.
    '''</summary>
    '''<param name="idPicada">Valor inicial de la propiedad idPicada.</param>
    Public Shared Function CreatePicadas(ByVal idPicada As Integer) As Picadas
        ' Every nullable property starts as Nothing; CreatePicadas(0) leaves the key at its
        ' default and raises no change notifications, because the key setter finds no change.
        Dim nuevaPicada As Picadas = New Picadas()
        nuevaPicada.idPicada = idPicada
        Return nuevaPicada
    End Function
    #End Region
    #Region "Propiedades primitivas"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPicada() As Integer
        Get
            Return Me._idPicada
        End Get
        Set
            ' Only the key setter compares before writing, so reassigning the current id raises no
            ' notifications.
            If (Me._idPicada <> value) Then
                Me.ReportPropertyChanging("idPicada")
                Me._idPicada = StructuralObject.SetValidValue(value, "idPicada")
                Me.ReportPropertyChanged("idPicada")
            End If
        End Set
    End Property
    Private _idPicada As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Hora() As Nullable(Of Date)
        Get
            Return Me._Hora
        End Get
        Set
            ' Non-key setters skip the comparison, so even an unchanged assignment reports a
            ' change for Hora.
            Me.ReportPropertyChanging("Hora")
            Me._Hora = StructuralObject.SetValidValue(value, "Hora")
            Me.ReportPropertyChanged("Hora")
        End Set
    End Property
    Private _Hora As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTarjeta() As Nullable(Of Integer)
        Get
            Return Me._idTarjeta
        End Get
        Set
            ' idTarjeta is a plain nullable value here; setting it does not load the Tarjetas
            ' object, which is reached only through the navigation property below.
            Me.ReportPropertyChanging("idTarjeta")
            Me._idTarjeta = StructuralObject.SetValidValue(value, "idTarjeta")
            Me.ReportPropertyChanged("idTarjeta")
        End Set
    End Property
    Private _idTarjeta As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idIncidencia() As Nullable(Of Integer)
        Get
            Return Me._idIncidencia
        End Get
        Set
            ' Holds the incidence id as a number; the IncidenciasControlHorario navigation
            ' property reads the related row through the relationship, not from this field.
            Me.ReportPropertyChanging("idIncidencia")
            Me._idIncidencia = StructuralObject.SetValidValue(value, "idIncidencia")
            Me.ReportPropertyChanged("idIncidencia")
        End Set
    End Property
    Private _idIncidencia As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HoraLectura() As Nullable(Of Date)
        Get
            Return Me._HoraLectura
        End Get
        Set
            ' HoraLectura is stored separately from Hora and the setters do not relate the two;
            ' both can be Nothing.
            Me.ReportPropertyChanging("HoraLectura")
            Me._HoraLectura = StructuralObject.SetValidValue(value, "HoraLectura")
            Me.ReportPropertyChanged("HoraLectura")
        End Set
    End Property
    Private _HoraLectura As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idPersona() As Nullable(Of Integer)
        Get
            Return Me._idPersona
        End Get
        Set
            Me.ReportPropertyChanging("idPersona")
            Me._idPersona = StructuralObject.SetValidValue(value, "idPersona")
            Me.ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idReloj() As Nullable(Of Integer)
        Get
            Return Me._idReloj
        End Get
        Set
            Me.ReportPropertyChanging("idReloj")
            Me._idReloj = StructuralObject.SetValidValue(value, "idReloj")
            Me.ReportPropertyChanged("idReloj")
        End Set
    End Property
    Private _idReloj As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idPicadaEnReloj() As Nullable(Of Integer)
        Get
            Return Me._idPicadaEnReloj
        End Get
        Set
            ' idPicadaEnReloj is kept as given; nothing here ties it to idReloj or checks it for
            ' uniqueness.
            Me.ReportPropertyChanging("idPicadaEnReloj")
            Me._idPicadaEnReloj = StructuralObject.SetValidValue(value, "idPicadaEnReloj")
            Me.ReportPropertyChanged("idPicadaEnReloj")
        End Set
    End Property
    Private _idPicadaEnReloj As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PicadaConError() As Nullable(Of Boolean)
        Get
            Return Me._PicadaConError
        End Get
        Set
            ' Nullable(Of Boolean) gives three states: True, False, or Nothing when no value has
            ' been stored.
            Me.ReportPropertyChanging("PicadaConError")
            Me._PicadaConError = StructuralObject.SetValidValue(value, "PicadaConError")
            Me.ReportPropertyChanged("PicadaConError")
        End Set
    End Property
    Private _PicadaConError As Nullable(Of Boolean)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property MensajeError() As String
        Get
            Return Me._MensajeError
        End Get
        Set
            Me.ReportPropertyChanging("MensajeError")
            ' The True argument tells SetValidValue that Nothing is allowed, matching
            ' IsNullable:=true in the attribute, so MensajeError may be Nothing whether or not
            ' PicadaConError is set.
            Me._MensajeError = StructuralObject.SetValidValue(value, true, "MensajeError")
            Me.ReportPropertyChanged("MensajeError")
        End Set
    End Property
    Private _MensajeError As String
    #End Region
    #Region "Propiedades de navegación"
    
    ''' <summary>
    ''' The association name FK_Picadas_IncidenciaControlHorario and the role name
    ''' IncidenciasControlHorario in this attribute are the same strings the getter and setter pass
    ''' to the RelationshipManager, there qualified with the model namespace.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Picadas_IncidenciaControlHorario", "IncidenciasControlHorario")>  _
    Public Property IncidenciasControlHorario() As IncidenciasControlHorario
        Get
            ' Value is Nothing when the incidence is not loaded or the punch has none. The
            ' association and role names must match BRISATRAModel exactly, or the lookup fails
            ' at run time.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of IncidenciasControlHorario)("BRISATRAModel.FK_Picadas_IncidenciaControlHorario", "IncidenciasControlHorario").Value
        End Get
        Set
            ' Assigning Nothing removes the relationship; assigning an entity makes it the single
            ' related IncidenciasControlHorario for this punch.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of IncidenciasControlHorario)("BRISATRAModel.FK_Picadas_IncidenciaControlHorario", "IncidenciasControlHorario").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property IncidenciasControlHorarioReference() As EntityReference(Of IncidenciasControlHorario)
        Get
            ' Returns the EntityReference itself so callers can call Load or check IsLoaded before
            ' reading Value.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of IncidenciasControlHorario)("BRISATRAModel.FK_Picadas_IncidenciaControlHorario", "IncidenciasControlHorario")
        End Get
        Set
            ' A Nothing assignment is ignored and leaves the current reference in place; otherwise
            ' InitializeRelatedReference installs the given EntityReference for this association.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of IncidenciasControlHorario)("BRISATRAModel.FK_Picadas_IncidenciaControlHorario", "IncidenciasControlHorario", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Picadas_Personas", "Personas")>  _
    Public Property Personas() As Personas
        Get
            ' Uses the FK_Picadas_Personas association, distinct from the one PersonasDepartamento
            ' uses for its own Personas property; Value is Nothing when the person is not loaded
            ' or unset.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Picadas_Personas", "Personas").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Picadas_Personas", "Personas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Picadas_Personas", "Personas")
        End Get
        Set
            ' Same Nothing guard as IncidenciasControlHorarioReference.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_Picadas_Personas", "Personas", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Picadas_Relojes", "Relojes")>  _
    Public Property Relojes() As Relojes
        Get
            ' Reads the Relojes entity over FK_Picadas_Relojes; Nothing when not loaded or unset.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Relojes)("BRISATRAModel.FK_Picadas_Relojes", "Relojes").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Relojes)("BRISATRAModel.FK_Picadas_Relojes", "Relojes").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property RelojesReference() As EntityReference(Of Relojes)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Relojes)("BRISATRAModel.FK_Picadas_Relojes", "Relojes")
        End Get
        Set
            ' Same Nothing guard as the other Reference setters.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Relojes)("BRISATRAModel.FK_Picadas_Relojes", "Relojes", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Picadas_Tarjetas", "Tarjetas")>  _
    Public Property Tarjetas() As Tarjetas
        Get
            ' Reads the Tarjetas entity over FK_Picadas_Tarjetas; Nothing when not loaded or
            ' unset.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Tarjetas)("BRISATRAModel.FK_Picadas_Tarjetas", "Tarjetas").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Tarjetas)("BRISATRAModel.FK_Picadas_Tarjetas", "Tarjetas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property TarjetasReference() As EntityReference(Of Tarjetas)
        Get
            ' BrowsableAttribute(false) on this and the other Reference properties keeps the raw
            ' EntityReference out of designer property grids.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Tarjetas)("BRISATRAModel.FK_Picadas_Tarjetas", "Tarjetas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Tarjetas)("BRISATRAModel.FK_Picadas_Tarjetas", "Tarjetas", value)
            End If
        End Set
    End Property
    #End Region
End Class

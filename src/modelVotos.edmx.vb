' Three Entity Framework entity classes are mapped to the BRISATRAModel conceptual model, and each
' derives from EntityObject so an ObjectContext can track changes to it. Every scalar setter wraps
' its assignment between ReportPropertyChanging and ReportPropertyChanged and passes the value
' through StructuralObject.SetValidValue, whose nullable flag matches the IsNullable setting in
' the property's EdmScalarPropertyAttribute. Key setters notify only when the value really
' differs, while the other setters notify on every assignment. The Create factory methods fill
' every non-nullable scalar, and the elecciones class also exposes two related collections that
' the relationship manager serves.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="elecciones")>
<System.Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class elecciones
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Create a new elecciones object.
    '''</summary>
    '''<param name="idEleccion">Initial value of the idEleccion property.</param>
    '''<param name="descripcion">Initial value of the Descripcion property.</param>
    '''<param name="fechaEleccion">Initial value of the FechaEleccion property.</param>
    '''<param name="fechaFinalizacionSolicitudVotoPorCorreo">Initial value of the FechaFinalizacionSolicitudVotoPorCorreo property.</param>
    '''<param name="nIFAutenticidadCOAS">Initial value of the NIFAutenticidadCOAS property.</param>
    '''<param name="sHA256FicheroPlantilla">Initial value of the SHA256FicheroPlantilla property.</param>
    '''<param name="nombreCampoNumeroColegiado">Initial value of the NombreCampoNumeroColegiado property.</param>
    '''<param name="nombreCampoNombreColegiado">Initial value of the NombreCampoNombreColegiado property.</param>
    '''<param name="nombreCampoEnvioPresencial">Initial value of the NombreCampoEnvioPresencial property.</param>
    '''<param name="valorCampoEnvioPresencial">Initial value of the ValorCampoEnvioPresencial property.</param>
    '''<param name="fechaFinPruebas">Initial value of the FechaFinPruebas property.</param>
    '''<param name="correoCopiaOculta">Initial value of the CorreoCopiaOculta property.</param>
    Public Shared Function Createelecciones(ByVal idEleccion As Global.System.Int32, ByVal descripcion As Global.System.[String], ByVal fechaEleccion As Global.System.DateTime, ByVal fechaFinalizacionSolicitudVotoPorCorreo As Global.System.DateTime, ByVal nIFAutenticidadCOAS As Global.System.[String], ByVal sHA256FicheroPlantilla As Global.System.[String], ByVal nombreCampoNumeroColegiado As Global.System.[String], ByVal nombreCampoNombreColegiado As Global.System.[String], ByVal nombreCampoEnvioPresencial As Global.System.[String], ByVal valorCampoEnvioPresencial As Global.System.[String], ByVal fechaFinPruebas As Global.System.DateTime, ByVal correoCopiaOculta As Global.System.[String]) As elecciones
        ' Assigns through the public setters rather than the backing fields, so each string
        ' argument gets the same Nothing check as any later assignment; passing Nothing as
        ' descripcion raises an exception at the Descripcion assignment and no instance is
        ' returned.
        Dim elecciones As New elecciones()
        elecciones.idEleccion = idEleccion
        elecciones.Descripcion = descripcion
        elecciones.FechaEleccion = fechaEleccion
        elecciones.FechaFinalizacionSolicitudVotoPorCorreo = fechaFinalizacionSolicitudVotoPorCorreo
        elecciones.NIFAutenticidadCOAS = nIFAutenticidadCOAS
        elecciones.SHA256FicheroPlantilla = sHA256FicheroPlantilla
        elecciones.NombreCampoNumeroColegiado = nombreCampoNumeroColegiado
        elecciones.NombreCampoNombreColegiado = nombreCampoNombreColegiado
        elecciones.NombreCampoEnvioPresencial = nombreCampoEnvioPresencial
        elecciones.ValorCampoEnvioPresencial = valorCampoEnvioPresencial
        elecciones.FechaFinPruebas = fechaFinPruebas
        elecciones.CorreoCopiaOculta = correoCopiaOculta
        ' FechaFinSolicitudesVotoEnvioADomicilio is not a parameter because it is nullable, so it
        ' is still Nothing here, and neither related collection is touched by the factory.
        Return elecciones
    End Function

#End Region

#Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEleccion() As Global.System.Int32
        Get
            Return Me._idEleccion
        End Get
        Set
            ' The equality guard means reassigning the same key sends no notifications: with
            ' _idEleccion at 5, setting 5 does nothing, while setting 7 raises Changing, stores 7
            ' and raises Changed.
            If (Me._idEleccion <> value) Then
                Me.ReportPropertyChanging("idEleccion")
                ' The Int32 overload of SetValidValue has no null case to reject, since a value
                ' type can never be Nothing.
                Me._idEleccion = StructuralObject.SetValidValue(value, "idEleccion")
                Me.ReportPropertyChanged("idEleccion")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0, so an instance built with New instead of Createelecciones carries key 0 until
    ''' the property is set.
    ''' </summary>
    Private _idEleccion As Global.System.Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Descripcion() As Global.System.[String]
        Get
            Return Me._Descripcion
        End Get
        Set
            ' Unlike the key setter, there is no equality guard here, so assigning an equal string
            ' still raises both notifications and the tracking context may record the property as
            ' modified.
            Me.ReportPropertyChanging("Descripcion")
            ' The False argument makes SetValidValue reject Nothing with an exception, which
            ' enforces the IsNullable:=False mapping before the field changes; an empty string is
            ' not Nothing and is accepted.
            Me._Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    ''' <summary>
    ''' A fresh New instance holds Nothing here despite the non-nullable mapping, because the check
    ''' runs only inside the setter; Createelecciones is what guarantees a value.
    ''' </summary>
    Private _Descripcion As Global.System.[String]

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaEleccion() As Global.System.DateTime
        Get
            Return Me._FechaEleccion
        End Get
        Set
            ' DateTime setters take the value-type overload, so any DateTime, including
            ' DateTime.MinValue, is stored unchanged apart from the notifications.
            Me.ReportPropertyChanging("FechaEleccion")
            Me._FechaEleccion = StructuralObject.SetValidValue(value, "FechaEleccion")
            Me.ReportPropertyChanged("FechaEleccion")
        End Set
    End Property
    ''' <summary>
    ''' Defaults to DateTime.MinValue when the object is created with New and this property is never
    ''' assigned.
    ''' </summary>
    Private _FechaEleccion As Global.System.DateTime

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaFinalizacionSolicitudVotoPorCorreo() As Global.System.DateTime
        Get
            Return Me._FechaFinalizacionSolicitudVotoPorCorreo
        End Get
        Set
            Me.ReportPropertyChanging("FechaFinalizacionSolicitudVotoPorCorreo")
            ' No ordering against FechaEleccion is checked; a closing date after the election date
            ' is stored just the same.
            Me._FechaFinalizacionSolicitudVotoPorCorreo = StructuralObject.SetValidValue(value, "FechaFinalizacionSolicitudVotoPorCorreo")
            Me.ReportPropertyChanged("FechaFinalizacionSolicitudVotoPorCorreo")
        End Set
    End Property
    Private _FechaFinalizacionSolicitudVotoPorCorreo As Global.System.DateTime

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NIFAutenticidadCOAS() As Global.System.[String]
        Get
            Return Me._NIFAutenticidadCOAS
        End Get
        Set
            Me.ReportPropertyChanging("NIFAutenticidadCOAS")
            ' Follows the same non-nullable string pattern as Descripcion: Nothing throws, and any
            ' other string, whatever its format, is stored.
            Me._NIFAutenticidadCOAS = StructuralObject.SetValidValue(value, False, "NIFAutenticidadCOAS")
            Me.ReportPropertyChanged("NIFAutenticidadCOAS")
        End Set
    End Property
    Private _NIFAutenticidadCOAS As Global.System.[String]

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SHA256FicheroPlantilla() As Global.System.[String]
        Get
            Return Me._SHA256FicheroPlantilla
        End Get
        Set
            Me.ReportPropertyChanging("SHA256FicheroPlantilla")
            ' Only the Nothing check applies; neither length nor character content of the stored
            ' text is verified here.
            Me._SHA256FicheroPlantilla = StructuralObject.SetValidValue(value, False, "SHA256FicheroPlantilla")
            Me.ReportPropertyChanged("SHA256FicheroPlantilla")
        End Set
    End Property
    Private _SHA256FicheroPlantilla As Global.System.[String]

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NombreCampoNumeroColegiado() As Global.System.[String]
        Get
            Return Me._NombreCampoNumeroColegiado
        End Get
        Set
            Me.ReportPropertyChanging("NombreCampoNumeroColegiado")
            ' The field-name properties are validated one at a time, and nothing requires their
            ' values to differ from one another.
            Me._NombreCampoNumeroColegiado = StructuralObject.SetValidValue(value, False, "NombreCampoNumeroColegiado")
            Me.ReportPropertyChanged("NombreCampoNumeroColegiado")
        End Set
    End Property
    Private _NombreCampoNumeroColegiado As Global.System.[String]

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NombreCampoNombreColegiado() As Global.System.[String]
        Get
            Return Me._NombreCampoNombreColegiado
        End Get
        Set
            Me.ReportPropertyChanging("NombreCampoNombreColegiado")
            Me._NombreCampoNombreColegiado = StructuralObject.SetValidValue(value, False, "NombreCampoNombreColegiado")
            Me.ReportPropertyChanged("NombreCampoNombreColegiado")
        End Set
    End Property
    Private _NombreCampoNombreColegiado As Global.System.[String]

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NombreCampoEnvioPresencial() As Global.System.[String]
        Get
            Return Me._NombreCampoEnvioPresencial
        End Get
        Set
            Me.ReportPropertyChanging("NombreCampoEnvioPresencial")
            ' No check ties this value to ValorCampoEnvioPresencial; each of the pair is validated
            ' only against Nothing, so they can be set in either order.
            Me._NombreCampoEnvioPresencial = StructuralObject.SetValidValue(value, False, "NombreCampoEnvioPresencial")
            Me.ReportPropertyChanged("NombreCampoEnvioPresencial")
        End Set
    End Property
    Private _NombreCampoEnvioPresencial As Global.System.[String]

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ValorCampoEnvioPresencial() As Global.System.[String]
        Get
            Return Me._ValorCampoEnvioPresencial
        End Get
        Set
            Me.ReportPropertyChanging("ValorCampoEnvioPresencial")
            ' Pairs with NombreCampoEnvioPresencial by name only; the setter does not read or
            ' compare the other property.
            Me._ValorCampoEnvioPresencial = StructuralObject.SetValidValue(value, False, "ValorCampoEnvioPresencial")
            Me.ReportPropertyChanged("ValorCampoEnvioPresencial")
        End Set
    End Property
    Private _ValorCampoEnvioPresencial As Global.System.[String]

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaFinPruebas() As Global.System.DateTime
        Get
            Return Me._FechaFinPruebas
        End Get
        Set
            Me.ReportPropertyChanging("FechaFinPruebas")
            ' Any DateTime is accepted, with no ordering enforced against FechaEleccion or the
            ' other dates of the election.
            Me._FechaFinPruebas = StructuralObject.SetValidValue(value, "FechaFinPruebas")
            Me.ReportPropertyChanged("FechaFinPruebas")
        End Set
    End Property
    Private _FechaFinPruebas As Global.System.DateTime

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CorreoCopiaOculta() As Global.System.[String]
        Get
            Return Me._CorreoCopiaOculta
        End Get
        Set
            Me.ReportPropertyChanging("CorreoCopiaOculta")
            ' Only Nothing is rejected, so an empty string or text that is not an address passes
            ' this setter.
            Me._CorreoCopiaOculta = StructuralObject.SetValidValue(value, False, "CorreoCopiaOculta")
            Me.ReportPropertyChanged("CorreoCopiaOculta")
        End Set
    End Property
    Private _CorreoCopiaOculta As Global.System.[String]

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFinSolicitudesVotoEnvioADomicilio() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaFinSolicitudesVotoEnvioADomicilio
        End Get
        Set
            Me.ReportPropertyChanging("FechaFinSolicitudesVotoEnvioADomicilio")
            ' The Nullable(Of DateTime) overload accepts Nothing, matching IsNullable:=True, so
            ' the date can be cleared by assigning Nothing.
            Me._FechaFinSolicitudesVotoEnvioADomicilio = StructuralObject.SetValidValue(value, "FechaFinSolicitudesVotoEnvioADomicilio")
            Me.ReportPropertyChanged("FechaFinSolicitudesVotoEnvioADomicilio")
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing, so readers must check HasValue before using Value or an
    ''' InvalidOperationException follows.
    ''' </summary>
    Private _FechaFinSolicitudesVotoEnvioADomicilio As Global.System.Nullable(Of Global.System.DateTime)

#End Region

#Region "Navigation Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_participanteselecciones_elecciones", "participanteselecciones")>
    Public Property participanteselecciones() As EntityCollection(Of participanteselecciones)
        Get
            ' The collection lives in the relationship manager, not in a field; the relationship
            ' name and role must match the EdmRelationshipNavigationPropertyAttribute above, or
            ' the lookup fails at run time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of participanteselecciones)("BRISATRAModel.FK_participanteselecciones_elecciones", "participanteselecciones")
        End Get
        Set
            ' Assigning Nothing is ignored, so the getter keeps returning the collection the
            ' relationship manager already holds.
            If (value IsNot Nothing) Then
                ' Hands a supplied collection to the relationship manager for this relationship
                ' role, as when a deserialized graph restores it; XmlIgnore and SoapIgnore leave
                ' it out of XML and SOAP output, while DataMember keeps it for data contract
                ' serialization.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of participanteselecciones)("BRISATRAModel.FK_participanteselecciones_elecciones", "participanteselecciones", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_solicitudesvotosporcorreo_elecciones", "solicitudesvotosporcorreo")>
    Public Property solicitudesvotosporcorreo() As EntityCollection(Of solicitudesvotosporcorreo)
        Get
            ' Resolved the same way as participanteselecciones, through the relationship name in
            ' the navigation attribute, so renaming either string alone breaks the lookup.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_solicitudesvotosporcorreo_elecciones", "solicitudesvotosporcorreo")
        End Get
        Set
            ' Nothing is skipped here as well, leaving the existing managed collection in place.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of solicitudesvotosporcorreo)("BRISATRAModel.FK_solicitudesvotosporcorreo_elecciones", "solicitudesvotosporcorreo", value)
            End If
        End Set
    End Property

#End Region

End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Emplazamientos")>
<System.Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class Emplazamientos
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Create a new Emplazamientos object.
    '''</summary>
    '''<param name="nLI">Initial value of the NLI property.</param>
    Public Shared Function CreateEmplazamientos(ByVal nLI As Global.System.Int32) As Emplazamientos
        Dim emplazamientos As New Emplazamientos()
        ' NLI is the only non-nullable column, so Numero_Proyecto, Tipo_Domicilio and Domicilio
        ' are still Nothing on the returned object.
        emplazamientos.NLI = nLI
        Return emplazamientos
    End Function

#End Region

#Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NLI() As Global.System.Int32
        Get
            Return Me._NLI
        End Get
        Set
            ' Same key guard as in elecciones: assigning the current NLI raises no notification.
            If (Me._NLI <> value) Then
                Me.ReportPropertyChanging("NLI")
                Me._NLI = StructuralObject.SetValidValue(value, "NLI")
                Me.ReportPropertyChanged("NLI")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0 for an instance created with New rather than CreateEmplazamientos.
    ''' </summary>
    Private _NLI As Global.System.Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Numero_Proyecto() As Global.System.[String]
        Get
            Return Me._Numero_Proyecto
        End Get
        Set
            Me.ReportPropertyChanging("Numero_Proyecto")
            ' The True argument lets SetValidValue accept Nothing, matching IsNullable:=True, so
            ' this column can be cleared.
            Me._Numero_Proyecto = StructuralObject.SetValidValue(value, True, "Numero_Proyecto")
            Me.ReportPropertyChanged("Numero_Proyecto")
        End Set
    End Property
    Private _Numero_Proyecto As Global.System.[String]

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tipo_Domicilio() As Global.System.[String]
        Get
            Return Me._Tipo_Domicilio
        End Get
        Set
            Me.ReportPropertyChanging("Tipo_Domicilio")
            ' Nullable like Numero_Proyecto; any string or Nothing is stored after the
            ' notifications.
            Me._Tipo_Domicilio = StructuralObject.SetValidValue(value, True, "Tipo_Domicilio")
            Me.ReportPropertyChanged("Tipo_Domicilio")
        End Set
    End Property
    Private _Tipo_Domicilio As Global.System.[String]

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Domicilio() As Global.System.[String]
        Get
            Return Me._Domicilio
        End Get
        Set
            Me.ReportPropertyChanging("Domicilio")
            ' Also nullable, and like the other setters of this class it notifies even when the
            ' new value equals the old one.
            Me._Domicilio = StructuralObject.SetValidValue(value, True, "Domicilio")
            Me.ReportPropertyChanged("Domicilio")
        End Set
    End Property
    Private _Domicilio As Global.System.[String]

#End Region

End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Empresas")>
<System.Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class Empresas
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Create a new Empresas object.
    '''</summary>
    '''<param name="idEmpresa">Initial value of the idEmpresa property.</param>
    '''<param name="nombre">Initial value of the Nombre property.</param>
    Public Shared Function CreateEmpresas(ByVal idEmpresa As Global.System.Int32, ByVal nombre As Global.System.[String]) As Empresas
        Dim empresas As New Empresas()
        empresas.idEmpresa = idEmpresa
        ' Nombre is the only non-nullable string of Empresas, so passing Nothing here throws from
        ' the setter and no instance is returned.
        empresas.Nombre = nombre
        Return empresas
    End Function

#End Region

#Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEmpresa() As Global.System.Int32
        Get
            Return Me._idEmpresa
        End Get
        Set
            ' Assigning the current idEmpresa leaves the entity untouched; only a different value
            ' raises the two notifications.
            If (Me._idEmpresa <> value) Then
                Me.ReportPropertyChanging("idEmpresa")
                Me._idEmpresa = StructuralObject.SetValidValue(value, "idEmpresa")
                Me.ReportPropertyChanged("idEmpresa")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0 until set, like the other key fields in this model.
    ''' </summary>
    Private _idEmpresa As Global.System.Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Nombre() As Global.System.[String]
        Get
            Return Me._Nombre
        End Get
        Set
            Me.ReportPropertyChanging("Nombre")
            ' Rejects Nothing because of the False argument; any other string, including an empty
            ' one, is kept.
            Me._Nombre = StructuralObject.SetValidValue(value, False, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As Global.System.[String]

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIF() As Global.System.[String]
        Get
            Return Me._CIF
        End Get
        Set
            Me.ReportPropertyChanging("CIF")
            ' Nullable, so Nothing is accepted and the factory leaves it unset; no format check is
            ' made on the value.
            Me._CIF = StructuralObject.SetValidValue(value, True, "CIF")
            Me.ReportPropertyChanged("CIF")
        End Set
    End Property
    Private _CIF As Global.System.[String]

#End Region

End Class

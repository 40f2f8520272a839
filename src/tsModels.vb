' Three entity classes for an Entity Framework object context: an access log record, an
' application log record and a menu entry. Each class keeps its columns in private fields behind
' properties that notify the change tracker. Every non-key setter reports the change before and
' after storing the value, while the key setters report only when the value differs. The access
' log class also writes its own rows through GeneraLog and turns stored ids into display text,
' using lookup tables held in shared fields that are filled on first use and reused by every
' instance. The menu class reaches its related group and permission through the relationship
' manager rather than through fields.
Imports System.Xml.Serialization
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports tsl5
Imports tsl5.Extensiones
Imports System.Collections.Generic


''' <summary>
''' One access event. IsReference:=True makes data contract serialization keep object identity, so a
''' graph that points back to the same entity is written once instead of looping.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="logsaccesos"), Serializable(), DataContractAttribute(IsReference:=True)>
Public Class logsaccesos
    Inherits EntityObject

    ''' <summary>
    ''' Values are stored as plain Int32 in TipoAcceso, so the numbers must stay stable once rows
    ''' exist. The names matter too: DescripcionTipo prints them, and NombreUsuario picks its lookup
    ''' list by searching them for text.
    ''' </summary>
    Public Enum TipoAccesoEnum
        ''' <summary>
        ''' The trailing underscore becomes a trailing space in DescripcionTipo ("WEBCOAS COLEGIADOS
        ''' "). Being 0, this is also the value a new instance carries until TipoAcceso is set, and
        ''' because the name contains COLEGIADOS such a row is looked up in the member list.
        ''' </summary>
        WEBCOAS_COLEGIADOS_ = 0
        GESTIONCOAS = 1
        GESTIONCOAS_CM = 2
        WEBCOAS_COLEGIADOS = 10
        WEBCOAS_OTROS = 11
        WEBCOAS_COLEGIADOS_CM = 12
        WEBCOAS_OTROS_CM = 13
        WEBCOAS_COLEGIADOS_CERT = 15
        WEBCOAS_OTROS_CERT = 16
        WEBCOAS_USUARIOS_COLEGIADO = 17
        WEBCOAS_USUARIOS_PM = 18
        URBANCOAS_COLEGIADOS = 20
        URBANCOAS_OTROS = 21
        URBANCOAS_COLEGIADOS_CM = 22
        URBANCOAS_OTROS_CM = 23
        URBANCOAS_COLEGIADOS_CERT = 25
        URBANCOAS_OTROS_CERT = 26
        URBANISMOABIERTO = 30
        URBANISMOABIERTO_CM = 31
        CLIENTECOAS = 40
        CLIENTECOAS_CM = 41
        SOLDEREL_COLEGIADO = 42
        SOLDEREL_USUARIOS_PM = 43
        EXTERNOS_1 = 50
        EXTERNOS_1_CM = 51
    End Enum


    #Region "Factory Method"
    
    ''' <summary>
    ''' Create un nuevo objeto logsaccesos
    ''' </summary>
    ''' <param name="idLog">Valor inicial de la propiedad idLog</param>
    ''' <param name="horaUtc">Valor inicial de la propiedad HoraUtc</param>
    ''' <param name="tipoAcceso">Valor inicial de la propiedad TipoAcceso</param>
    ''' <param name="usuario">Valor inicial de la propiedad Usuario</param>
    ''' <param name="errorAutenticacion">Valor inicial de la propiedad ErrorAutenticacion</param>
    Public Shared Function Createlogsaccesos(ByVal idLog As Int32, ByVal horaUtc As Date, ByVal tipoAcceso As Int32, ByVal usuario As String, ByVal errorAutenticacion As Boolean) As logsaccesos
        ' Only the non-nullable columns are set here; idUsuario and IP stay Nothing until
        ' assigned.
        Dim logsaccesos As New logsaccesos()
        logsaccesos.idLog = idLog
        logsaccesos.HoraUtc = horaUtc
        logsaccesos.TipoAcceso = tipoAcceso
        logsaccesos.Usuario = usuario
        logsaccesos.ErrorAutenticacion = errorAutenticacion
        Return logsaccesos
    End Function

    #End Region
    #Region "Propiedades Simples"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()> _
    Public Property idLog() As Int32
        Get
            Return Me._idLog
        End Get
        Set
            ' The key setter reports only on a real change, so writing the same key back to a
            ' tracked entity raises no change events. The other setters report even when the value
            ' is equal.
            If (Me._idLog <> value) Then
                Me.ReportPropertyChanging("idLog")
                Me._idLog = StructuralObject.SetValidValue(value, "idLog")
                Me.ReportPropertyChanged("idLog")
            End If
        End Set
    End Property
    Private _idLog As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property HoraUtc() As Date
        Get
            Return Me._HoraUtc
        End Get
        Set
            Me.ReportPropertyChanging("HoraUtc")
            ' SetValidValue returns a Date unchanged and does not adjust its Kind, so callers must
            ' supply UTC themselves, as GeneraLog does with Date.UtcNow.
            Me._HoraUtc = StructuralObject.SetValidValue(value, "HoraUtc")
            Me.ReportPropertyChanged("HoraUtc")
        End Set
    End Property
    Private _HoraUtc As Date
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property TipoAcceso() As Int32
        Get
            Return Me._TipoAcceso
        End Get
        Set
            Me.ReportPropertyChanging("TipoAcceso")
            Me._TipoAcceso = StructuralObject.SetValidValue(value, "TipoAcceso")
            Me.ReportPropertyChanged("TipoAcceso")
        End Set
    End Property
    Private _TipoAcceso As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property Usuario() As String
        Get
            Return Me._Usuario
        End Get
        Set
            Me.ReportPropertyChanging("Usuario")
            ' The false argument marks the column non-nullable, so assigning Nothing throws a
            ' ConstraintException before the field changes.
            Me._Usuario = StructuralObject.SetValidValue(value, false, "Usuario")
            Me.ReportPropertyChanged("Usuario")
        End Set
    End Property
    Private _Usuario As String
    
    ''' <summary>
    ''' NombreUsuario looks this id up in either the member list or the user list, depending on the
    ''' text of TipoAcceso.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idUsuario() As Nullable(Of Int32)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property ErrorAutenticacion() As Boolean
        Get
            Return Me._ErrorAutenticacion
        End Get
        Set
            Me.ReportPropertyChanging("ErrorAutenticacion")
            Me._ErrorAutenticacion = StructuralObject.SetValidValue(value, "ErrorAutenticacion")
            Me.ReportPropertyChanged("ErrorAutenticacion")
        End Set
    End Property
    Private _ErrorAutenticacion As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property IP() As String
        Get
            Return Me._IP
        End Get
        Set
            Me.ReportPropertyChanging("IP")
            ' Passing true lets IP be Nothing, which matches IsNullable:=true on the attribute.
            Me._IP = StructuralObject.SetValidValue(value, true, "IP")
            Me.ReportPropertyChanged("IP")
        End Set
    End Property
    Private _IP As String

    #End Region

    Public ReadOnly Property DescripcionTipo As String
        Get
            ' Casts the stored number back to the enum and swaps underscores for spaces; for
            ' example, TipoAcceso 12 gives "WEBCOAS COLEGIADOS CM". A number with no enum member,
            ' such as 14, prints as "14", contains none of the keywords and so falls to the user
            ' list.
            Return DirectCast(Me.TipoAcceso,TipoAccesoEnum).ToString.Replace("_", " ")
        End Get
    End Property

    ''' <summary>
    ''' ListaColegiados and ListaUsuarios are shared by all instances and filled once per process.
    ''' The shown code never reloads them, so a member or user added after the first lookup resolves
    ''' to an empty name until the process restarts.
    ''' </summary>
    Private Shared ListaColegiados As List(Of DescripcionValor)
    Private Shared ListaUsuariospap As List(Of DescripcionValor)
    Private Shared ListaUsuarios As List(Of DescripcionValor)
    ''' <summary>
    ''' The name is resolved from in-process caches: a member list when the access type name
    ''' contains COLEGIADOS, CLIENTECOAS or SOLDEREL, a user list otherwise. Renaming an enum member therefore
    ''' changes which list is searched. Any exception, including a failed database load, yields an
    ''' empty string.
    ''' </summary>
    Public ReadOnly Property NombreUsuario As String
        Get
            Try

                ' Without an id there is nothing to look up, so the result is empty and no
                ' database call is made.
                If Me.idUsuario.HasValue Then

                    ' This test works on DescripcionTipo, not on the numeric value. CLIENTECOAS,
                    ' CLIENTECOAS_CM and the SOLDEREL_ client log-ins (which store the member's id)
                    ' take this branch even though their names lack COLEGIADOS.
                    If Me.DescripcionTipo.Contains("COLEGIADOS") OrElse Me.DescripcionTipo.Contains("CLIENTECOAS") OrElse Me.DescripcionTipo.Contains("SOLDEREL") Then
                        ' The first call that reaches this branch loads the whole member table
                        ' through a short-lived context; later calls only search the in-memory
                        ' list.
                        If ListaColegiados Is Nothing Then
                            Using ctx = Utilidades.NuevoContextoBRISATRA(False, Nothing, Nothing)
                                ' The projection becomes a list before the Using block ends, so
                                ' the list stays usable after the context is disposed. A member
                                ' with Apellidos "Ruiz" and Nombre "Ana" is shown as "Ruiz, Ana".
                                ListaColegiados = ctx.Colegiados.Select(Function(x) New DescripcionValor With {.Descripcion = x.Apellidos & ", " & x.Nombre, .Valor = x.idColegiado}).ToList
                            End Using
                        End If
                        ' Linear search over the cached list; an id with no match gives an empty
                        ' string rather than Nothing.
                        Dim re = ListaColegiados.FirstOrDefault(Function(x) x.Valor = Me.idUsuario)
                        If re IsNot Nothing Then Return re.Descripcion
                        Return ""
                    Else
                        ' The user list is loaded the same way, on the first lookup whose type
                        ' text matches none of the three keywords.
                        If ListaUsuarios Is Nothing Then
                            Using ctx = Utilidades.NuevoContextoBRISATRA(False, Nothing, Nothing)
                                ' Users are shown by Nombre alone, with no surname part.
                                ListaUsuarios = ctx.usuarios.Select(Function(x) New DescripcionValor With {.Descripcion = x.Nombre, .Valor = x.idUsuario}).ToList
                            End Using
                        End If
                        Dim re2 = ListaUsuarios.FirstOrDefault(Function(x) x.Valor = Me.idUsuario)
                        If re2 IsNot Nothing Then Return re2.Descripcion
                        Return ""
                    End If


                Else
                    Return ""
                End If
            Catch ex As Exception
                ' If the database load fails, the cache field stays Nothing, so the next call
                ' tries the load again instead of keeping an empty list.
                Return ""
            End Try
        End Get
    End Property


    ''' <summary>
    ''' Graba un registro de accesos en la base de datos logs
    ''' </summary>
    ''' <param name="Tipo"></param>
    ''' <param name="Usuario"></param>
    ''' <param name="ErrorAutenticacion"></param>
    ''' <param name="bd"></param>
    Public Shared Sub GeneraLog(Tipo As logsaccesos.TipoAccesoEnum, Usuario As String, idUsuario As Integer?, ErrorAutenticacion As Boolean, ip As String, Optional bd As BRISATRAEntities = Nothing)
        ' Records whether this call owns the context. Only a context created here is disposed in
        ' Finally; one passed in stays open for the caller.
        Dim propio As Boolean = bd Is Nothing
        Try

            If bd Is Nothing Then bd = Utilidades.NuevoContextoBRISATRA(False, Nothing, Nothing)


            Dim log As New logsaccesos
            With log
                ' The time comes from this machine's clock in UTC, not from the caller.
                .HoraUtc = date.UtcNow
                ' The enum widens to its Int32 value; for example, TipoAccesoEnum.CLIENTECOAS_CM
                ' is stored as 41.
                .TipoAcceso = Tipo
                .Usuario = Usuario.Acortar(50)
                .idUsuario = idUsuario
                .ErrorAutenticacion = ErrorAutenticacion
                ' ip may be Nothing because the IP column accepts it.
                .IP = ip
            End With

            ' idLog is not assigned here and stays at 0 when the object is added.
            bd.logsaccesos.AddObject(log)

            ' With a caller-supplied context this commits every pending change in that context,
            ' not only the new log row.
            bd.SaveChanges()

        Catch ex As Exception
        Finally
            ' Any failure in creating the context, adding the row or saving is swallowed by the
            ' empty Catch, so logging never breaks the calling operation and gives no sign that it
            ' failed. The Nothing check covers the case where creating the context threw.
            If propio AndAlso bd IsNot Nothing Then bd.Dispose()
        End Try
    End Sub

End Class

''' <summary>
''' One application log row: a plain set of integer columns with no helpers beyond the factory.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="logsaplicaciones")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class logsaplicaciones
    Inherits EntityObject
    #Region "Factory Method"
    
    ''' <summary>
    ''' Create un nuevo objeto logsaplicaciones
    ''' </summary>
    ''' <param name="idLog">Valor inicial de la propiedad idLog</param>
    ''' <param name="aplicacion">Valor inicial de la propiedad Aplicacion</param>
    ''' <param name="idAcceso">Valor inicial de la propiedad idAcceso</param>
    ''' <param name="idAplicacion">Valor inicial de la propiedad idAplicacion</param>
    ''' <param name="estado">Valor inicial de la propiedad Estado</param>
    Public Shared Function Createlogsaplicaciones(ByVal idLog As Int32, ByVal aplicacion As Int32, ByVal idAcceso As Int32, ByVal idAplicacion As Int32, ByVal estado As Int32) As logsaplicaciones
        ' All five columns are non-nullable, so the factory takes a value for every one of them.
        Dim logsaplicaciones As New logsaplicaciones()
        logsaplicaciones.idLog = idLog
        logsaplicaciones.Aplicacion = aplicacion
        logsaplicaciones.idAcceso = idAcceso
        logsaplicaciones.idAplicacion = idAplicacion
        logsaplicaciones.Estado = estado
        Return logsaplicaciones
    End Function
    ''' <summary>
    ''' Values start at 1, so no member matches 0, the value an Int32 field holds by default.
    ''' </summary>
    Public Enum AplicacionesEnum
        TRAMITES = 1
        REGISTROENTRADA = 2
        REGISTROSALIDA = 3
    End Enum
    #End Region
    #Region "Propiedades Simples"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()> _
    Public Property idLog() As Int32
        Get
            Return Me._idLog
        End Get
        Set
            ' As in logsaccesos, the key reports a change only when the value differs.
            If (Me._idLog <> value) Then
                Me.ReportPropertyChanging("idLog")
                Me._idLog = StructuralObject.SetValidValue(value, "idLog")
                Me.ReportPropertyChanged("idLog")
            End If
        End Set
    End Property
    Private _idLog As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property Aplicacion() As Int32
        Get
            Return Me._Aplicacion
        End Get
        Set
            Me.ReportPropertyChanging("Aplicacion")
            Me._Aplicacion = StructuralObject.SetValidValue(value, "Aplicacion")
            Me.ReportPropertyChanged("Aplicacion")
        End Set
    End Property
    Private _Aplicacion As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property idAcceso() As Int32
        Get
            Return Me._idAcceso
        End Get
        Set
            Me.ReportPropertyChanging("idAcceso")
            Me._idAcceso = StructuralObject.SetValidValue(value, "idAcceso")
            Me.ReportPropertyChanged("idAcceso")
        End Set
    End Property
    Private _idAcceso As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property idAplicacion() As Int32
        Get
            Return Me._idAplicacion
        End Get
        Set
            Me.ReportPropertyChanging("idAplicacion")
            Me._idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            Me.ReportPropertyChanged("idAplicacion")
        End Set
    End Property
    Private _idAplicacion As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property Estado() As Int32
        Get
            Return Me._Estado
        End Get
        Set
            Me.ReportPropertyChanging("Estado")
            Me._Estado = StructuralObject.SetValidValue(value, "Estado")
            Me.ReportPropertyChanged("Estado")
        End Set
    End Property
    Private _Estado As Int32
    #End Region
End Class

''' <summary>
''' One menu entry. Besides its columns, it links to a menu group and to a permission through two
''' associations of the BRISATRAModel model.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="menus")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class menus
    Inherits EntityObject
    


    #Region "Factory Method"
    
    ''' <summary>
    ''' Create un nuevo objeto menus
    ''' </summary>
    ''' <param name="idMenus">Valor inicial de la propiedad idMenus</param>
    ''' <param name="desplegado">Valor inicial de la propiedad Desplegado</param>
    ''' <param name="tipoPermiso">Valor inicial de la propiedad TipoPermiso</param>
    Public Shared Function Createmenus(ByVal idMenus As Int32, ByVal desplegado As Boolean, ByVal tipoPermiso As Int32) As menus
        ' Texto, Ayuda, Accion, Orden and the nullable ids are not set here and stay Nothing.
        Dim menus As New menus()
        menus.idMenus = idMenus
        menus.Desplegado = desplegado
        menus.TipoPermiso = tipoPermiso
        Return menus
    End Function
    
    ''' <summary>
    ''' CONSULTAS is 0, so it is what TipoPermiso holds when neither the factory nor the setter
    ''' assigns a value.
    ''' </summary>
    Public Enum TipoPermisoEnum
        CONSULTAS = 0
        NUEVOS = 1
        OTROS = 2
    End Enum

#End Region
    #Region "Propiedades Simples"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()> _
    Public Property idMenus() As Int32
        Get
            Return Me._idMenus
        End Get
        Set
            If (Me._idMenus <> value) Then
                Me.ReportPropertyChanging("idMenus")
                Me._idMenus = StructuralObject.SetValidValue(value, "idMenus")
                Me.ReportPropertyChanged("idMenus")
            End If
        End Set
    End Property
    Private _idMenus As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Texto() As String
        Get
            Return Me._Texto
        End Get
        Set
            Me.ReportPropertyChanging("Texto")
            ' Passing true allows Nothing, consistent with IsNullable:=true; Ayuda and Accion
            ' follow the same rule.
            Me._Texto = StructuralObject.SetValidValue(value, true, "Texto")
            Me.ReportPropertyChanged("Texto")
        End Set
    End Property
    Private _Texto As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Ayuda() As String
        Get
            Return Me._Ayuda
        End Get
        Set
            Me.ReportPropertyChanging("Ayuda")
            Me._Ayuda = StructuralObject.SetValidValue(value, true, "Ayuda")
            Me.ReportPropertyChanged("Ayuda")
        End Set
    End Property
    Private _Ayuda As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Accion() As String
        Get
            Return Me._Accion
        End Get
        Set
            Me.ReportPropertyChanging("Accion")
            Me._Accion = StructuralObject.SetValidValue(value, true, "Accion")
            Me.ReportPropertyChanged("Accion")
        End Set
    End Property
    Private _Accion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Orden() As Nullable(Of Int32)
        Get
            Return Me._Orden
        End Get
        Set
            Me.ReportPropertyChanging("Orden")
            Me._Orden = StructuralObject.SetValidValue(value, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Nullable(Of Int32)
    
    ''' <summary>
    ''' Unlike idGrupoMenu and idPermiso, this id has no navigation property in the class, so it is
    ''' read only as a number.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idMenuPadre() As Nullable(Of Int32)
        Get
            Return Me._idMenuPadre
        End Get
        Set
            Me.ReportPropertyChanging("idMenuPadre")
            Me._idMenuPadre = StructuralObject.SetValidValue(value, "idMenuPadre")
            Me.ReportPropertyChanged("idMenuPadre")
        End Set
    End Property
    Private _idMenuPadre As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idGrupoMenu() As Nullable(Of Int32)
        Get
            Return Me._idGrupoMenu
        End Get
        Set
            Me.ReportPropertyChanging("idGrupoMenu")
            Me._idGrupoMenu = StructuralObject.SetValidValue(value, "idGrupoMenu")
            Me.ReportPropertyChanged("idGrupoMenu")
        End Set
    End Property
    Private _idGrupoMenu As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property MostrarEnPanel() As Nullable(Of Boolean)
        Get
            Return Me._MostrarEnPanel
        End Get
        Set
            Me.ReportPropertyChanging("MostrarEnPanel")
            Me._MostrarEnPanel = StructuralObject.SetValidValue(value, "MostrarEnPanel")
            Me.ReportPropertyChanged("MostrarEnPanel")
        End Set
    End Property
    Private _MostrarEnPanel As Nullable(Of Boolean)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idPermiso() As Nullable(Of Int32)
        Get
            Return Me._idPermiso
        End Get
        Set
            Me.ReportPropertyChanging("idPermiso")
            Me._idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            Me.ReportPropertyChanged("idPermiso")
        End Set
    End Property
    Private _idPermiso As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property Desplegado() As Boolean
        Get
            Return Me._Desplegado
        End Get
        Set
            Me.ReportPropertyChanging("Desplegado")
            Me._Desplegado = StructuralObject.SetValidValue(value, "Desplegado")
            Me.ReportPropertyChanged("Desplegado")
        End Set
    End Property
    Private _Desplegado As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property TipoPermiso() As Int32
        Get
            Return Me._TipoPermiso
        End Get
        Set
            Me.ReportPropertyChanging("TipoPermiso")
            Me._TipoPermiso = StructuralObject.SetValidValue(value, "TipoPermiso")
            Me.ReportPropertyChanged("TipoPermiso")
        End Set
    End Property
    Private _TipoPermiso As Int32
    #End Region
    #Region "Propiedades de Navegación"
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related group out of XML and SOAP serialization, while
    ''' DataMember keeps it for data contract serialization.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "menus_Menus_GruposMenus", "gruposmenus")> _
    Public Property gruposmenus As gruposmenus
        Get
            ' Returns the Value of the reference, which is Nothing when no group is related or the
            ' group has not been loaded into the context.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("BRISATRAModel.menus_Menus_GruposMenus", "gruposmenus").Value
        End Get
        Set
            ' Setting Value through the reference lets the relationship manager update both ends
            ' of the association; assigning Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("BRISATRAModel.menus_Menus_GruposMenus", "gruposmenus").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false), DataMemberAttribute()>
    Public Property gruposmenusReference() As EntityReference(Of gruposmenus)
        Get
            ' Exposes the EntityReference itself, so callers can call Load or check IsLoaded and
            ' data contract serialization can carry the reference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("BRISATRAModel.menus_Menus_GruposMenus", "gruposmenus")
        End Get
        Set
            ' A Nothing value is ignored, which leaves the existing reference in place. Otherwise
            ' the given reference is attached as this entity's reference for the association, as
            ' happens when a serialized entity is read back.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposmenus)("BRISATRAModel.menus_Menus_GruposMenus", "gruposmenus", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as gruposmenus, applied to the permission association, with the same
    ''' serialization attributes.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "menus_menus_permisos", "permisos")> _
    Public Property permisos As permisos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.menus_menus_permisos", "permisos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.menus_menus_permisos", "permisos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false), DataMemberAttribute()>
    Public Property permisosReference() As EntityReference(Of permisos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.menus_menus_permisos", "permisos")
        End Get
        Set
            ' Same Nothing guard as in gruposmenusReference, so a missing reference during
            ' deserialization leaves the current one untouched.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("BRISATRAModel.menus_menus_permisos", "permisos", value)
            End If
        End Set
    End Property
    #End Region
End Class

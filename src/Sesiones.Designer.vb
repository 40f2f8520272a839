Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Sesiones"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class Sesiones
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    Private _idSesion As Integer
    
    Private _FechaInicio As System.Nullable(Of Date)
    
    Private _FechaAutenticacion As System.Nullable(Of Date)
    
    Private _Usuario As String
    
    Private _ip As String
    
    Private _Tipo As Integer
    
    Private _Hash As String
    
    '<summary>
    ''' Create a new Sesiones object.
    '''</summary>
    Public Shared Function CreateSesiones(ByVal idSesion As Integer, ByVal tipo As Integer) As Sesiones
        Dim nuevaSesion As Sesiones = New Sesiones()
        nuevaSesion.idSesion = idSesion
        nuevaSesion.Tipo = tipo
        Return nuevaSesion
    End Function
    
    '<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idSesion() As Integer
        Get
            Return Me._idSesion
        End Get
        Set
            If (Me._idSesion <> value) Then
                Me.ReportPropertyChanging("idSesion")
                Me._idSesion = StructuralObject.SetValidValue(value, "idSesion")
                Me.ReportPropertyChanged("idSesion")
            End If
        End Set
    End Property
    
    '<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaInicio() As System.Nullable(Of Date)
        Get
            Return Me._FechaInicio
        End Get
        Set
            Me.ReportPropertyChanging("FechaInicio")
            Me._FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    
    '<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAutenticacion() As System.Nullable(Of Date)
        Get
            Return Me._FechaAutenticacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaAutenticacion")
            Me._FechaAutenticacion = StructuralObject.SetValidValue(value, "FechaAutenticacion")
            Me.ReportPropertyChanged("FechaAutenticacion")
        End Set
    End Property
    
    '<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Usuario() As String
        Get
            Return Me._Usuario
        End Get
        Set
            Me.ReportPropertyChanging("Usuario")
            Me._Usuario = StructuralObject.SetValidValue(value, true, "Usuario")
            Me.ReportPropertyChanged("Usuario")
        End Set
    End Property
    
    '<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ip() As String
        Get
            Return Me._ip
        End Get
        Set
            Me.ReportPropertyChanging("ip")
            Me._ip = StructuralObject.SetValidValue(value, true, "ip")
            Me.ReportPropertyChanged("ip")
        End Set
    End Property
    
    '<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Tipo() As Integer
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    
    '<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Hash() As String
        Get
            Return Me._Hash
        End Get
        Set
            Me.ReportPropertyChanging("Hash")
            Me._Hash = StructuralObject.SetValidValue(value, true, "Hash")
            Me.ReportPropertyChanged("Hash")
        End Set
    End Property
    
    '<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Bloqueos_Sesiones", "Bloqueos")>  _
    Public Property Bloqueos() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Bloqueos)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Bloqueos)("BRISATRAModel.FK_Bloqueos_Sesiones", "Bloqueos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Bloqueos)("BRISATRAModel.FK_Bloqueos_Sesiones", "Bloqueos", value)
            End If
        End Set
    End Property
    
    Shared Sub TerminaSesion()
        Try
            If Utilidades.idSesion > 0 Then
                Using bdl As BRISATRAEntities = NuevaConexion(bdSOLDEREL, False)
                Dim ses As Sesiones = bdl.Sesiones.FirstOrDefault(Function(x) x.idSesion = Utilidades.idSesion)
                If ses IsNot Nothing Then
                    bdl.DeleteObject(ses)
                    bdl.SaveChanges()
                    Return
                End If
                End Using
            End If
        Catch ex As Exception
            Debug.WriteLine("Terminando Sesion " & ex.Message)
        End Try
    End Sub

    Shared Sub CreaOActualizaSesion()
        Try
            'FechaAutenticacion
            Using db As BRISATRAEntities = NuevaConexion(bdSOLDEREL, False)
            Dim ahoraSRV As Date = tsl5.bbdd.AhoraSqlServer(db)
            If Utilidades.idSesion = 0 OrElse db.Sesiones.Any(Function(x) x.idSesion = Utilidades.idSesion) = False Then
                Dim ip As String = db.ExecuteStoreQuery(Of String)("Select CONNECTIONPROPERTY('client_net_address') AS client_net_address").First()
                Dim ses As New Sesiones With {.FechaInicio = ahoraSRV, .Usuario = Utilidades.Usuario.Usuario, .FechaAutenticacion = ahoraSRV, .ip = ip}
                db.Sesiones.AddObject(ses)
                db.SaveChanges()
                Utilidades.idSesion = ses.idSesion
            Else
                Dim ses As Sesiones = db.Sesiones.First(Function(x) x.idSesion = Utilidades.idSesion)
                ses.FechaAutenticacion = ahoraSRV
                db.SaveChanges()
            End If
            End Using
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Throw
        End Try
    End Sub

    Public Shared Function BloqueaRegistro(uc As tsWPF.tsUserControl, Optional bdc As BRISATRAEntities = Nothing) As tsl5.tsBloqueo
        Try
            If bdc Is Nothing Then bdc = NuevaConexion(bdSOLDEREL, False)
            Dim apl As String = uc.NombreTablaBase
            Dim idRegistroBloqueado As Integer = uc.idRegistroAplicacionActual.Split(".")(1)
            Dim bloqs As List(Of Bloqueos) = bdc.Bloqueos.Where(Function(x) x.idRegistroBloqueado = idRegistroBloqueado And x.Aplicacion = apl).ToList
            Dim Bloqueo As Bloqueos = Nothing
            Bloqueo = bloqs.FirstOrDefault(Function(x) x.idSesion = Utilidades.idSesion)
            If bloqs.Count > 0 AndAlso bloqs.Any(Function(x) x.idSesion <> Utilidades.idSesion) Then
                'Hay que borrar todos los bloqueos de sesiones que No son de este PC y están obsoletos
                Dim ahoraSRV As Date = bdc.ExecuteStoreQuery(Of Date)("SELECT GETDATE() AS CurrentDateTime").First.AddSeconds(-60)
                Dim bloqsNoMios = bdc.Bloqueos.Where(Function(x) x.idRegistroBloqueado = idRegistroBloqueado AndAlso x.Aplicacion = apl AndAlso x.idSesion <> Utilidades.idSesion AndAlso x.Sesiones.FechaAutenticacion < ahoraSRV).AsEnumerable.GroupBy(Function(x) x.idSesion).Select(Function(x) x.FirstOrDefault).ToList
                If bloqsNoMios.Count > 0 Then
                    For i = bloqsNoMios.Count - 1 To 0 Step -1
                        bdc.DeleteObject(bloqsNoMios(i))
                    Next
                    bdc.SaveChanges()
                    bloqs = bdc.Bloqueos.Where(Function(x) x.idRegistroBloqueado = idRegistroBloqueado And x.Aplicacion = apl).ToList
                End If
            End If
            Dim VersionDelOtroBloqueo As Bloqueos = bloqs.Where(Function(x) x.idSesion <> Utilidades.idSesion).OrderByDescending(Function(x) x.VersionBloqueada).FirstOrDefault
            If Bloqueo Is Nothing Then 'Creo nuevo
                'Asigno la versión que esté bloqueada o bien la inicial
                Bloqueo = New Bloqueos With {.Aplicacion = apl, .idRegistroBloqueado = idRegistroBloqueado, .idSesion = Utilidades.idSesion, .VersionBloqueada = If(VersionDelOtroBloqueo Is Nothing, 0, VersionDelOtroBloqueo.VersionBloqueada)}
                bdc.Bloqueos.AddObject(Bloqueo)
                bdc.SaveChanges() 'Mejor que no genero hash
            End If
            Dim oRetorno = New tsl5.tsBloqueo With {.Bloqueo = Bloqueo, .idSesion = Bloqueo.idSesion, .Usuario = Bloqueo.Sesiones.Usuario, .Tipobloqueo = tsl5.tsBloqueo.TipoBloqueoEnum.Real, .ip = Bloqueo.Sesiones.ip, .ExistenOtrosBloqueos = VersionDelOtroBloqueo IsNot Nothing}
            oRetorno.Version = Bloqueo.VersionBloqueada
            Return oRetorno

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
            'devuevmos una clase tsBloqueo que utiliza la función afectada para actualizar el uc
            'que hizo la petición
        End Try
    End Function
    Public Shared Function ActualizaVersionBloqueada(uc As tsWPF.tsUserControl) As tsl5.tsBloqueo 'NO UTILIZADO: puede que sea error de concurrencia que ya se ve en el repositorio o que detectemos nosotros con el audit

        Dim bdc As BRISATRAEntities = NuevaConexion(bdSOLDEREL, False)
        If uc.BloqueoActivo IsNot Nothing Then
            Dim apl As String = uc.NombreTablaBase
            Dim idRegistroBloqueado As Integer = uc.idRegistroAplicacionActual.Split(".")(1)
            Dim Bloqueo As Bloqueos = uc.BloqueoActivo.Bloqueo
            'Los procesamos de mayor a menor. El primero que cojamos será nuestro bloqueo y
            'empezaremos a actualizar todas las versiones posteriores. Al final del proceso ya no hay más Incrementar la última a +1
            Dim bloqs As List(Of Bloqueos) = bdc.Bloqueos.Where(Function(x) x.idRegistroBloqueado = idRegistroBloqueado AndAlso x.Aplicacion = apl).OrderByDescending(Function(x) x.VersionBloqueada).ToList
            Dim newV As Integer = 0
            For Each b As Bloqueos In bloqs
                If newV = 0 Then
                    newV = b.VersionBloqueada + 1
                End If
                b.VersionBloqueada = newV
            Next
            bdc.SaveChanges()
        End If
        Return BloqueaRegistro(uc, bdc)
    End Function


    Public Shared Function CompruebaVersionBloqueada(uc As tsWPF.tsUserControl) As tsl5.tsBloqueo 'NO UTILIZADO
        If uc.BloqueoActivo IsNot Nothing Then
            Dim apl As String = uc.NombreTablaBase
            Dim idRegistroBloqueado As Integer = uc.idRegistroAplicacionActual.Split(".")(1)
            Dim bdc As BRISATRAEntities = NuevaConexion(bdSOLDEREL, False)
            Dim bloqs As List(Of Bloqueos) = bdc.Bloqueos.Where(Function(x) x.idRegistroBloqueado = idRegistroBloqueado AndAlso x.Aplicacion = apl).OrderByDescending(Function(x) x.VersionBloqueada).ToList
            Dim oBloqPropioBD As Bloqueos = bloqs.FirstOrDefault(Function(x) x.idSesion = Utilidades.idSesion)
            'El propio se busca por la sesión; el de otra sesión es el de versión más alta
            Dim VersionDelOtroBloqueo As Bloqueos = bloqs.Where(Function(x) x.idSesion <> Utilidades.idSesion).FirstOrDefault
            If oBloqPropioBD Is Nothing Then 'versión local no coincide con versión BD
                'Asigno la versión que esté bloqueada o bien la inicial
                'La versión propia del bloqueo a partir de ahora la crearemos con la inicial para que el registro te pueda decir cuando otra sesión ha actualizado la fila y hay conflicto de versión
                oBloqPropioBD = New Bloqueos With {.Aplicacion = apl, .idRegistroBloqueado = idRegistroBloqueado, .idSesion = Utilidades.idSesion, .VersionBloqueada = If(VersionDelOtroBloqueo Is Nothing, 0, VersionDelOtroBloqueo.VersionBloqueada)}
                bdc.Bloqueos.AddObject(oBloqPropioBD)
                bdc.SaveChanges()
            End If

            Dim oRetorno = New tsl5.tsBloqueo With {.Bloqueo = oBloqPropioBD, .idSesion = oBloqPropioBD.idSesion, .Usuario = oBloqPropioBD.Sesiones.Usuario, .Tipobloqueo = tsl5.tsBloqueo.TipoBloqueoEnum.Real, .ip = oBloqPropioBD.Sesiones.ip, .ExistenOtrosBloqueos = VersionDelOtroBloqueo IsNot Nothing}
            oRetorno.Version = oBloqPropioBD.VersionBloqueada
            Return oRetorno
        Else
            Return Nothing
        End If
    End Function

    Shared Sub DesbloBloqueaRegistro(uc As tsWPF.tsUserControl)
        'Pongo esto en un try catch porque en caso de que se quede una sesion colgada o un crash
        Try
            If uc.BloqueoActivo IsNot Nothing Then
                Dim BloqueoABorrar As Bloqueos = uc.BloqueoActivo.Bloqueo
                Using _db As BRISATRAEntities = NuevaConexion(bdSOLDEREL, False)
                _db.Bloqueos.DeleteObject(_db.Bloqueos.First(Function(x) x.idBloqueo = BloqueoABorrar.idBloqueo))
                _db.SaveChanges()
                End Using
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Public Shared Sub EliminaSesionesMuertas()
        Using db2 As BRISATRAEntities = NuevaConexion(False, False, Nothing)
        db2.ExecuteStoreCommand("DELETE FROM SESIONES WHERE FechaAutenticacion<{0}", Today.AddDays(-1))
        End Using
    End Sub
End Class

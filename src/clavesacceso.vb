Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports PKICOAS

''' <summary>
''' Entity-framework entity for one row of the clavesacceso table, keyed by idHistorico;
''' LoginSolderel reads the newest row per colegiado as the password of record and its Fecha as the
''' start of the 180-day validity period.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="clavesacceso")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class clavesacceso
    Inherits EntityObject

    Public Sub New()
    End Sub
    ''' <summary>
    ''' Builds a detached instance with every non-nullable column filled; the caller must still add
    ''' it to a context set and save.
    ''' </summary>
    Public Shared Function Createclavesacceso(idHistorico As Integer, fecha As Date, idUsuario As Integer, tipoUsuario As Integer, hash As String) As clavesacceso
        Dim clavesacceso As New clavesacceso
        clavesacceso.idHistorico = idHistorico
        clavesacceso.Fecha = fecha
        clavesacceso.idUsuario = idUsuario
        clavesacceso.TipoUsuario = tipoUsuario
        clavesacceso.Hash = hash
        Createclavesacceso = clavesacceso
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idHistorico() As Integer
        Get
            Return Me._idHistorico
        End Get
        Set
            ' Only the key setter skips change notification when the value is unchanged, so
            ' assigning the same id does not mark the entity modified; the other setters always
            ' report a change.
            If (Me._idHistorico <> Value) Then
                Me.ReportPropertyChanging("idHistorico")
                Me._idHistorico = StructuralObject.SetValidValue(Value, "idHistorico")
                Me.ReportPropertyChanged("idHistorico")
            End If
        End Set
    End Property

    Private _idHistorico As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fecha() As Date
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(Value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property

    Private _Fecha As Date
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Integer
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(Value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property

    Private _idUsuario As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TipoUsuario() As Integer
        Get
            Return Me._TipoUsuario
        End Get
        Set
            Me.ReportPropertyChanging("TipoUsuario")
            Me._TipoUsuario = StructuralObject.SetValidValue(Value, "TipoUsuario")
            Me.ReportPropertyChanged("TipoUsuario")
        End Set
    End Property

    Private _TipoUsuario As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Hash() As String
        Get
            Return Me._Hash
        End Get
        Set
            Me.ReportPropertyChanging("Hash")
            ' The False argument marks the string as non-nullable, so
            ' StructuralObject.SetValidValue rejects Nothing here instead of storing it.
            Me._Hash = StructuralObject.SetValidValue(Value, False, "Hash")
            Me.ReportPropertyChanged("Hash")
        End Set
    End Property

    Private _Hash As String

    ''' <summary>
    ''' Stored in the TipoUsuario column of clavesacceso; LoginSolderel only ever reads and writes
    ''' rows tagged COLEGIADO.
    ''' </summary>
    Public Enum TipoClaveAccesoEnum
        COLEGIADO = 1
        USUARIOS_SOLDEREL = 2
    End Enum

    ''' <summary>
    ''' EXTERNOS_1 shares the value 2 with WEBCOAS, so a login passed as EXTERNOS_1 follows the
    ''' WEBCOAS branch of the Finally block.
    ''' </summary>
    Public Enum TipoLoginEnum
        CLIENTECOAS = 1
        WEBCOAS = 2
        EXTERNOS_1 = 2
    End Enum

    ''' <summary>
    ''' Written to accesoswebcoas.TipoAcceso: USUARIOS_PM when the master password was used,
    ''' otherwise USUARIOS_COLEGIADO.
    ''' </summary>
    Public Enum TipoAccesoWeb
        USUARIOS_COLEGIADO = 1
        USUARIOS_PM = 2
    End Enum

    ''' <summary>
    ''' Authenticates either a colegiado (by number or NIF), a SOLDEREL user acting as a colegiado
    ''' ("user/number"), or a plain SOLDEREL user. Failures never propagate; they are returned
    ''' through Excepcion, and the returned Colegiado can be non-null even when login failed (for
    ''' example, a wrong password), so callers must check Excepcion first.
    ''' </summary>
    Public Shared Function LoginSolderel(bd As BRISATRAEntities, Usuario As String, PassEnc As String, ByRef Maestra As Boolean, ip As String, TipoLogin As TipoLoginEnum,
                                     ByRef Excepcion As Exception,
                          Optional ByRef AccesoWebSolderel As accesoswebcoas = Nothing) As Colegiados
        Dim idUsuario As Integer?
        Dim Colegiado As Colegiados = Nothing

        Dim usr As norviVan.usuarios = Nothing
        ' Stays 0 if authentication fails before a colegiado type is resolved; otherwise it is 1,
        ' 2 or 4 for colegiados and 8 for plain SOLDEREL users.
        Dim TipoUsuario As Integer = 0
        ' Master password hashes are rebuilt on each call from the enumerations in group "PM":
        ' each value is prefixed, then hashed with tsl5.crypt.SHA1 after a second prefix, so
        ' PassEnc must arrive already hashed the same way to match.
        Dim PassMaestra = bd.Enumeraciones.Where(Function(x) x.GruposEnumeraciones.Grupo = "PM").Select(Function(x) String.Concat("tSIS.solderel.", x.ValorAlfabetico1)).ToList().Select(Function(x) tsl5.crypt.SHA1(String.Concat("GarsaNor.", x))).ToList()
        Maestra = PassMaestra.Contains(PassEnc)
        Try
            Dim NumColegiado As String

            'si es un Usuario del SOLDEREL

            If Usuario.Contains("/") Then
                ' Only the first two slash-separated parts are used: the text before the slash is
                ' the SOLDEREL username and the text after it is the colegiado number or NIF.
                NumColegiado = Usuario.Split("/"c)(1)
                Dim UsuarioSolderel As String = Usuario.Split("/"c)(0)

                ' Deregistered users (FechaBaja set) are excluded, and a master password is
                ' accepted in place of the user's own hash.
                usr = bd.usuarios.FirstOrDefault(Function(u) u.Usuario = UsuarioSolderel AndAlso
                                                             u.FechaBaja Is Nothing AndAlso (u.SHA1Passwd = PassEnc OrElse PassMaestra.Contains(PassEnc)))
                If usr Is Nothing Then
                    Throw New TSException("Usuario SOLDEREL o Contraseña Incorrectos", "PERMISO_DENEGADO.USUARIOCOAS_O_CLAVE_ACCESO_INCORRECTA")
                End If
                ' Even with valid credentials, the SOLDEREL user needs the Consultar right on
                ' WEB.ACCESOCOMOCOLEGIADO to impersonate a colegiado.
                If Not permisos.ObtienePermisos(bd, "WEB.ACCESOCOMOCOLEGIADO", usr.idUsuario).Consultar Then
                    Throw New TSException("Permiso Denegado al Usuario SOLDEREL", "PERMISO_DENEGADO.USUARIOCOAS")
                End If
            Else
                NumColegiado = Usuario
            End If

            ' The same input is matched against either NumeroColegiado or NIF, so a colegiado can
            ' log in with either value.
            Colegiado = bd.Colegiados.FirstOrDefault(Function(x) (x.NumeroColegiado = NumColegiado OrElse x.NIF = NumColegiado))
            If Colegiado IsNot Nothing Then
                ' Blocks the account from the fifth recorded failure onward (count greater than
                ' 4). This method only reads the counter and never changes it.
                If Colegiado.NumeroIntentosFallidos > 4 Then
                    Throw New TSException("Colegiado bloqueado por nº máximos de intentos de acceso sobrepasado. Póngase en contacto con el administrador.", "PERMISO_DENEGADO.COLEGIADO_BLOQUEADO_NUMERO_INTENTOS_SOBREPASADO")
                End If

                'Comprobacion de la conta es correcta (Y es la única que se le pide al colegiado) 
                'Si el que se conecta no es externo
                If Not Usuario.Contains("/") Then
                    If Colegiado.HashContrasenna Is Nothing OrElse Colegiado.HashContrasenna = "" Then
                        'El acceso a Clientes WEB del SOLDEREL usa SIEMPRE el password del portal
                        Throw New TSException("Primero debe establecer su contraseña desde la web del SOLDEREL www.colegio-profesional.example", "PERMISO_DENEGADO.CLAVE_ACCESO_CADUCADA")
                    End If

                    ' The latest history row (highest idHistorico) is the current password of
                    ' record.
                    Dim Acceso = bd.clavesacceso.Where(Function(x) x.idUsuario = Colegiado.idColegiado AndAlso
                                                               x.TipoUsuario = TipoClaveAccesoEnum.COLEGIADO).OrderByDescending(Function(x) x.idHistorico).FirstOrDefault()
                    If Acceso Is Nothing Then
                        Acceso = New clavesacceso()
                        bd.clavesacceso.AddObject(Acceso)
                        With Acceso
                            ' With no history yet, a row is seeded from the colegiado's current
                            ' hash and dated 180 days before a fixed day. The expiry check below
                            ' therefore passes until that day and fails from then on, forcing a
                            ' renewal.
                            .Fecha = #9/2/2024#.AddDays(-180)
                            .idUsuario = Colegiado.idColegiado
                            .TipoUsuario = TipoClaveAccesoEnum.COLEGIADO
                            .Hash = Colegiado.HashContrasenna
                        End With
                        bd.SaveChanges()
                    End If
                    'Es correcta la comprobación
                    If (Acceso.Hash <> PassEnc AndAlso Not PassMaestra.Contains(PassEnc)) Then
                        Throw New TSException("Usuario o contraseña incorrectos.", "PERMISO_DENEGADO.CLAVE_ACCESO_INCORRECTA")
                    End If

                    'Si la clave de acceso ha caducado.
                    If (Now.Subtract(Acceso.Fecha).TotalDays >= 180) Then
                        If TipoLogin = TipoLoginEnum.CLIENTECOAS Then
                            Throw New TSException("Clave Acceso Caducada. Renueve su contraseña desde la web del SOLDEREL www.colegio-profesional.example",
                                                  "PERMISO_DENEGADO.CLAVE_ACCESO_CADUCADA")
                        Else
                            Throw New TSException("Clave Acceso Caducada.", "PERMISO_DENEGADO.CLAVE_ACCESO_CADUCADA")
                        End If
                    End If
                End If
                Select Case Colegiado.TipoColegiado.Codigo
                    Case "TIPCOL.RE"
                        TipoUsuario = 1
                    Case "TIPCOL.NR"
                        TipoUsuario = 2
                    Case Else
                        TipoUsuario = 4
                End Select
            Else
                ' Plain SOLDEREL users (no matching colegiado) may log in only through the web
                ' path, not through the client.
                If TipoLogin = TipoLoginEnum.CLIENTECOAS Then
                    Throw New TSException("Usuario Incorrecto", "PERMISO_DENEGADO.COLEGIADO_INCORRECTO")
                End If
                usr = bd.usuarios.FirstOrDefault(Function(u) u.Usuario = Usuario)

                If usr Is Nothing Then
                    Throw New TSException("Usuario o contraseña incorrectos.", "PERMISO_DENEGADO.USUARIO_CONTRASEÑA_INVALIDO")
                End If
                If usr.FechaBaja Is Nothing AndAlso (usr.SHA1Passwd = PassEnc OrElse PassMaestra.Contains(PassEnc)) Then
                    ' A transient Colegiados is built to represent the user and is not added to
                    ' the context. idColegiado -1 marks it as synthetic, and NIF carries the user
                    ' id.
                    Colegiado = New Colegiados
                    With Colegiado
                        .idColegiado = -1
                        .NumeroColegiado = "000000"
                        .NIF = usr.idUsuario.ToString 'Usado para el tipo de Acceso
                        .Nombre = If(usr.Personas.Count > 0, usr.Personas.First().Nombre, usr.Nombre)
                        .Apellidos = If(usr.Personas.Count > 0, usr.Personas.First().Apellidos, "")
                        .RazonSocial = .ApellidosNombre
                    End With
                    TipoUsuario = 8
                Else
                    Throw New TSException("Usuario o contraseña incorrectos.", "PERMISO_DENEGADO.USUARIO_CONTRASEÑA_INVALIDO")
                End If


            End If
        Catch ex As Exception
            ' Swallowing the exception lets the Finally block still record the attempt, with
            ' AccesoConcedido and the log's failure flag both derived from Excepcion.
            Excepcion = ex
        Finally
            Select Case TipoLogin
                Case TipoLoginEnum.WEBCOAS
                    ' Only a direct colegiado login (no SOLDEREL user involved) reaches this
                    ' branch. Slash logins and plain-user logins take the Else branch, where usr
                    ' is set.
                    If Colegiado IsNot Nothing AndAlso usr Is Nothing Then
                        AccesoWebSolderel = New accesoswebcoas()
                        bd.accesoswebcoas.AddObject(AccesoWebSolderel)
                        With AccesoWebSolderel
                            .idUsuario = Colegiado.idColegiado
                            .TipoUsuario = TipoUsuario
                            .TipoAcceso = If(PassMaestra.Contains(PassEnc), TipoAccesoWeb.USUARIOS_PM, TipoAccesoWeb.USUARIOS_COLEGIADO)
                            .FechaHora = Now
                            .AccesoConcedido = Excepcion Is Nothing
                            .ClaveAcceso = ""
                            .RazonSocial = Colegiado.ApellidosNombre
                            If usr IsNot Nothing Then
                                .idUsuarioSOLDEREL = usr.idUsuario
                            End If
                        End With
                        ' SaveChanges here also persists any other pending changes in bd, such as
                        ' a clavesacceso row added earlier in this call.
                        bd.SaveChanges()

                        logsaccesos.GeneraLog(logsaccesos.TipoAccesoEnum.WEBCOAS_OTROS, Usuario, AccesoWebSolderel.idUsuarioSOLDEREL, Excepcion IsNot Nothing, ip, bd)
                    Else
                        ' If neither a colegiado nor a user was resolved, no accesoswebcoas row is
                        ' written; only the log entry below is generated.
                        If usr IsNot Nothing Then
                            AccesoWebSolderel = New accesoswebcoas()
                            bd.accesoswebcoas.AddObject(AccesoWebSolderel)
                            With AccesoWebSolderel
                                .idUsuario = usr.idUsuario
                                .TipoUsuario = TipoUsuario
                                .TipoAcceso = If(PassMaestra.Contains(PassEnc), TipoAccesoWeb.USUARIOS_PM, TipoAccesoWeb.USUARIOS_COLEGIADO)
                                .FechaHora = Now
                                .AccesoConcedido = Excepcion Is Nothing
                                .ClaveAcceso = ""
                                .RazonSocial = usr.Nombre
                                If usr IsNot Nothing Then
                                    .idUsuarioSOLDEREL = usr.idUsuario
                                End If
                            End With
                            bd.SaveChanges()
                        End If
                        logsaccesos.GeneraLog(If(Maestra, logsaccesos.TipoAccesoEnum.WEBCOAS_USUARIOS_PM, logsaccesos.TipoAccesoEnum.WEBCOAS_USUARIOS_COLEGIADO),
                                              Usuario, Nothing, Excepcion IsNot Nothing, ip, bd)
                    End If
                Case TipoLoginEnum.CLIENTECOAS
                    'Guardar log "Acceso Cliente SOLDEREL como Usuario/Colegiado"/"Acceso Cliente SOLDEREL como Usuarios SOLDEREL"
                    If Colegiado IsNot Nothing Then
                        ' The colegiado id takes priority, so a slash login is logged under the
                        ' colegiado, not the SOLDEREL user. For a failed unknown login, idUsuario
                        ' stays Nothing.
                        idUsuario = Colegiado.idColegiado
                    Else
                        If usr IsNot Nothing Then
                            idUsuario = usr.idUsuario
                        End If
                    End If
                    logsaccesos.GeneraLog(If(Maestra, logsaccesos.TipoAccesoEnum.SOLDEREL_USUARIOS_PM, logsaccesos.TipoAccesoEnum.SOLDEREL_COLEGIADO),
                                          Usuario, idUsuario, Excepcion IsNot Nothing, ip, bd)
            End Select
        End Try
        ' On failure this is still whatever Colegiado was resolved before the exception, or
        ' Nothing if none was.
        LoginSolderel = Colegiado
    End Function
End Class

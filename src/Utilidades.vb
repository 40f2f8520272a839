' Holds process-wide session state and builds Entity Framework contexts for the BRISATRA model.
' The ObtieneCBD* functions choose connection settings from app settings, command-line arguments,
' folder or file checks, or fixed values. They fill the shared bdSOLDEREL, except ObtieneCBDExt,
' which only returns a new record. NuevoContextoBRISATRA and both NuevaConexion overloads pass
' those settings to the private Conectar, then set the client IP and a 600 second command timeout.
' The first context created while the shared ip is empty fills it, and later contexts reuse it.
' Other helpers read the server clock, look up documents and users, describe FTP servers from
' Enumeraciones rows, and record error or notice emails through the Correos type.
Imports tsl5.Datos
Imports System.Configuration
Imports System.IO
Imports System.Data.Entity.Core.Objects
Imports tsFluentFTP
Imports System.Data.Entity.Core.Objects.DataClasses

''' <summary>
''' Every member is Shared, so all of the state below is one copy for the whole process, seen by
''' every caller.
''' </summary>
Public Class Utilidades

    Public Shared el As EventLog
    Public Shared DirectorioLogs As String
    ''' <summary>
    ''' NuevoContextoBRISATRA, NuevaConexion() and AhoraSqlServer read this. ObtieneCBD,
    ''' ObtieneCBDInt and ObtieneCBDEnSOLDEREL fill it.
    ''' </summary>
    Shared Property bdSOLDEREL As BBDD 'Base de datos de SOLDEREL
    Public Shared idSesion As Integer

    ''' <summary>
    ''' Created when the type loads, so dsc returns a usable instance even if no caller has set one.
    ''' </summary>
    Private Shared _dsc As New DatosSesionCliente

    Public Shared Property dsc() As DatosSesionCliente
        Get
            Return _dsc
        End Get
        Set(ByVal value As DatosSesionCliente)
            _dsc = value
        End Set
    End Property
    Public Shared Property Usuario As usuarios
    Public Shared Property idUsuario As Integer

    ''' <summary>
    ''' Nothing means no person is linked. Unlike DepartamentosAutorizadosRS, idDepartamentos starts
    ''' as Nothing rather than as an empty list.
    ''' </summary>
    Public Shared Property idPersona As Nullable(Of Integer) = Nothing
    Public Shared Property idDepartamentos As List(Of Integer)

    Public Shared Property DepartamentosAutorizadosRS As New List(Of Integer)

    Public Shared Property PermisoConfidenciales As Boolean

    ''' <summary>
    ''' Nothing and "" both compare equal to "" in VB, so either counts as "not yet known". The
    ''' first context created in that state fills it through ObtieneIPCliente.
    ''' </summary>
    Public Shared Property ip As String
    Public Shared Property UltimoAcceso As Nullable(Of DateTime)
    Public Shared ListaUsuarios As List(Of usuarios)

    Public Const Direccioncoas As String = "Entidad de Ejemplo. Calle Principal, 1 " & ChrW(160) & "-" & ChrW(160) & " 00000 Ciudad " & ChrW(160) & "-" & ChrW(160) & " Tel 000 000 000 Fax 000 000 001  " & ChrW(160) & ChrW(160) & "www.entidad.example"
    Public Const PieNotaLegal As String = "Este documento incorpora firma electrónica conforme a la Ley 59/2003, de 19 de diciembre, de firma electrónica."

    Public Shared Function NuevoContextoBRISATRA(Optional ByVal ConEventos As Boolean = False, Optional ByVal Aplicacion As tsWPF.tsUserControl = Nothing, Optional ByVal aw As accesoswebcoas = Nothing) As BRISATRAEntities
        Dim bd As BRISATRAEntities
        ' bdSOLDEREL must already be set by ObtieneCBD, ObtieneCBDInt or ObtieneCBDEnSOLDEREL.
        ' Otherwise this throws before any connection is attempted.
        If IsNothing(bdSOLDEREL) Then
            Throw New Exception("bdSOLDEREL No establecido")
        End If
        Try
            ' AbrirConexion is False, so the store connection opens lazily on the first query
            ' rather than here.
            bd = Conectar(bdSOLDEREL.Servidor, bdSOLDEREL.DataBase, bdSOLDEREL.Usuario, bdSOLDEREL.Password, bdSOLDEREL.Puerto, , False)
            ' Event handlers run in the order they are added. When both flags apply,
            ' GuardandoCambios runs before GenerarRegistroEnlaceAW on each SaveChanges.
            If ConEventos Then
                AddHandler bd.SavingChanges, AddressOf BRISATRAEntities.GuardandoCambios
            End If
            If Not aw Is Nothing Then
                bd.AW = aw
                AddHandler bd.SavingChanges, AddressOf BRISATRAEntities.GenerarRegistroEnlaceAW
            End If
            bd.Aplicacion = Aplicacion
            ' For example, on the first call with ip empty, ObtieneIPCliente supplies the value
            ' and the step below copies it into the shared ip. Every later context then takes the
            ' shared value without querying again.
            If ip = "" Then
                bd.ip = bd.ObtieneIPCliente()
            Else
                bd.ip = ip
            End If

            bd.CommandTimeout = 600

            If ip = "" Then
                ip = bd.ip
            End If
            Return bd

        Catch ex As Exception
            ' Rewrapping keeps the message and puts the original exception in InnerException, so
            ' callers still see the root cause.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' This builds a context from the given settings and leaves the shared bdSOLDEREL untouched. No
    ''' SavingChanges handlers or Aplicacion are attached.
    ''' </summary>
    Public Shared Function NuevaConexion(ByVal bd As BBDD, Optional ByVal AbrirConexion As Boolean = False) As BRISATRAEntities
        Dim contexto As BRISATRAEntities
        Try
            ' This overload defaults AbrirConexion to False, so the connection stays closed until
            ' first use unless the caller asks otherwise.
            contexto = Conectar(bd.Servidor, bd.DataBase, bd.Usuario, bd.Password, bd.Puerto, , AbrirConexion)
            If ip = "" Then
                contexto.ip = contexto.ObtieneIPCliente()
            Else
                contexto.ip = ip
            End If
            contexto.CommandTimeout = 600
            If ip = "" Then
                ip = contexto.ip
            End If
            Return contexto
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' This reads the shared bdSOLDEREL without the Nothing check done in NuevoContextoBRISATRA, and
    ''' it never attaches the AW handler.
    ''' </summary>
    Public Shared Function NuevaConexion(Optional ByVal AbrirConexion As Boolean = False, Optional ByVal ConEventos As Boolean = False, Optional ByVal Aplicacion As tsWPF.tsUserControl = Nothing) As BRISATRAEntities
        Dim bd As BRISATRAEntities
        Try
            ' If bdSOLDEREL is Nothing, reading its members raises a NullReferenceException, which
            ' reaches the caller wrapped by the Catch below.
            bd = Conectar(bdSOLDEREL.Servidor, bdSOLDEREL.DataBase, bdSOLDEREL.Usuario, bdSOLDEREL.Password, bdSOLDEREL.Puerto, , AbrirConexion)
            If ConEventos Then AddHandler bd.SavingChanges, AddressOf BRISATRAEntities.GuardandoCambios
            bd.Aplicacion = Aplicacion
            bd.CommandTimeout = 600
            If ip = "" Then
                bd.ip = bd.ObtieneIPCliente
            Else
                bd.ip = ip
            End If
            If ip = "" Then
                ip = bd.ip
            End If
            Return bd
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function


    ''' <summary>
    ''' Builds the entity connection string through tsl5.bbdd with the model name "BRISATRA", the
    ''' port and the PasswordClara flag, which defaults to False. Any failure while building or
    ''' opening comes back wrapped with the original as inner exception.
    ''' </summary>
    Private Shared Function Conectar(ByVal Datasource As String, ByVal Database As String, ByVal Usuario As String, ByVal Password As String, Optional ByVal Puerto As Integer = 1433, Optional ByVal PasswordClara As Boolean = False, Optional ByVal AbrirConexion As Boolean = True) As BRISATRAEntities
        Dim bd As BRISATRAEntities
        Try
            bd = New BRISATRAEntities(tsl5.bbdd.ObtieneEntityConnectionStringSQLServer(Datasource, Database, Usuario, Password, "BRISATRA", PasswordClara, Puerto, 60))
            If AbrirConexion Then bd.Connection.Open()
            bd.CommandTimeout = 600
            Return bd
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Function
    ''' <summary>
    ''' Any failure, including a missing bdSOLDEREL, returns the local clock instead of the server's.
    ''' The caller cannot tell which clock was used.
    ''' </summary>
    Public Shared Function AhoraSqlServer(Optional bd As BRISATRAEntities = Nothing) As Date
        Dim Fecha As DateTime
        ' Records whether this method made the context itself. Only such a context is disposed in
        ' Finally, and a context supplied by the caller is left open.
        Dim propio As Boolean = bd Is Nothing

        Try
            If bd Is Nothing Then
                ' Uses the settings overload, which attaches no handlers and leaves the connection
                ' closed. ExecuteStoreQuery opens it as needed.
                bd = NuevaConexion(bdSOLDEREL)
            End If
            ' SYSDATETIME runs on the server, so the result follows the server's clock and time
            ' zone. First takes the single row it returns.
            Fecha = bd.ExecuteStoreQuery(Of DateTime)("select  SYSDATETIME() as Ahora").First
            Return Fecha
        Catch ex As Exception
            Return Now
        Finally
            If propio AndAlso bd IsNot Nothing Then bd.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' The settings are built only while bdSOLDEREL is Nothing. Once any ObtieneCBD* call has filled
    ''' it, this returns that existing instance unchanged.
    ''' </summary>
    Public Shared Function ObtieneCBDInt() As BBDD
        ' The server setting must have the form "host,port". For example, "host,1433" gives
        ' Servidor "host" and Puerto 1433. A value with no comma fails at index 1, and a
        ' non-numeric port fails in CInt.
        If IsNothing(bdSOLDEREL) Then
            bdSOLDEREL = New BBDD
            bdSOLDEREL.DataBase = ConfigurationManager.AppSettings("BDProdEsquema")
            bdSOLDEREL.Password = ConfigurationManager.AppSettings("BDProdPassInt")
            bdSOLDEREL.Usuario = "VDSolderelInt01"
            bdSOLDEREL.Tipo = tsl5.Enumeraciones.TipoBD.SQLServer
            Dim sServidor As String = ConfigurationManager.AppSettings("BDProdServInt")
            bdSOLDEREL.Servidor = sServidor.Split(",")(0)
            bdSOLDEREL.Puerto = CInt(sServidor.Split(",")(1))
        End If
        Return bdSOLDEREL
    End Function

    ''' <summary>
    ''' desarrollo only takes effect on the first call, while bdSOLDEREL is still Nothing. It picks
    ''' the schema and password. The server key depends only on whether the folder exists.
    ''' FuerzaSOLDEREL is used only in the error message.
    ''' </summary>
    Public Shared Function ObtieneCBD(Optional ByVal desarrollo As Boolean = False, Optional ByVal FuerzaSOLDEREL As Boolean = False) As BBDD
        Try
            ' All settings are chosen only inside this block. A later call with a different
            ' desarrollo value returns the first record unchanged.
            If IsNothing(bdSOLDEREL) Then
                bdSOLDEREL = New BBDD
                bdSOLDEREL.Tipo = tsl5.Enumeraciones.TipoBD.SQLServer
                bdSOLDEREL.Usuario = "VDSolderelInt01"
                If desarrollo = True Then
                    bdSOLDEREL.DataBase = ConfigurationManager.AppSettings("BDDesEsquema")
                    bdSOLDEREL.Password = ConfigurationManager.AppSettings("BDDesPassInt")
                Else
                    bdSOLDEREL.DataBase = ConfigurationManager.AppSettings("BDProdEsquema")
                    bdSOLDEREL.Password = ConfigurationManager.AppSettings("BDProdPassInt")
                End If
                ' Both branches split a "host,port" setting the same way as ObtieneCBDInt.
                If Directory.Exists("c:\jalberen.tfs") Then
                    Dim sServidor As String = ConfigurationManager.AppSettings("BDDesServExt")
                    bdSOLDEREL.Servidor = sServidor.Split(",")(0)
                    bdSOLDEREL.Puerto = CInt(sServidor.Split(",")(1))
                Else
                    Dim sServidor As String = ConfigurationManager.AppSettings("BDDesServInt")
                    bdSOLDEREL.Servidor = sServidor.Split(",")(0)
                    bdSOLDEREL.Puerto = CInt(sServidor.Split(",")(1))
                End If
            End If
            Return bdSOLDEREL
        Catch ex As Exception
            ' Appends both flags to the message so the chosen mode can be seen in the error. The
            ' original exception is kept as inner.
            Throw New Exception(ex.Message & " desarrollo: " & desarrollo.ToString & " fuerzacoas = " & FuerzaSOLDEREL, ex)
        End Try
    End Function

    ''' <summary>
    ''' This declares a local bdSOLDEREL that hides the shared one. Each call returns a new BBDD and
    ''' leaves Utilidades.bdSOLDEREL unchanged, so the caller must assign the result if later
    ''' contexts should use it.
    ''' </summary>
    Public Shared Function ObtieneCBDExt(Optional ByVal desarrollo As Boolean = False,
                                         Optional ByVal forzarcoas As Boolean = False) As BBDD
        ' Each call builds a new record. Nothing here reads or writes the shared field of the same
        ' name.
        Dim bdSOLDEREL As BBDD
        bdSOLDEREL = New BBDD
        Dim args() As String
        ' Element 0 is the program path, so a Length of 1 means no arguments were given.
        args = Environment.GetCommandLineArgs()
        If Directory.Exists("c:\jalberen.tfs") Then
            Dim des As Boolean
            ' Either the parameter or a first argument of exactly "desarrollo" skips the prompt.
            ' Otherwise a Yes/No message box blocks until answered, and only Yes selects
            ' development.
            If desarrollo OrElse (args.Length > 1 AndAlso args(1) = "desarrollo") Then
                des = True
            Else
                des = System.Windows.MessageBox.Show("¿Ejecutar en Desarrollo?", "Atención", System.Windows.MessageBoxButton.YesNo) = System.Windows.MessageBoxResult.Yes
            End If

            ' The development branch pairs the development schema and internal password with the
            ' external server key. The production branch uses the Ext user, password and server
            ' key.
            If des = True Then
                bdSOLDEREL.DataBase = ConfigurationManager.AppSettings("BDDesEsquema")
                bdSOLDEREL.Password = ConfigurationManager.AppSettings("BDDesPassInt")
                bdSOLDEREL.Usuario = "VDSolderelInt01"
                bdSOLDEREL.Tipo = tsl5.Enumeraciones.TipoBD.SQLServer
                Dim sServidor As String = ConfigurationManager.AppSettings("BDDesServExt")
                bdSOLDEREL.Servidor = sServidor.Split(",")(0)
                bdSOLDEREL.Puerto = CInt(sServidor.Split(",")(1))
            Else
                bdSOLDEREL.DataBase = ConfigurationManager.AppSettings("BDProdEsquema")
                bdSOLDEREL.Password = ConfigurationManager.AppSettings("BDProdPassExt")
                bdSOLDEREL.Usuario = "VDSolderelExt01"
                bdSOLDEREL.Tipo = tsl5.Enumeraciones.TipoBD.SQLServer
                Dim sServidor As String = ConfigurationManager.AppSettings("BDProdServExt")
                bdSOLDEREL.Servidor = sServidor.Split(",")(0)
                bdSOLDEREL.Puerto = CInt(sServidor.Split(",")(1))
            End If
        Else
            ' With no arguments, the argument "solderel", or forzarcoas set, this branch is taken.
            ' Only forzarcoas reads the production settings. Any other first argument falls
            ' through to the fixed values in the Else branch.
            If (args.Length = 1 OrElse (args.Length > 1 AndAlso args(1) = "solderel") OrElse forzarcoas) Then
                If forzarcoas Then
                    bdSOLDEREL.DataBase = ConfigurationManager.AppSettings("BDProdEsquema")
                    bdSOLDEREL.Password = ConfigurationManager.AppSettings("BDProdPassExt")
                    bdSOLDEREL.Usuario = "VDSolderelExt01"
                    bdSOLDEREL.Tipo = tsl5.Enumeraciones.TipoBD.SQLServer
                    Dim sServidor As String = ConfigurationManager.AppSettings("BDProdServExt")
                    bdSOLDEREL.Servidor = sServidor.Split(",")(0)
                    bdSOLDEREL.Puerto = CInt(sServidor.Split(",")(1))
                Else

                    ' The existence of that file alone chooses between the two fixed targets. No
                    ' app setting is read on this path.
                    If IO.File.Exists("c:\ve\VisadoPDF.exe") Then
                        bdSOLDEREL.DataBase = "BRISATRA"
                        bdSOLDEREL.Password = "<CONTRASEÑA_BD_VD>"
                        bdSOLDEREL.Usuario = "VDcoasExt01"
                        bdSOLDEREL.Tipo = tsl5.Enumeraciones.TipoBD.SQLServer
                        bdSOLDEREL.Servidor = "203.0.113.21\VD"
                        bdSOLDEREL.Puerto = 14334
                    Else
                        bdSOLDEREL.DataBase = "BRISATRA"
                        bdSOLDEREL.Password = "<CONTRASEÑA_BD_EXT>"
                        bdSOLDEREL.Usuario = "VDcoasExt01"
                        bdSOLDEREL.Tipo = tsl5.Enumeraciones.TipoBD.SQLServer
                        bdSOLDEREL.Servidor = "vd1.servidor.example\VD"
                        bdSOLDEREL.Puerto = 2522
                    End If
                End If

            Else
                bdSOLDEREL.DataBase = "BRISATRA"
                bdSOLDEREL.Password = "<CONTRASEÑA_BD_VD>"
                bdSOLDEREL.Usuario = "VDcoasExt01"
                bdSOLDEREL.Tipo = tsl5.Enumeraciones.TipoBD.SQLServer
                bdSOLDEREL.Servidor = "203.0.113.21\VD"
                bdSOLDEREL.Puerto = 14334
            End If
        End If
        ' Every branch reaches this line, so each returned record carries a 600 second timeout.
        ' The other ObtieneCBD* functions do not set SegundosTimeout.
        bdSOLDEREL.SegundosTimeout = 600
        Return bdSOLDEREL
    End Function

    ''' <summary>
    ''' Unlike ObtieneCBDInt, this overwrites every field on each call, even when bdSOLDEREL is
    ''' already set. It reuses the same instance, so any code holding that reference sees the new
    ''' values. SegundosTimeout is left as it was.
    ''' </summary>
    Public Shared Function ObtieneCBDEnSOLDEREL() As BBDD
        If bdSOLDEREL Is Nothing Then bdSOLDEREL = New BBDD
        bdSOLDEREL.DataBase = ConfigurationManager.AppSettings("BDProdEsquema")
        bdSOLDEREL.Password = ConfigurationManager.AppSettings("BDProdPassInt")
        bdSOLDEREL.Usuario = "VDSolderelInt01"
        bdSOLDEREL.Tipo = tsl5.Enumeraciones.TipoBD.SQLServer
        Dim sServidor As String = ConfigurationManager.AppSettings("BDProdServInt")
        bdSOLDEREL.Servidor = sServidor.Split(",")(0)
        bdSOLDEREL.Puerto = CInt(sServidor.Split(",")(1))
        Return bdSOLDEREL
    End Function

    ''' <summary>
    ''' Reaches the owning context through reflection on the non-public WrappedOwner member of the
    ''' entity's RelationshipManager. If the framework has no member by that name, GetProperty
    ''' returns Nothing and the call fails. The .Context access is late-bound, because GetValue
    ''' returns Object.
    ''' </summary>
    Public Shared Function obtieneContexto(ByVal entity As System.Data.Entity.Core.Objects.DataClasses.EntityObject) As ObjectContext
        Dim rm As RelationshipManager = CType(entity, IEntityWithRelationships).RelationshipManager

        Dim woProperty As Reflection.PropertyInfo = rm.GetType().GetProperty("WrappedOwner", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

        Return CType(woProperty.GetValue(rm).Context, ObjectContext)
    End Function

    Public Shared Function ObtenerDatosDocumento(bd As BRISATRAEntities, numeroExpedienteDocumento As String) As Documentos
        Dim documento As Documentos
        Dim nexpe As String = numeroExpedienteDocumento
        Try
            documento = Nothing
            ' The query is deferred. Count and First each send their own query to the store.
            Dim docs = From d In bd.Documentos Where d.NumeroExpedienteDocumento = nexpe
            ' Returns Nothing when no row matches. With several matches, the first row the store
            ' returns is used, as no ordering is applied.
            If docs.Count > 0 Then documento = docs.First
            Return documento
        Catch ex As Exception
            Throw New Exception("Utilidades.ObtenerDatosDocumento:" & ex.Message, ex)
        End Try

    End Function

    Public Shared Function UsuarioExiste(bd As BRISATRAEntities, usuario As String) As Boolean
        Dim usu As String = usuario
        Dim usuarios As List(Of usuariossaetas)
        Try
            ' The column is upper-cased inside the query, while the argument is sent as given. All
            ' matching rows are loaded into a list only to count them, and zero rows gives False.
            usuarios = (From u In bd.usuariossaetas Where u.Usuario.ToUpper = usu).ToList
            If usuarios.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex2 As Exception
            Throw New Exception("Utilidades.UsuarioExiste: " & ex2.Message, ex2)
        End Try

    End Function

    Public Shared Function ConfiguraFTP(ctxcoas As BRISATRAEntities) As ServidorFTP
        Try
            ' Each of the four settings is a separate query. First throws if a code is missing,
            ' and that exception is wrapped below.
            Dim puerto As Integer = (From x In ctxcoas.Enumeraciones Where x.Codigo = "FTPGC.PUERTO").First.ValorNumerico1
            Dim servidor As String = (From x In ctxcoas.Enumeraciones Where x.Codigo = "FTPGC.SERVIDOR").First.ValorAlfabetico1
            ' Passive mode is True only when ValorNumerico1 equals 1. For example, 0 or 2 gives
            ' False.
            Dim pasivo As Nullable(Of Boolean) = (From x In ctxcoas.Enumeraciones Where x.Codigo = "FTPGC.PASIVO").First.ValorNumerico1 = 1
            Dim seg As String = (From x In ctxcoas.Enumeraciones Where x.Codigo = "FTPGC.SEGURIDAD").First.ValorAlfabetico1
            Dim seguridad As SeguridadFTP
            ' Maps the SEGURIDAD text to a SeguridadFTP value. Only these four exact strings are
            ' recognised.
            Select Case seg
                Case "IMPLICITO"
                    seguridad = SeguridadFTP.ImplicitoSSL
                Case "EXPLICITO"
                    seguridad = SeguridadFTP.ExplicitoSSL
                Case "EXPLICITOSOLOCONTROL"
                    seguridad = SeguridadFTP.ExplicitoSoloControl
                Case "EXPLICITOCONTROLOPCIONAL"
                    seguridad = SeguridadFTP.ExplicitoControlOpcional

            End Select
            Dim ulc As String = "GestionSOLDEREL"
            Dim upass As String = "<CONTRASEÑA_FTP>"
            Dim tiempovida As Integer = 20000
            Dim servidorftp As New ServidorFTP(servidor, puerto, ulc, upass, seguridad, pasivo, tiempovida, 3)
            Return servidorftp
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' Builds the same description as ConfiguraFTP, but reads the rows whose codes start with
    ''' FTPREGES instead of FTPGC.
    ''' </summary>
    Public Shared Function ConfiguraFTPREGES(ctxcoas As BRISATRAEntities) As ServidorFTP
        Try
            Dim puerto As Integer = (From x In ctxcoas.Enumeraciones Where x.Codigo = "FTPREGES.PUERTO").First.ValorNumerico1
            Dim servidor As String = (From x In ctxcoas.Enumeraciones Where x.Codigo = "FTPREGES.SERVIDOR").First.ValorAlfabetico1
            Dim pasivo As Nullable(Of Boolean) = (From x In ctxcoas.Enumeraciones Where x.Codigo = "FTPREGES.PASIVO").First.ValorNumerico1 = 1
            Dim seg As String = (From x In ctxcoas.Enumeraciones Where x.Codigo = "FTPREGES.SEGURIDAD").First.ValorAlfabetico1
            Dim seguridad As SeguridadFTP
            Select Case seg
                Case "IMPLICITO"
                    seguridad = SeguridadFTP.ImplicitoSSL
                Case "EXPLICITO"
                    seguridad = SeguridadFTP.ExplicitoSSL
                Case "EXPLICITOSOLOCONTROL"
                    seguridad = SeguridadFTP.ExplicitoSoloControl
                Case "EXPLICITOCONTROLOPCIONAL"
                    seguridad = SeguridadFTP.ExplicitoControlOpcional
            End Select

            Dim ulc As String = "GestionSOLDEREL"
            Dim upass As String = "<CONTRASEÑA_FTP>"
            Dim tiempovida As Integer = 20000
            Dim servidorftp As New ServidorFTP(servidor, puerto, ulc, upass, seguridad, pasivo, tiempovida, 3)
            Return servidorftp
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Port, passive mode and the absence of security are fixed here. Only the host varies, and it
    ''' depends on whether the checked folder exists.
    ''' </summary>
    Public Shared Function ConfiguraFTPHP(ctxcoas As BRISATRAEntities) As ServidorFTP
        Try
            Dim puerto As Integer = 21
            Dim servidor As String
            If Directory.Exists("c:\jalberen.tfs") Then
                servidor = "reflection.servidor.example"
            Else
                servidor = "203.0.113.2"
            End If
            Dim pasivo As Nullable(Of Boolean) = True
            Dim seguridad As SeguridadFTP = SeguridadFTP.Ninguno
            Dim ulc As String = "tsvb"
            Dim upass As String = "<CONTRASEÑA_FTP_HP>"
            Dim tiempovida As Integer = 20000
            Dim servidorftp As New ServidorFTP(servidor, puerto, ulc, upass, seguridad, pasivo, tiempovida, 1)
            Return servidorftp
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Passes Nothing as the context, so GeneraRegistroCorreoExcepcion opens its own context and
    ''' disposes it afterwards. The screenshot bytes go along as the attachment.
    ''' </summary>
    Public Shared Sub ErrorNoControlado(Rutina As String, ex As Exception, Optional bCaptura As Byte() = Nothing)

        GeneraRegistroCorreoExcepcion(Nothing, ex, Rutina, bCaptura)
    End Sub

    Public Shared Sub GeneraRegistroCorreoExcepcionSinErrores(bd As BRISATRAEntities,
                                               ex As Exception,
                                              Rutina As String)
        Dim propio As Boolean = False
        Try
            ' Exceptions that PKICOAS.TSException.Es matches against the pattern "ERROR_SIMPLE.*"
            ' are not reported.
            If Not PKICOAS.TSException.Es(ex, "ERROR_SIMPLE.*") Then
                ' The parameter is replaced by a new context, so the caller's context is neither
                ' used nor disposed. Only the new one is disposed in Finally.
                bd = NuevaConexion()
                propio = True
                Dim cuerpo As String = "Error en " & Rutina
                Dim excepcion As String = "Tipo excepción: " & ex.ToString & vbCrLf
                Dim se As Exception = ex
                ' Walks the InnerException chain from outermost to innermost. For example, an
                ' exception with one inner exception adds two stack traces, the outer one first.
                Do
                    excepcion = excepcion & se.StackTrace & vbCrLf
                    se = se.InnerException
                Loop Until IsNothing(se)
                If excepcion <> "" Then
                    cuerpo = cuerpo & vbCrLf & "StackTrace: " & excepcion
                End If
                ' First throws if no account has the code "DEFECTO". The empty Catch swallows that
                ' and every other failure, so this method never throws.
                Dim cuenta = (From c In bd.cuentascorreo Where c.Codigo = "DEFECTO").First
                Correos.CreaRegistroEmail(bd, cuenta, "alertas@soporte.example", "Mensaje Automático. Error en " & Rutina, cuerpo)
            End If
        Catch
        Finally
            If propio AndAlso bd IsNot Nothing Then bd.Dispose()
        End Try
    End Sub
    Public Shared Sub GeneraRegistroCorreoExcepcion(bd As BRISATRAEntities,
                                                    ex As Exception,
                                                    Rutina As String,
                                                    Optional FicheroImagen() As Byte = Nothing,
                                                    Optional ProgramaOrigen As String = "")
        Dim propio As Boolean = False
        Try
            If Not PKICOAS.TSException.Es(ex, "ERROR_SIMPLE.*") Then
                ' A context supplied by the caller is used and left open. Only a context created
                ' here is disposed in Finally.
                If bd Is Nothing Then
                    bd = NuevaConexion()
                    propio = True
                End If
                Dim cuerpo As String
                If ProgramaOrigen = "" Then
                    ' The body needs a usuarios row for the shared idUsuario. Without one, First
                    ' throws, the Catch below handles it, and no mail is recorded.
                    cuerpo = "Versión Programa: " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString & " Usuario: " & (From x In bd.usuarios Where x.idUsuario = idUsuario).First.Nombre

                Else
                    cuerpo = ProgramaOrigen
                End If

                Dim excepcion As String = "Tipo excepción: " & ex.ToString & vbCrLf
                Dim se As Exception = ex
                Do
                    excepcion = excepcion & se.StackTrace & vbCrLf
                    se = se.InnerException
                Loop Until IsNothing(se)
                If excepcion <> "" Then
                    cuerpo = cuerpo & vbCrLf & "StackTrace: " & excepcion
                End If
                If ProgramaOrigen = "" Then
                    ' Adds the call path of the reporting code itself. This is only done when no
                    ' ProgramaOrigen text replaces the header.
                    cuerpo = cuerpo & vbCrLf & " Environment StackTrace: " & Environment.StackTrace
                End If

                Dim cuenta = (From c In bd.cuentascorreo Where c.Codigo = "DEFECTO").First
                ' The attachment name is stamped to the second by the local clock, so two reports
                ' in the same second get the same name.
                Correos.CreaRegistroEmailAdjuntoByteArray(bd, cuenta, "alertas@soporte.example", "Mensaje Automático. Error en " & Rutina, cuerpo, FicheroImagen, "CapturaError-" & Now.ToString("yyyyMMddHHmmss") & ".jpg", "Error en GestionSOLDEREL")
            End If

        Catch ex2 As Exception
            ' Writes the message of the original exception, not ex2's, to the Debug output and
            ' does not rethrow. Reporting failures therefore never reach the caller.
            Debug.WriteLine(ex.Message & "  en GeneraRegistroCorreoExcepcion")
        Finally
            If propio AndAlso bd IsNot Nothing Then bd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The cuentascorreo code "JALBEREN" must exist. Unlike the exception loggers, this rethrows
    ''' after writing to Debug.
    ''' </summary>
    Public Shared Sub GeneraRegistroCorreo(ByVal bd As BRISATRAEntities,
                                           ByVal Asunto As String,
                                           ByVal Cuerpo As String)

        Dim cuenta As cuentascorreo
        Dim DestinatariosCopiaOculta As String
        Dim nuevo As Correos
        Try
            cuenta = (From c In bd.cuentascorreo Where c.Codigo = "JALBEREN").First
            DestinatariosCopiaOculta = ""
            ' FechaCreacion comes from AhoraSqlServer with the caller's context, which that call
            ' does not dispose. If the server query fails, the local clock is used.
            nuevo = New Correos() With {.Asunto = Asunto,
                        .Cuerpo = Cuerpo,
                        .Destinatario = "avisos@soporte.example",
                        .DireccionRespuesta = cuenta.Remitente,
                        .FechaCreacion = AhoraSqlServer(bd),
                        .idcuenta = cuenta.idCuenta,
                        .Remitente = cuenta.Remitente
        }

            ' On the two listed machines, the recipient is redirected. Only the second name is
            ' trimmed before comparing.
            If Environment.MachineName.ToUpper = "EQUIPO1" OrElse Environment.MachineName.ToUpper.Trim = "EQUIPO2" Then
                nuevo.Destinatario = "desarrollo@soporte.example"
            End If

            bd.Correos.AddObject(nuevo)
            ' SaveChanges commits every pending change tracked by bd, not only this Correos row,
            ' so callers should not leave unrelated edits in the context.
            bd.SaveChanges()
        Catch ex As Exception
            Debug.Write(ex.Message)
            Throw
        End Try
    End Sub

End Class

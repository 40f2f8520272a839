' Runs on a BRISATRAEntities context, received as the event sender, and reacts to its changes in
' two separate ways. GuardandoCambios reads a pipe-separated list of application names and passes
' the context to the matching norviVan module. GenerarRegistroEnlaceAW writes one logsaplicaciones
' row for each pending insert, update or delete in three entity sets. Neither method lets an
' exception escape to its caller.
Imports tsl5
Imports System.Data.Entity.Core.EntityClient
Imports PKICOAS
Imports tsl5.Extensiones
Imports System.Data.Entity.Core.Objects
Imports SolderelCrypt
Imports System.Security.Cryptography.X509Certificates
Imports System.Web
Imports Newtonsoft.Json
Imports FluentFTP

Partial Public Class BRISATRAEntities
    Inherits ObjectContext

    ''' <summary>
    ''' The token list is the upper-cased NombreTablaBase followed by OtrosDatos, or OtrosDatos
    ''' alone when Aplicacion or its NombreTablaBase is Nothing. Example: "tramites" plus
    ''' "COLEGIADOS" gives "TRAMITES|COLEGIADOS", which runs the tramites handler and then the
    ''' Colegiados one. Empty or unknown tokens match no Case and are skipped. A repeated token runs
    ''' its handler again.
    ''' </summary>
    Friend Shared Sub GuardandoCambios(sender As Object, e As EventArgs)
        Dim bd As BRISATRAEntities = sender
        Try
            Dim OtrosDatos As String = If(bd.Aplicacion Is Nothing OrElse bd.Aplicacion.NombreTablaBase Is Nothing, bd.OtrosDatos, bd.Aplicacion.NombreTablaBase.ToUpper & "|" & bd.OtrosDatos.NothingAVacio)
            Dim Aplicaciones As String() = OtrosDatos.NothingAVacio.Split("|"c)
            For Each App As String In Aplicaciones
                Select Case App
                    Case "COLEGIADOS"
                        norviVan.Colegiados.GuardandoCambios(bd)
                    Case "TRAMITES"
                        norviVan.tramites.GuardandoCambios(bd)
                    Case "REGISTROSALIDA"
                        norviVan.RegistroSalida.GuardandoCambios(bd)
                    Case "REGISTROENTRADA"
                        norviVan.RegistroEntrada.GuardandoCambios(bd)
                End Select
            Next
        Catch ex As Exception
            ' Errors matching ERROR_GENERICO.* are dropped silently and any other error is
            ' reported. Neither kind is rethrown.
            If Not TSException.Es(ex, "ERROR_GENERICO.*", Nothing) Then Utilidades.ErrorNoControlado("BRISATRAEntities.GuardandoCambios", ex, Nothing)
        End Try
    End Sub

    Friend Shared Sub GenerarRegistroEnlaceAW(sender As Object, e As EventArgs)
        Try
            Dim bd As BRISATRAEntities = sender
            ' The log rows go through a second connection, so they never join the pending changes
            ' of the context being scanned.
            Using renlace As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
            ' Set names are lower-cased before the comparison, so the match ignores case.
            Dim entradas = From x In bd.ObjectStateManager.GetObjectStateEntries(EntityState.Added Or EntityState.Deleted Or EntityState.Modified)
            Where (x.EntitySet.Name.ToLower = "tramites" OrElse x.EntitySet.Name.ToLower = "registrosalida") OrElse x.EntitySet.Name.ToLower = "registroentrada"
            For Each entrada As ObjectStateEntry In entradas
                Dim enlrecord As New logsaplicaciones
                renlace.logsaplicaciones.AddObject(enlrecord)
                With enlrecord
                    Select Case entrada.EntitySet.Name.ToLower
                        Case "tramites"
                            .Aplicacion = norviVan.logsaplicaciones.AplicacionesEnum.TRAMITES
                            .idAplicacion = CType(entrada.Entity, tramites).idTramite
                        Case "registrosalida"
                            .Aplicacion = norviVan.logsaplicaciones.AplicacionesEnum.REGISTROSALIDA
                            .idAplicacion = CType(entrada.Entity, RegistroSalida).idRegistroSalida
                        Case "registroentrada"
                            .Aplicacion = norviVan.logsaplicaciones.AplicacionesEnum.REGISTROENTRADA
                            .idAplicacion = CType(entrada.Entity, RegistroEntrada).idRegistroEntrada
                    End Select
                    .idAcceso = bd.AW.idAcceso
                    .Estado = entrada.State
                End With
                ' Each log row is saved inside the loop. If a later row fails, the rows already
                ' saved stay in the database.
                renlace.SaveChanges()
            Next
            End Using
        Catch ex As Exception
            If Not TSException.Es(ex, "ERROR_GENERICO.*", TSException.ModoBusquedaEnum.ExpresionRegular) Then Utilidades.ErrorNoControlado("GenerarRegistroEnlaceAW", ex, Nothing)
        End Try
    End Sub

End Class

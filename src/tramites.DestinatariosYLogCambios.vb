' Builds a display list of recipient names for a tramite, and writes full-record logs for every
' tramite touched by changes tracked in a context. RellenaDestinatariosCOAS reads the
' entry-register recipients (people first, then department-only rows) and the exit-register
' destination departments. It resolves their names through bd, adds each name once to
' ListaDestinatarios, and then notifies DestinatariosCOASTMP. GuardandoCambios collects tramite
' ids from the context's state entries. GeneraLogTramite then logs each tramite on a separate
' connection, with child logs linked to the tramite's log id.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports PKICOAS
Imports tsl5

Partial Public Class tramites
    Inherits EntityObject

    Public Sub RellenaDestinatariosCOAS(ByVal bd As BRISATRAEntities)
        Try
            ' The list is recreated on each call, so repeated calls do not accumulate names.
            ListaDestinatarios = New List(Of String)
            ' Flattens every entry-register recipient into tramite/person/department triples; a
            ' recipient may carry a person, a department or both.
            Dim lidp = (From x In RegistroEntrada
                    From y In x.DestinatariosRegEnt
                    Select New With {
                        .idTramite = x.idTramite,
                        .idPersona = y.idPersona,
                        .idDepartamento = y.idDepartamento
                    }).ToList

            Dim lidPer = (From x In lidp Where x.idPersona IsNot Nothing Select x.idPersona.Value).ToList
            ' Loads all referenced people in one query, so names are looked up in memory inside
            ' the loop.
            Dim Personas = (From x In bd.Personas
                             Where lidPer.Contains(x.idPersona)).ToList

            Dim lidDep = (From x In lidp Where x.idDepartamento IsNot Nothing Select x.idDepartamento.Value).ToList
            Dim deptos = From x In bd.Departamentos
                          Where lidDep.Contains(x.idDepartamento)

            ' Any row with a person is named by the person, even if it also has a department.
            ' Person 5 with department 3 and person 5 with no department form two groups, but the
            ' Contains check adds the name only once.
            Dim peroOdepto = lidp.Where(Function(x) x.idPersona IsNot Nothing).
                GroupBy(Function(x) New With {.idPersona = x.idPersona, .idDepartamento = x.idDepartamento}).ToList

            For Each grupo In peroOdepto
                Dim idTr As Integer = grupo.First.idTramite
                Dim idpersona As Integer = grupo.First.idPersona
                ' First throws if the person is missing; that exception is rewrapped below.
                Dim per = Personas.First(Function(x) x.idPersona = idpersona)
                If Not ListaDestinatarios.Contains(per.ApellidosNombre) Then ListaDestinatarios.Add(per.ApellidosNombre)
            Next

            ' Only rows without a person contribute department names, so a person's department is
            ' not listed as well.
            Dim soloDepto = lidp.Where(Function(x) x.idPersona Is Nothing AndAlso x.idDepartamento IsNot Nothing).
                GroupBy(Function(x) New With {.idTramite = x.idTramite, .idDepartamento = x.idDepartamento}).ToList

            For Each grupo In soloDepto
                Dim idTr As Integer = grupo.First.idTramite
                Dim idDepto As Integer = grupo.First.idDepartamento
                Dim dep = deptos.First(Function(x) x.idDepartamento = idDepto)
                If Not ListaDestinatarios.Contains(dep.Nombre) Then ListaDestinatarios.Add(dep.Nombre)
            Next
        Catch ex As Exception
            ' Rethrowing keeps the original as the inner exception and leaves the method, so the
            ' exit-register part and the notification are skipped.
            Throw New Exception(ex.Message, ex)
        End Try

        Try
            'en el registro de salida sólo interesa el dpto destino
            Dim lidp = (From x In RegistroSalida
                   Select New With {
                       .idTramite = x.idTramite,
                       .idDepartamento = x.idDepartamento
                   }).ToList
            Dim lidDep = (From x In lidp Select x.idDepartamento).ToList
            Dim deptos = From x In bd.Departamentos
                     Where lidDep.Contains(x.idDepartamento)

            ' Duplicate names from different tramites are still filtered by the Contains check.
            Dim peroOdepto = lidp.GroupBy(Function(x) New With {.idTramite = x.idTramite, .idDepartamento = x.idDepartamento}).ToList

            For Each grupo In peroOdepto
                Dim idTr As Integer = grupo.First.idTramite
                Dim idDepto As Integer = grupo.First.idDepartamento
                Dim dep = deptos.First(Function(x) x.idDepartamento = idDepto)
                If Not ListaDestinatarios.Contains(dep.Nombre) Then ListaDestinatarios.Add(dep.Nombre)
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
        ' Raised only after both parts finish without error.
        Me.OnPropertyChanged("DestinatariosCOASTMP")
    End Sub

    ''' <summary>
    ''' Works only from bd's state entries, so it finds changes only while they are still tracked as
    ''' Added, Modified or Deleted.
    ''' </summary>
    Friend Shared Sub GuardandoCambios(ByVal bd As BRISATRAEntities)
        'metemos un log en todos los trámites dado de alta, modificado o borrado
        Dim GestorEstados = bd.ObjectStateManager
        ' Tramites count only when modified, while the three child sets count when added, modified
        ' or deleted.
        Dim Itramites = GestorEstados.GetObjectStateEntries(EntityState.Modified).
            Where(Function(x) x.EntitySet.Name.ToLower = "tramites")
        Dim IRegEnt = GestorEstados.GetObjectStateEntries(EntityState.Modified Or EntityState.Deleted Or EntityState.Added).
            Where(Function(x) x.EntitySet.Name.ToLower = "registroentrada")
        Dim IRegSal = GestorEstados.GetObjectStateEntries(EntityState.Modified Or EntityState.Deleted Or EntityState.Added).
            Where(Function(x) x.EntitySet.Name.ToLower = "registrosalida")
        Dim Icomuinter = GestorEstados.GetObjectStateEntries(EntityState.Modified Or EntityState.Deleted Or EntityState.Added).
            Where(Function(x) x.EntitySet.Name.ToLower = "comunicacionesinternas")
        Dim lidT As New List(Of Integer)
        Try
            For Each ChangeEntry In Itramites
                Dim p = DirectCast(ChangeEntry.Entity, tramites)
                lidT.Add(p.idTramite)
            Next
            For Each ChangeEntry In IRegEnt
                Dim p = DirectCast(ChangeEntry.Entity, RegistroEntrada)
                ' Rows without a tramite id are skipped, and Contains keeps each id once.
                If p.idTramite.HasValue AndAlso Not lidT.Contains(p.idTramite.Value) Then lidT.Add(p.idTramite.Value)
            Next
            For Each ChangeEntry In IRegSal
                Dim p = DirectCast(ChangeEntry.Entity, RegistroSalida)
                If p.idTramite.HasValue AndAlso Not lidT.Contains(p.idTramite.Value) Then lidT.Add(p.idTramite.Value)
            Next
            For Each ChangeEntry In Icomuinter
                Dim p = DirectCast(ChangeEntry.Entity, comunicacionesinternas)
                If p.idTramite.HasValue AndAlso Not lidT.Contains(p.idTramite.Value) Then lidT.Add(p.idTramite.Value)
            Next
            ' The superuser flag is False when bd has no Aplicacion.
            If lidT.Count > 0 Then GeneraLogTramite(lidT, bd.Aplicacion IsNot Nothing AndAlso bd.Aplicacion.ModoSuperUsuario)
        Catch ex As Exception
            ' Errors matching the ERROR_GENERICO.* pattern are dropped silently and others are
            ' reported. Neither is rethrown, so the method always returns normally.
            If Not TSException.Es(ex, "ERROR_GENERICO.*", TSException.ModoBusquedaEnum.Normal) Then
                Utilidades.ErrorNoControlado("tramites.GuardandoCambios", ex, Nothing)
            End If
        End Try
    End Sub

    Private Shared Sub GeneraLogTramite(ByVal lid As List(Of Integer), ByVal ModoSuperusuario As Boolean)
        ' A new context reads the tramites as stored, independent of bd's tracked changes; ids
        ' with no stored tramite are skipped.
        Using bd2 = Utilidades.NuevaConexion(False, False, Nothing)
        For Each idTrabn In lid
            ' Copies the loop variable into a local for the lambda to capture.
            Dim idTr = idTrabn
            Dim Trab = bd2.tramites.FirstOrDefault(Function(x) x.idTramite = idTr)
            If Trab IsNot Nothing Then

                ' The returned id becomes the parent of the child logs written below.
                Dim idLog = Logs.GeneraLog(bd2, "TRAMITES", Trab.idTramite, Nothing, "REGISTRO_COMPLETO", tsl5.Utilidades.Serializar(Trab), ModoSuperusuario)
                Dim lreg = (From x In Trab.RegistroSalida).ToList
                If lreg.Count > 0 Then
                    Logs.GeneraLog(bd2, "REGISTROSALIDA", Trab.idTramite, idLog, "REGISTRO_COMPLETO", tsl5.Utilidades.Serializar(lreg), ModoSuperusuario)
                End If
                Dim lreg1 = (From x In Trab.RegistroEntrada).ToList
                If lreg1.Count > 0 Then
                    Logs.GeneraLog(bd2, "REGISTROENTRADA", Trab.idTramite, idLog, "REGISTRO_COMPLETO", tsl5.Utilidades.Serializar(lreg1), ModoSuperusuario)
                End If
                Dim lreg2 = (From x In Trab.comunicacionesinternas).ToList
                If lreg2.Count > 0 Then
                    Logs.GeneraLog(bd2, "COMUNICACIONESINTERNAS", Trab.idTramite, idLog, "REGISTRO_COMPLETO", tsl5.Utilidades.Serializar(lreg2), ModoSuperusuario)
                End If
            End If
        Next
        End Using
    End Sub

End Class

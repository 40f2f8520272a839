' Fills each trámite's recipient list with the names of people and departments that its entry and
' exit register rows point to. The entry-register block runs first, then the exit-register block,
' and both add to the same ListaDestinatarios of the trámites passed in. Each block first loads
' every person or department it needs in one query, then groups the register rows so that each
' trámite and recipient pair is handled once. Names already in a list are not added again.
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml.Serialization

Partial Public Class tramites
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    ''' <summary>
    ''' Filled by RellenaDestinatariosCOAS, which calls Contains and Add on it and never creates it,
    ''' so it must be set to a list before that call.
    ''' </summary>
    Public Property ListaDestinatarios As List(Of String)
    Public ReadOnly Property DestinatariosCOASTMP As String
        Get
            ' For example, a list holding "García, Ana" and "Compras" yields "García, Ana;
            ' Compras".
            Return String.Join("; ", ListaDestinatarios)
        End Get
    End Property

    ''' <summary>
    ''' Every trámite reached through idRE or idRS must be in ListaTramites, and every recipient id
    ''' must exist, or First throws.
    ''' </summary>
    Public Shared Sub RellenaDestinatariosCOAS(bd As BRISATRAEntities, ListaTramites As List(Of tramites), idRE As List(Of Integer), idRS As List(Of Integer))
        Try

            Dim ListaPersonas As List(Of Integer), ListaDepartamentos As List(Of Integer)

            '//////////////////////////////////////
            '/// Registros de entrada
            Dim ListaDestinos = (From x In bd.DestinatariosRegEnt Where idRE.Contains(x.idRegistroEntrada) Select New With {.idTramite = x.RegistroEntrada.idTramite, .idPersona = x.idPersona, .idDepartamento = x.idDepartamento}).ToList

            ListaPersonas = ListaDestinos.Where(Function(x) x.idPersona IsNot Nothing).Select(Function(y) y.idPersona.Value).ToList
            ' Loading all persons at once lets the loop below find them in memory.
            Dim ListaPersonasCOAS As List(Of Personas) = (From x In bd.Personas Where ListaPersonas.Contains(x.idPersona)).ToList

            ListaDepartamentos = ListaDestinos.Where(Function(x) x.idDepartamento IsNot Nothing).Select(Function(y) y.idDepartamento.Value).ToList
            Dim ListaDepartamentosCOAS As List(Of Departamentos) = (From x In bd.Departamentos Where ListaDepartamentos.Contains(x.idDepartamento)).ToList

            ' Grouping by trámite and person means each pair is handled once even if several rows
            ' repeat it.
            Dim gDestino = ListaDestinos.Where(Function(x) x.idPersona IsNot Nothing).GroupBy(Function(x) New With {Key .idTramite = x.idTramite, Key .idPersona = x.idPersona}).ToList

            For Each i In gDestino
                ' Any row of the group gives the same ids, since both are the group key.
                Dim idT As Integer = i.First.idTramite, idP As Integer = i.First.idPersona
                Dim tra As tramites = ListaTramites.First(Function(x) x.idTramite = idT)
                Dim per As Personas = ListaPersonasCOAS.First(Function(x) x.idPersona = idP)
                ' Matching is by name, so two people with the same ApellidosNombre appear once.
                If tra.ListaDestinatarios.Contains(per.ApellidosNombre) = False Then tra.ListaDestinatarios.Add(per.ApellidosNombre)
            Next
            Dim gDestinoDep = ListaDestinos.Where(Function(x) x.idDepartamento IsNot Nothing).GroupBy(Function(x) New With {Key .idTramite = x.idTramite, Key .idDepartamento = x.idDepartamento}).ToList

            For Each i In gDestinoDep
                Dim idT As Integer = i.First.idTramite, idD As Integer = i.First.idDepartamento
                Dim tra As tramites = ListaTramites.First(Function(x) x.idTramite = idT)
                Dim per As Departamentos = ListaDepartamentosCOAS.First(Function(x) x.idDepartamento = idD)
                If tra.ListaDestinatarios.Contains(per.Nombre) = False Then tra.ListaDestinatarios.Add(per.Nombre)
            Next

        Catch ex As Exception
            ' Keeps the original exception as InnerException; if this block throws, the
            ' exit-register block below does not run.
            Throw New Exception(ex.Message, ex)
        End Try

        Try

            Dim ListaDepartamentos As List(Of Integer)

            '//////////////////////////////////////
            '/// Registros de salida
            Dim ListaDestinos = (From x In bd.RegistroSalida Where idRS.Contains(x.idRegistroSalida) Select New With {.idTramite = x.idTramite, .idPersona = x.idPersona, .idDepartamento = x.idDepartamento}).ToList

            ListaDepartamentos = ListaDestinos.Select(Function(y) y.idDepartamento).ToList
            Dim ListaDepartamentosCOAS As List(Of Departamentos) = (From x In bd.Departamentos Where ListaDepartamentos.Contains(x.idDepartamento)).ToList

            ' Rows with idDepartamento 0 are skipped, so they add no recipient.
            Dim gDestino = ListaDestinos.Where(Function(x) x.idDepartamento <> 0).GroupBy(Function(x) New With {Key .idTramite = x.idTramite, Key .idDepartamento = x.idDepartamento}).ToList

            For Each i In gDestino
                Dim idT As Integer = i.First.idTramite, idD As Integer = i.First.idDepartamento
                Dim tra As tramites = ListaTramites.First(Function(x) x.idTramite = idT)
                Dim per As Departamentos = ListaDepartamentosCOAS.First(Function(x) x.idDepartamento = idD)
                ' A department already added from an entry register is not added again.
                If tra.ListaDestinatarios.Contains(per.Nombre) = False Then tra.ListaDestinatarios.Add(per.Nombre)
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

End Class
